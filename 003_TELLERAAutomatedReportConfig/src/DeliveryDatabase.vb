' One delivery database of the automated reports: a row of the Database1 table
' of AutomatedReportDelivery.Config, edited through frmDeliveryDatabaseEdit.
Public Class DeliveryDatabase

#Region "Enumerators"

    Friend Enum DatabaseConnectionMode
        TELLERAAuthentication = 0
        WindowsAuthentication = 1
    End Enum

#End Region

#Region "Declarations"

    Private strSelectedFieldTag As String   'holds the control tag of the field selected when an error occurs
    ''' <summary>
    ''' Row view that Save writes into; it is set by the DataRowView constructor or by Load, and
    ''' Save needs it set.
    ''' </summary>
    Private drvDatabase As DataRowView

#End Region

#Region "Properties"

    Friend ReadOnly Property SelectedFieldTag() As String
        Get
            Return strSelectedFieldTag
        End Get
    End Property

    Friend Property Server As String = String.Empty
    Friend Property Database As String = String.Empty
    Friend Property ConnectionMode As DatabaseConnectionMode
    Friend Property EnableServiceEventLogging As Boolean = True
    Friend Property EmailFrom As String = String.Empty

#End Region

#Region "Methods"

    Friend Sub New()
    End Sub

    Friend Sub New(ByVal drv As DataRowView)
        Me.New()
        drvDatabase = drv
    End Sub

    Friend Sub Load(ByVal drv As DataRowView)
        drvDatabase = drv
        Server = drv("Server").ToString
        Database = drv("Database").ToString
        ' The stored integer is cast to the enum: 0 is TELLERAAuthentication and 1 is
        ' WindowsAuthentication.
        ConnectionMode = CType(CInt(drv("ConnectionMode")), DatabaseConnectionMode)
        EnableServiceEventLogging = CBool(drv("EnableServiceEventLogging"))
        EmailFrom = drv("EmailFrom").ToString
    End Sub

    ''' <summary>
    ''' Returns True once the row is written. A missing Server or Database throws and leaves
    ''' SelectedFieldTag naming that field.
    ''' </summary>
    Friend Function Save() As Boolean

        ' Cleared first so that a successful save leaves no tag from an earlier failure.
        strSelectedFieldTag = String.Empty

        If Server = String.Empty Then
            strSelectedFieldTag = "Server"
            Throw New Exception("Server is required.")
        End If

        If Database = String.Empty Then
            strSelectedFieldTag = "Database"
            Throw New Exception("Database is required.")
        End If

        drvDatabase.BeginEdit()
        drvDatabase("Server") = Server
        drvDatabase("Database") = Database
        drvDatabase("ConnectionMode") = CInt(ConnectionMode)
        ' CInt of a Boolean in VB gives -1 for True and 0 for False.
        drvDatabase("EnableServiceEventLogging") = CInt(EnableServiceEventLogging)
        drvDatabase("EmailFrom") = EmailFrom
        ' Keeps the text before the first "@". "reports@host" gives "reports"; "@host" (index 0)
        ' and a value with no "@" (index -1) give an empty string.
        drvDatabase("EmailFromInternal") = If(EmailFrom.IndexOf("@") > 0, EmailFrom.Substring(0, EmailFrom.IndexOf("@")), String.Empty)
        drvDatabase.EndEdit()

        Return True

    End Function

#End Region

End Class
