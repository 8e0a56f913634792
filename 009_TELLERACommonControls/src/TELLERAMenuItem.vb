''' <summary>
''' Extends a standard menu strip item with extra values: form and report names, a project name, a
''' parent ID and parent name, an open-multiple flag and a label text type. Each property only
''' stores and returns its backing field, with no validation or side effects, so any meaning comes
''' from the code that reads them. LabelTextType starts at the enum member whose value is 0. The
''' other fields start at their type defaults: Nothing for strings, False for the flag and 0 for the
''' ID.
''' </summary>
Public Class TELLERAMenuItem
    Inherits ToolStripMenuItem

    Private strForm As String
    Private strReport As String
    Private blnOpenMultiple As Boolean
    Private strProject As String
    Private intParentID As Integer
    Private strParentName As String
    Private intLabelTextType As Constants.LabelTextType = 0

    Public Sub New()

    End Sub

    Public Property Form() As String
        Get
            Return strForm
        End Get
        Set(ByVal Value As String)
            strForm = Value
        End Set
    End Property
    Public Property Report() As String
        Get
            Return strReport
        End Get
        Set(ByVal Value As String)
            strReport = Value
        End Set
    End Property
    Public Property OpenMultiple() As Boolean
        Get
            Return blnOpenMultiple
        End Get
        Set(ByVal Value As Boolean)
            blnOpenMultiple = Value
        End Set
    End Property
    Public Property Project() As String
        Get
            Return strProject
        End Get
        Set(ByVal Value As String)
            strProject = Value
        End Set
    End Property
    Public Property TELLERAParentID() As Integer
        Get
            Return intParentID
        End Get
        Set(ByVal Value As Integer)
            intParentID = Value
        End Set
    End Property
    Public Property TELLERAParentName() As String
        Get
            Return strParentName
        End Get
        Set(ByVal Value As String)
            strParentName = Value
        End Set
    End Property

    Public Property LabelTextType() As Constants.LabelTextType
        Get
            Return intLabelTextType
        End Get
        Set(ByVal value As Constants.LabelTextType)
            intLabelTextType = value
        End Set
    End Property
End Class
