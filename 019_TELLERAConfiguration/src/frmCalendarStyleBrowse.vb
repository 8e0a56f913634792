' Lists calendar styles and drives their editing, deletion and printing on top of the shared
' browse form. SetObjects gives the base form a CalendarStyle and the list label. GetListData and
' Print both filter by the Active and Inactive check boxes. New and edited items open
' frmCalendarStyleEdit on the object held in TELLERAObject. Print adds a computed Font text column
' before handing the view to the report.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmCalendarStyleBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Methods "
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        Me.TELLERAObject = New CalendarStyle
        Me.Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.DefaultProject

        Me.ListType = "Calendar Styles"
    End Sub

    Protected Overrides Function EditItem() As Boolean
        ' A fresh CalendarStyle is assigned before the base call, and the edit form is opened on
        ' whatever TELLERAObject holds once MyBase.EditItem returns True.
        Me.TELLERAObject = New CalendarStyle

        If MyBase.EditItem() = True Then
            OpenItem(New frmCalendarStyleEdit(CType(Me.TELLERAObject, CalendarStyle)))
        End If

    End Function

    ''' <summary>
    ''' The first argument is always True. Only the two check boxes vary the result.
    ''' </summary>
    Protected Overrides Function GetListData() As System.Data.DataView
        Return List.CalendarStyles(True, chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Sub Print()
        Try
            Me.Cursor = Cursors.WaitCursor

            Report = TELLERA.Common.Globals.Functions.GetReport("Configuration", ReportName)

            Dim dv As DataView = ReportData.CalendarStyles(chkActive.Checked, chkInactive.Checked)

            'Adding the font column
            dv.Table.Columns.Add("Font", Type.GetType("System.String"))

            For Each dr As DataRowView In dv
                Dim strFont As String
                'Creating the font information using the Font Name, Size, Color, and Bold/italic/underline/Strikeout settings
                strFont = dr("FontName") & ", " & TELLERA.Common.Globals.Functions.TrimDecimal(CStr(dr("FontSize"))) & ", " & dr("ForeColor")
                If CBool(dr("Bold")) Then strFont = strFont + ", Bold"
                If CBool(dr("Italic")) Then strFont = strFont + ", Italic"
                If CBool(dr("Underline")) Then strFont = strFont + ", Underline"
                If CBool(dr("Strikeout")) Then strFont = strFont + ", Strikeout"
                dr("Font") = strFont
            Next
            ' This marks the filled-in Font values as unchanged before the view becomes the report
            ' source.
            dv.Table.AcceptChanges()

            ReportDataSource = dv

            Call RunReport()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region " Events "
    Protected Overrides Sub NewItem()
        Me.TELLERAObject = New CalendarStyle
        OpenItem(New frmCalendarStyleEdit(CType(Me.TELLERAObject, CalendarStyle)))
    End Sub

    Protected Overrides Sub DeleteItems()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' With nothing selected the method returns quietly, and the Finally block still
            ' restores the cursor.
            If Not ItemSelected() Then Exit Sub

            Dim rowSelected As DataGridViewRow = dgvBrowse.RowSelected

            ' Deletion is refused when the cell at index dgvBrowse.ColumnsVisible holds 0. The
            ' message names the value in the row's first cell, and the exception carries
            ' Variables.TELLERAException as its inner exception for ErrorHandler.
            If rowSelected.Cells(dgvBrowse.ColumnsVisible).Value = 0 Then Throw New Exception("'" & rowSelected.Cells(0).Value & "' cannot be deleted.", Variables.TELLERAException)

            MyBase.DeleteItems()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region
End Class
