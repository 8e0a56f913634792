Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' Collects the validation messages of a form or object (Add) and shows them together (Show).
''' When every message is a warning, Show asks whether to go on and IgnoreWarnings holds the answer.
''' </summary>
Public Class ErrorList

    Public Enum Type
        [Error]
        Warning
        [None]
        Invalid
        DialogBox
        Delete
        BeforeDelete
        DeleteError
        Build
        Errors
        Fatal
        Form
        General
        Halt
        Message
        NoPrefix
        Prevent
        Processing
        Records
        Save
        Standard
        Validate
        ValidationError
        Verify
        Warnings
        Windows
        newError
    End Enum

    Private dtbErrors As DataTable
    Private intErrorType As Type = Type.Error
    Private blnIgnoreWarnings As Boolean
    Private strWarningMessage As String = "Do you want to continue?"

    Public Sub New()
        dtbErrors = New DataTable("Errors")
        dtbErrors.Columns.Add("Description", GetType(String))
        dtbErrors.Columns.Add("Type", GetType(Integer))
    End Sub

    ''' <summary>The messages added, one row each with its Description and Type.</summary>
    Public ReadOnly Property Errors() As DataTable
        Get
            Return dtbErrors
        End Get
    End Property

    Public Property ErrorType() As Type
        Get
            Return intErrorType
        End Get
        Set(ByVal value As Type)
            intErrorType = value
        End Set
    End Property

    ''' <summary>The question Show asks under the messages when they are all warnings.</summary>
    Public Property WarningMessage() As String
        Get
            Return strWarningMessage
        End Get
        Set(ByVal value As String)
            strWarningMessage = value
        End Set
    End Property

    Public ReadOnly Property IgnoreWarnings() As Boolean
        Get
            Return blnIgnoreWarnings
        End Get
    End Property

    Public ReadOnly Property ErrorsExist() As Boolean
        Get
            Return dtbErrors.Rows.Count > 0
        End Get
    End Property

    Public Sub Add(ByVal strDescription As String)
        Add(strDescription, Type.Error)
    End Sub

    Public Sub Add(ByVal strDescription As String, ByVal intType As Type)
        dtbErrors.Rows.Add(strDescription, CInt(intType))
    End Sub

    ''' <summary>True when every message added is a warning.</summary>
    Public ReadOnly Property WarningsOnly() As Boolean
        Get
            If Not ErrorsExist Then Return False
            For Each drw As DataRow In dtbErrors.Rows
                Dim intType As Type = CType(drw("Type"), Type)
                If intType <> Type.Warning AndAlso intType <> Type.Warnings Then Return False
            Next
            Return True
        End Get
    End Property

    ''' <summary>The messages, one to a line.</summary>
    Public Overrides Function ToString() As String
        Dim sb As New StringBuilder
        For Each drw As DataRow In dtbErrors.Rows
            sb.AppendLine(CStr(drw("Description")))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Shows the messages. Warnings alone are asked about (Yes sets IgnoreWarnings); anything else
    ''' is shown as errors to be corrected.
    ''' </summary>
    Public Function Show() As DialogResult
        Dim owner As IWin32Window = Form.ActiveForm
        If WarningsOnly Then
            Dim result As DialogResult = MessageBox.Show(owner, ToString() & vbCrLf & strWarningMessage, "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            blnIgnoreWarnings = (result = DialogResult.Yes)
            Return result
        End If
        blnIgnoreWarnings = False
        Return MessageBox.Show(owner, "Please correct the following:" & vbCrLf & vbCrLf & ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Function

End Class
