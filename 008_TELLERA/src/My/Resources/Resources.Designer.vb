Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TELLERA.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property AcademicBook16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AcademicBook16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AcademicBook32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AcademicBook32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AcademicBrowser16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AcademicBrowser16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AcademicBrowser32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AcademicBrowser32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AttendeeTracker_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AttendeeTracker_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property AttendeeTracker_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AttendeeTracker_32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Book16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Book16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Book32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Book32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Browser16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Browser16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Browser32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Browser32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Calendar16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Calendar16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Calendar32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Calendar32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCProcessing16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CCProcessing16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CCProcessing32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CCProcessing32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Check_In_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Check_In_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Check_In_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Check_In_32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CustomReport16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CustomReport16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CustomReport32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CustomReport32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DashboardOff16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DashboardOff16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DashboardOff32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DashboardOff32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DashboardOn16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DashboardOn16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DashboardOn32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DashboardOn32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Email16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Email16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Email32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Email32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELLERAGlance_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELLERAGlance_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TELLERAGlance_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TELLERAGlance_32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Group16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Group16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Group32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Group32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hoteling16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hoteling16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hoteling32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hoteling32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ManageServices16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ManageServices16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ManageServices32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ManageServices32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ManageTerms16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ManageTerms16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ManageTerms32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ManageTerms32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Navigator16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Navigator16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Navigator32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Navigator32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property phone16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("phone16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property phone32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("phone32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property serviceorderdetail16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("serviceorderdetail16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property serviceorderdetail32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("serviceorderdetail32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VideoConference16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VideoConference16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VideoConference32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VideoConference32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WebRequests16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WebRequests16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WebRequests32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WebRequests32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WebReservations16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WebReservations16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property WebReservations32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WebReservations32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wizard16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Wizard16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wizard32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Wizard32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
