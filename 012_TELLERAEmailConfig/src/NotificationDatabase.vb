' Holds one set of notification settings in a private structure, exposes them through properties,
' and mirrors them to and from a bound DataRowView row. Load copies the row's columns into the
' structure. Save validates the fields, tests the SQL connection through Connect, then writes
' every field back to the same row between BeginEdit and EndEdit. Save needs that row, so Load or
' the DataRowView constructor must run first. When validation fails, Save records the offending
' column name in SelectedFieldTag before throwing, so a caller that catches the exception can
' point to that field.
Imports System.Data.SqlClient

Public Class NotificationDatabase
    ''' <summary>
    ''' Backing store for the properties; its field names match the row columns used by Load and
    ''' Save, while IgnoreNoShowNotificationsOnWeekends is kept separately as an auto property.
    ''' </summary>
    Private Structure stcDatabase
        Public Server As String
        Public Database As String
        Public ConnectionMode As DatabaseConnectionMode
        Public EnableEmailNotifications As Boolean
        Public EnableGroupNotifications As Boolean
        Public EnableNoShowNotifications As Boolean
        Public EnableServiceEventLogging As Boolean
        Public EmailFrom As String
        Public PaperSize As String
        Public HighlightDays As Integer
        Public ShowPricing As Boolean
        Public ShowNotes As Boolean
        Public ShowSpecialInstructions As Boolean
    End Structure
    ''' <summary>
    ''' Stored in the row's ConnectionMode column as its Integer value, 0 or 1.
    ''' </summary>
    Friend Enum DatabaseConnectionMode
        TELLERAAuthentication = 0
        WindowsAuthentication = 1
    End Enum

    ''' <summary>
    ''' Because this is a structure field, the property setters change it in place through Me rather
    ''' than on a copy.
    ''' </summary>
    Private stcCurrentDatabase As New stcDatabase
    ''' <summary>
    ''' Cleared at the start of each Save and set to "Server", "Database", "EmailFrom" or
    ''' "PaperSize" when that check fails; it keeps the last value until the next Save.
    ''' </summary>
    Private strSelectedFieldTag As String
    Friend ReadOnly Property SelectedFieldTag() As String
        Get
            Return Me.strSelectedFieldTag
        End Get
    End Property
    ''' <summary>
    ''' Gets or sets the SQL server name
    ''' </summary>
    Friend Property Server() As String
        Get
            Return Me.stcCurrentDatabase.Server
        End Get
        Set(ByVal Value As String)
            Me.stcCurrentDatabase.Server = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the database name
    ''' </summary>
    Friend Property Database() As String
        Get
            Return Me.stcCurrentDatabase.Database
        End Get
        Set(ByVal Value As String)
            Me.stcCurrentDatabase.Database = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the SQL connection mode
    ''' </summary>
    Friend Property ConnectionMode() As DatabaseConnectionMode
        Get
            Return Me.stcCurrentDatabase.ConnectionMode
        End Get
        Set(ByVal Value As DatabaseConnectionMode)
            Me.stcCurrentDatabase.ConnectionMode = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the enable email notifications flag
    ''' </summary>
    Friend Property EnableEmailNotifications() As Boolean
        Get
            Return Me.stcCurrentDatabase.EnableEmailNotifications
        End Get
        Set(ByVal Value As Boolean)
            Me.stcCurrentDatabase.EnableEmailNotifications = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the enable group notifications flag
    ''' </summary>
    Friend Property EnableGroupNotifications() As Boolean
        Get
            Return Me.stcCurrentDatabase.EnableGroupNotifications
        End Get
        Set(ByVal Value As Boolean)
            Me.stcCurrentDatabase.EnableGroupNotifications = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or set the enable no show notifications flag
    ''' </summary>
    Friend Property EnableNoShowNotifications() As Boolean
        Get
            Return Me.stcCurrentDatabase.EnableNoShowNotifications
        End Get
        Set(ByVal Value As Boolean)
            Me.stcCurrentDatabase.EnableNoShowNotifications = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the enable service event logging flag
    ''' </summary>
    Friend Property EnableServiceEventLogging() As Boolean
        Get
            Return Me.stcCurrentDatabase.EnableServiceEventLogging
        End Get
        Set(ByVal Value As Boolean)
            Me.stcCurrentDatabase.EnableServiceEventLogging = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the email from address
    ''' </summary>
    Friend Property EmailFrom() As String
        Get
            Return Me.stcCurrentDatabase.EmailFrom
        End Get
        Set(ByVal Value As String)
            Me.stcCurrentDatabase.EmailFrom = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the paper size
    ''' </summary>
    Friend Property PaperSize() As String
        Get
            Return Me.stcCurrentDatabase.PaperSize
        End Get
        Set(ByVal Value As String)
            Me.stcCurrentDatabase.PaperSize = Value
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the calendar highlight days value
    ''' </summary>
    Friend Property HightlightDays() As Integer
        Get
            Return Me.stcCurrentDatabase.HighlightDays
        End Get
        Set(ByVal Value As Integer)
            Me.stcCurrentDatabase.HighlightDays = Value
        End Set
    End Property
    Friend Property ShowPricing() As Boolean
        Get
            Return Me.stcCurrentDatabase.ShowPricing
        End Get
        Set(ByVal Value As Boolean)
            Me.stcCurrentDatabase.ShowPricing = Value
        End Set
    End Property
    Friend Property ShowNotes() As Boolean
        Get
            Return Me.stcCurrentDatabase.ShowNotes
        End Get
        Set(ByVal Value As Boolean)
            Me.stcCurrentDatabase.ShowNotes = Value
        End Set
    End Property
    Friend Property ShowSpecialInstructions() As Boolean
        Get
            Return Me.stcCurrentDatabase.ShowSpecialInstructions
        End Get
        Set(ByVal Value As Boolean)
            Me.stcCurrentDatabase.ShowSpecialInstructions = Value
        End Set
    End Property
    ''' <summary>
    ''' The row that Load reads and Save edits; it stays Nothing after the parameterless constructor
    ''' until Load supplies one.
    ''' </summary>
    Private drvDatabase As DataRowView


    ''' <summary>
    ''' Kept outside the structure but still read from and written to its own column of the same
    ''' name.
    ''' </summary>
    Public Property IgnoreNoShowNotificationsOnWeekends As Boolean

    ''' <summary>
    ''' Initialization
    ''' </summary>
    Friend Sub New()
        ' Gives a new instance a "Letter" paper size before any row is loaded.
        stcCurrentDatabase.PaperSize = "Letter"
    End Sub
    ''' <summary>
    ''' Initialization
    ''' </summary>
    Friend Sub New(ByVal drv As DataRowView)
        ' Chaining applies the "Letter" default here too; the row is stored, but its columns are
        ' not copied into the fields until Load runs.
        Me.New()
        Me.drvDatabase = drv
    End Sub
    ''' <summary>
    ''' Attempts to connect to the SQL server
    ''' </summary>
    ''' <returns>True if connection is successful, false otherwise</returns>
    Friend Function Connect() As Boolean
        Dim strConnection As String
        Try
            Dim blnResult As Boolean = True
            ' Only WindowsAuthentication uses integrated SSPI security; any other value, including
            ' TELLERAAuthentication or an unlisted integer, builds a SQL login string whose user
            ' ID and password come from Functions.Decrypt.
            If Me.stcCurrentDatabase.ConnectionMode = DatabaseConnectionMode.WindowsAuthentication Then
                strConnection = "Data Source=" & stcCurrentDatabase.Server & ";Integrated Security=SSPI;Initial Catalog=" & stcCurrentDatabase.Database
            Else
                strConnection = "Server=" & stcCurrentDatabase.Server & ";Database=" & stcCurrentDatabase.Database & ";User ID=" & Functions.Decrypt("ZgM0QyQFAu4=") & ";Password=" & Functions.Decrypt("") & ";"
            End If
            Dim cnSQL As New SqlConnection(strConnection)
            ' Opening and closing at once is only a reachability and login probe; an Open failure
            ' is turned into a False result without showing its message.
            Try
                cnSQL.Open()
                cnSQL.Close()
            Catch exError As Exception
                blnResult = False
            End Try
            cnSQL.Dispose()
            cnSQL = Nothing
            Return blnResult
        Catch exError As Exception
            MessageBox.Show(exError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Each column is converted with CStr, CInt or CBool, so a missing column or a DBNull value
    ''' throws. The message box then shows, and the fields assigned before the failing column are
    ''' updated while the later ones keep their previous values.
    ''' </summary>
    Friend Sub Load(ByRef drv As DataRowView)
        Try
            Me.drvDatabase = drv
            Me.stcCurrentDatabase.Server = CStr(Me.drvDatabase("Server"))
            Me.stcCurrentDatabase.Database = CStr(Me.drvDatabase("Database"))
            ' CType to the enum does not range-check, so a stored value such as 2 loads without
            ' error, and Connect treats it as a SQL login.
            Me.stcCurrentDatabase.ConnectionMode = CType(CInt(Me.drvDatabase("ConnectionMode")), DatabaseConnectionMode)
            Me.stcCurrentDatabase.EnableEmailNotifications = CBool(Me.drvDatabase("EnableEmailNotifications"))
            Me.stcCurrentDatabase.EnableGroupNotifications = CBool(Me.drvDatabase("EnableGroupNotifications"))
            Me.stcCurrentDatabase.EnableNoShowNotifications = CBool(Me.drvDatabase("EnableNoShowNotifications"))
            Me.stcCurrentDatabase.EnableServiceEventLogging = CBool(Me.drvDatabase("EnableServiceEventLogging"))
            Me.stcCurrentDatabase.EmailFrom = CStr(Me.drvDatabase("EmailFrom"))
            Me.stcCurrentDatabase.PaperSize = CStr(Me.drvDatabase("PaperSize"))
            Me.stcCurrentDatabase.HighlightDays = CInt(Me.drvDatabase("HighlightDays"))
            Me.stcCurrentDatabase.ShowPricing = CBool(Me.drvDatabase("ShowPricing"))
            Me.stcCurrentDatabase.ShowNotes = CBool(Me.drvDatabase("ShowNotes"))
            Me.stcCurrentDatabase.ShowSpecialInstructions = CBool(Me.drvDatabase("ShowSpecialInstructions"))
            IgnoreNoShowNotificationsOnWeekends = CBool(Me.drvDatabase("IgnoreNoShowNotificationsOnWeekends"))
        Catch exError As Exception
            MessageBox.Show(exError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order: Server, Database, connection test, EmailFrom, then PaperSize,
    ''' and the first failure throws. The method returns True on success and otherwise throws; it
    ''' never returns False.
    ''' </summary>
    Friend Function Save() As Boolean
        Me.strSelectedFieldTag = String.Empty
        If Me.stcCurrentDatabase.Server = String.Empty Then
            Me.strSelectedFieldTag = "Server"
            Throw New Exception("Server is required.")
        End If
        If Me.stcCurrentDatabase.Database = String.Empty Then
            Me.strSelectedFieldTag = "Database"
            Throw New Exception("Database is required")
        End If
        ' Runs after the name checks so Connect never builds a connection string from a blank
        ' server or database, and before the email checks, so every successful Save opens one test
        ' connection.
        If Me.Connect() = False Then
            Me.strSelectedFieldTag = "Server"
            Throw New Exception("SQL Connection failed. Please verify SQL Server information.")
        End If
        If Me.stcCurrentDatabase.EmailFrom = String.Empty Then
            Me.strSelectedFieldTag = "EmailFrom"
            Throw New Exception("Email From is required.")
        ElseIf Me.stcCurrentDatabase.EmailFrom.IndexOf("@") = -1 OrElse Me.stcCurrentDatabase.EmailFrom.StartsWith("@") Then
            Me.strSelectedFieldTag = "EmailFrom"
            Throw New Exception("Email From must be a valid email address.")
        End If
        ' A blank paper size is an error only when email notifications are enabled; otherwise it
        ' is replaced with "Letter", and the replacement is also what gets written to the row.
        If Me.stcCurrentDatabase.PaperSize = String.Empty Then
            If Me.stcCurrentDatabase.EnableEmailNotifications Then
                Me.strSelectedFieldTag = "PaperSize"
                Throw New Exception("Paper Size is required.")
            Else
                Me.stcCurrentDatabase.PaperSize = "Letter"
            End If
        End If
        ' Throws if no row was ever supplied, after all validation has already passed.
        With drvDatabase
            .BeginEdit()
            .Item("Server") = Me.stcCurrentDatabase.Server
            .Item("Database") = Me.stcCurrentDatabase.Database
            ' The enum and the Booleans are stored as integers; in Visual Basic, CType(True,
            ' Integer) gives -1 and False gives 0.
            .Item("ConnectionMode") = CType(Me.stcCurrentDatabase.ConnectionMode, Integer)
            .Item("EnableEmailNotifications") = CType(Me.stcCurrentDatabase.EnableEmailNotifications, Integer)
            .Item("EnableGroupNotifications") = CType(Me.stcCurrentDatabase.EnableGroupNotifications, Integer)
            .Item("EnableNoShowNotifications") = CType(Me.stcCurrentDatabase.EnableNoShowNotifications, Integer)
            .Item("EnableServiceEventLogging") = CType(Me.stcCurrentDatabase.EnableServiceEventLogging, Integer)
            .Item("EmailFrom") = Me.stcCurrentDatabase.EmailFrom
            .Item("EmailFromInternal") = Mid(Me.stcCurrentDatabase.EmailFrom, 1, Me.stcCurrentDatabase.EmailFrom.IndexOf("@"))
            .Item("PaperSize") = Me.stcCurrentDatabase.PaperSize
            .Item("HighlightDays") = Me.stcCurrentDatabase.HighlightDays
            .Item("ShowPricing") = CType(Me.stcCurrentDatabase.ShowPricing, Integer)
            .Item("ShowNotes") = CType(Me.stcCurrentDatabase.ShowNotes, Integer)
            .Item("ShowSpecialInstructions") = CType(Me.stcCurrentDatabase.ShowSpecialInstructions, Integer)
            .Item("IgnoreNoShowNotificationsOnWeekends") = CType(IgnoreNoShowNotificationsOnWeekends, Integer)
            ' EndEdit commits the proposed values to the underlying DataRow in memory; no database
            ' write happens in this method.
            .EndEdit()
        End With
        Return True
    End Function
End Class
