' Defines the completion signatures for asynchronous calls to a SOAP web service: one handler
' delegate per operation and, where the operation returns a value, an argument class derived from
' AsyncCompletedEventArgs. Each argument object is created inside this assembly from the decoded
' response array, the error, the cancelled flag and the caller's state. A handler must read it in
' order: first Error and Cancelled, then Result. Every Result getter calls
' RaiseExceptionIfNecessary before touching slot 0 of the array, then casts that slot to String or
' DataSet. Option Strict Off lets the String casts convert any convertible object at run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TELLERACampusWebService
    
    ''' <summary>
    ''' Signature for handlers of the AuthenticateUser completion. The sender is the object raising
    ''' the event, and e carries the result or the error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub AuthenticateUserCompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticateUserCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AuthenticateUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the decoded SOAP response values. Only the first element is read by Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these arguments. The exception,
        ''' cancelled flag and user state go to the base class, which exposes them as Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' VB requires the base constructor call as the first statement, so Error, Cancelled
            ' and UserState are fixed before the results array is stored, and this class offers no
            ' way to change them afterwards.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is kept, not copied. Changes made to that array after
            ' construction show up in Result.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Read-only, and each read repeats the error check. A handler can read it more than once
        ''' but gets the same stored value each time.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result after a failed call throws a TargetInvocationException with the
                ' service error as its inner exception, and after a cancelled call throws an
                ' InvalidOperationException. Handlers should check e.Error and e.Cancelled before
                ' touching Result. This check must stay ahead of the array read so a failure is
                ' reported as itself and not as a cast or index error.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 of the results array holds the web method's return value. With Option
                ' Strict Off this CType goes through the runtime string conversion, so a
                ' non-string object is converted to text rather than rejected, and Nothing comes
                ' back as Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' AuthenticateNetworkUser completions have their own delegate, and e is typed as the matching
    ''' argument class, so a handler reaches a String Result without a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub AuthenticateNetworkUserCompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticateNetworkUserCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AuthenticateNetworkUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only index 0 is ever read. An empty array makes Result throw IndexOutOfRangeException,
        ''' and Nothing makes it throw NullReferenceException, but only on a call that recorded
        ''' neither an error nor a cancellation.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend means outside code can receive these objects through the completion event but
        ''' cannot create them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' When exception is not Nothing, the base class reports it through Error, and Result
            ' throws even if results still holds a value.
            MyBase.New(exception, cancelled, userState)
            ' No check is made here; a bad array only shows up later, when Result indexes it.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' When both an error and a cancellation are recorded, the error wins. Error is
                ' checked first and raises TargetInvocationException, so InvalidOperationException
                ' for cancellation is raised only when Error is Nothing.
                Me.RaiseExceptionIfNecessary
                ' For example, a slot holding the Integer 42 comes back as the text "42", and
                ' Boolean True comes back as "True". Only an object with no string conversion
                ' makes this line throw InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion signature for QueryType. Its argument class returns a String Result and is read
    ''' in the same order: e.Error, then e.Cancelled, then Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub QueryTypeCompletedEventHandler(ByVal sender As Object, ByVal e As QueryTypeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class QueryTypeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Each argument object keeps its own array reference, so two events share state through
        ''' this field only if they were given the same array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Passing cancelled as True with exception as Nothing marks a cancelled call; Result then
        ''' throws InvalidOperationException rather than returning a value.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Nothing is cached. Each read repeats both the check and the cast, and for a String slot
        ''' it returns the same reference each time.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A slot holding Nothing yields Nothing, not an empty string, so a handler that
                ' calls members such as Length must test for Nothing first.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetBuildings completions deliver a DataSet rather than text, and the delegate fixes e to the
    ''' DataSet-returning argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetBuildingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetBuildingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetBuildingsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array is kept as Object values, so the DataSet type is only enforced when Result
        ''' casts slot 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The user state passed here comes back unchanged as UserState. A handler can use it to
        ''' tell apart completions of calls that overlap on the same client.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The getter hands back the stored DataSet itself. A handler that edits its tables changes
        ''' what later reads of Result see.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Unlike the string results, this cast to DataSet throws InvalidCastException if
                ' slot 0 holds any other type. Nothing passes through as Nothing, so callers
                ' should test for it before reading tables.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetRooms completion signature, with e carrying a DataSet Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetRoomsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRoomsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetRoomsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The response array for a GetRooms call. Slot 0 must hold a DataSet or Nothing for Result
        ''' to succeed.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Error, Cancelled and UserState live in the base class. This class adds only the
            ' results array.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result is read-only, so a handler cannot replace the DataSet, although it can still
        ''' change the DataSet's contents.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' For example, if slot 0 held a DataTable instead of a DataSet, this line throws
                ' InvalidCastException even with Option Strict Off, because no conversion exists
                ' between the two types.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetRoomTypes completions use the same DataSet-returning shape as GetRooms but a separate
    ''' argument type, so the two events take different handler signatures.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetRoomTypesCompletedEventHandler(ByVal sender As Object, ByVal e As GetRoomTypesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetRoomTypesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the GetRoomTypes response values; nothing past index 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The array passed in is stored as given. Later changes to that array by its owner are
        ''' visible through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Must stay the first statement of the getter, so a failed or cancelled call is
                ' reported as itself and not as an index or cast error on an unfilled array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetUnits completion signature; e exposes a DataSet Result after the error and cancellation
    ''' checks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetUnitsCompletedEventHandler(ByVal sender As Object, ByVal e As GetUnitsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetUnitsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for GetUnits, read only at slot 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the exception as given. RaiseExceptionIfNecessary later wraps
            ' it, so the original service error is found as the InnerException of the thrown
            ' TargetInvocationException.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot passes through as Nothing, so a handler must test the DataSet
                ' before reading its Tables.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetSubjects completion signature, typed so that e.Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetSubjectsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubjectsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetSubjectsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for GetSubjects. An empty array fails only when Result is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read runs the error check again. After a failed call, every access throws, not just
        ''' the first.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetTerms completion signature with a DataSet Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetTermsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTermsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetTermsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for GetTerms, read only at slot 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' A cancelled GetTerms call throws InvalidOperationException here, so a handler
                ' should return early when e.Cancelled is True.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetInstructors completion signature. A handler receives the sender and a DataSet-returning
    ''' argument object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetInstructorsCompletedEventHandler(ByVal sender As Object, ByVal e As GetInstructorsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetInstructorsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for GetInstructors, kept by reference.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast converts nothing. The object in slot 0 is returned as the same DataSet
                ' instance or rejected.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetCourseTypes completion signature, with e carrying a DataSet Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetCourseTypesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCourseTypesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCourseTypesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for GetCourseTypes; only slot 0 matters to Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Same ordering rule as the other getters: the check precedes the cast so service
                ' errors are not hidden by cast failures.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetCourses completion signature with a DataSet Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetCoursesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCoursesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCoursesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response values for GetCourses, read only at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result is computed on each access from the stored array, so it reflects that array's
        ''' current slot 0.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' UpdateCourseDate reports completion with the plain AsyncCompletedEventArgs, so there is no
    ''' Result to read. Success is only known from e.Error being Nothing and e.Cancelled being
    ''' False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub UpdateCourseDateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Like UpdateCourseDate, this completion carries no return value, only Error, Cancelled and
    ''' UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub UpdateDomainTermCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetCourseTimesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetCourseTimes response values; slot 0 is expected to be a DataSet.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, so GetCourseTimes arguments are built only inside this assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the stored DataSet after the error and cancellation checks, or Nothing when slot
        ''' 0 is Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' VB does not care about declaration order inside a namespace, so this delegate can follow the
    ''' argument class it names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetCourseTimesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCourseTimesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetSqlUpdateCourseDateQueryCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetSqlUpdateCourseDateQuery response values. Result converts slot 0 to String.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' With Option Strict Off, a non-string value in slot 0 is converted to its text form
        ''' instead of being rejected.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetSqlUpdateCourseDateQuery completion signature, declared after its argument class; the
    ''' order has no effect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetSqlUpdateCourseDateQueryCompletedEventHandler(ByVal sender As Object, ByVal e As GetSqlUpdateCourseDateQueryCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetPrimaryKeysCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetPrimaryKeys response values, read only at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A String Result. For a Nothing slot it returns Nothing rather than an empty string.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetPrimaryKeys completion signature, with e typed to the String-returning argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetPrimaryKeysCompletedEventHandler(ByVal sender As Object, ByVal e As GetPrimaryKeysCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetDaysOfWeekSettingsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetDaysOfWeekSettings response values, stored by reference.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The value comes back as text. Any structure inside it is left for the handler to parse.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' GetDaysOfWeekSettings completion signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub GetDaysOfWeekSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDaysOfWeekSettingsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ShowDateFormatConversionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' ShowDateFormatConversion response values; slot 0 feeds Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result after an error throws TargetInvocationException, so a handler
                ' that has not checked e.Error should wrap this read in a Try block.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' ShowDateFormatConversion completion signature with a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub ShowDateFormatConversionCompletedEventHandler(ByVal sender As Object, ByVal e As ShowDateFormatConversionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class IncludeHeadersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' IncludeHeaders response values, read only at index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same contract as every String Result here: check e.Error and e.Cancelled, then read, and
        ''' expect Nothing when the slot is empty.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' IncludeHeaders completion signature, with e typed to the String-returning argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0")>  _
    Public Delegate Sub IncludeHeadersCompletedEventHandler(ByVal sender As Object, ByVal e As IncludeHeadersCompletedEventArgs)
    
End Namespace
