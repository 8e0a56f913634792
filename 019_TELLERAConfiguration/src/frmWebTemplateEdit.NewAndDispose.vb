Imports TELLERA.Utility
Imports TELLERA.SqlDtos

Partial Public Class frmWebTemplateEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Required by the Windows Form Designer

    ''' <summary>
    ''' MyBase.New must be the first statement, so the base form receives the template while
    ''' every control field is still Nothing; only after InitializeComponent can code reach the
    ''' controls.
    ''' </summary>
    Sub New(ByVal objWebTemplate As WebTemplate)
        MyBase.New(objWebTemplate)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The components container is only disposed on the disposing path, and the Nothing check
    ''' covers a form whose designer code created no container. MyBase.Dispose runs on both
    ''' paths so the base form can release its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Rooms
    Private strFilterAvailable As String = "Selected = " & 0
    ''' <summary>
    ''' The &amp; operator turns the number into text, so this filter reads "Selected = 1" and
    ''' the one above reads "Selected = 0". A row with a Selected value of 0 or 1 falls into
    ''' exactly one of the two sets; any other value matches neither.
    ''' </summary>
    Private strFilterSelected As String = "Selected = " & 1

    'Webtext_xref
    Private strWebTextRowFilter As String = String.Empty

    'Registry_xref
    Private strRegistryRowFilter As String = String.Empty

    'Main Form Filter
    Private strFilter As String = String.Empty

    'LDAP group search text of the last load
    Private strSearch As String = String.Empty

End Class
