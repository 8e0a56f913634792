' Lists room card formats in a browse grid and builds the data for their printed report. Grid data
' comes from List.RoomCardFormats, while report data joins each format with its field rows. Each
' field row gets a readable field name and a font summary, and the field view is handed to the
' report before the formats view is returned. The cell indexed by ColumnsVisible in the selected
' row decides which editor opens and whether Delete stays enabled.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports System.ComponentModel

Partial Public Class frmRoomCardFormatBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged

        ' Re-evaluates the buttons each time the selection changes, so the Delete rule in
        ' EnableButtons follows the current row.
        EnableButtons()

    End Sub

    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        TELLERAObject = New RoomCardFormat()
        Project = BrowseProject.None
        ' The title is built from the configurable room term, so a singular term of "Room" gives
        ' "Room Card Formats".
        ListType = Variables.TELLERASettings.RoomTitleSingular & " Card Formats"
        HideViewOptions = True

    End Sub

    Protected Overrides Function GetListData() As DataView

        Return List.RoomCardFormats(True)

    End Function

    Protected Overrides Function GetReportData() As DataView

        Return RoomCardFormats()

    End Function

    Protected Overrides Sub NewItem()

        TELLERAObject = New RoomCardFormat
        OpenItem(New frmRoomCardFormatEdit(CType(TELLERAObject, RoomCardFormat)))

    End Sub

    Protected Overrides Function EditItem() As Boolean

        Dim row As DataGridViewRow = dgvBrowse.RowSelected
        ' With no selected row, or a cell value above zero, the plain format editor opens; a value
        ' of zero or below opens the by-date editor instead.
        If row Is Nothing OrElse row.Cells(dgvBrowse.ColumnsVisible).Value > 0 Then
            TELLERAObject = New RoomCardFormat
            If MyBase.EditItem() Then OpenItem(New frmRoomCardFormatEdit(CType(TELLERAObject, RoomCardFormat)))
        Else
            TELLERAObject = New RoomCardByDateFormat
            If MyBase.EditItem() Then OpenItem(New frmRoomCardByDateFormatEdit(CType(TELLERAObject, RoomCardByDateFormat)))
        End If

    End Function

    Private Function RoomCardFormats() As DataView

        Try

            Dim cFunctions As New DataAccessComponent
            Dim dv As New DataView
            Dim dvFields As New DataView
            ' The procedure returns two tables: index 0 holds the formats and index 1 holds their
            ' fields.
            Dim ds As DataSet = cFunctions.RetrieveDataset("tellera_RPT_List_RoomCardFormats")
            dv.Table = ds.Tables(0)
            dvFields.Table = ds.Tables(1)
            dv.Sort = "Description"
            ' HeaderField DESC lists header fields first, and fields within each group are ordered
            ' by Sequence.
            dvFields.Sort = "HeaderField DESC, Sequence, Field"

            dvFields.Table.Columns.Add("FieldName", Type.GetType("System.String"))
            dvFields.Table.Columns.Add("Font", Type.GetType("System.String"))

            Dim drv As DataRowView
            For Each drv In dvFields
                drv!FieldName = GetRoomCardField(drv!Field)

                Dim strFont As String
                ' Only shown fields get a font summary, which is name, trimmed size and colour
                ' followed by any of Bold, Italic, Underline and Strikeout in that fixed order;
                ' other fields get an empty string.
                If drv!Show = "Yes" Then
                    strFont = drv!FontName & ", " & TrimDecimal(drv!FontSize) & ", " & drv!ForeColor
                    If CBool(drv!Bold) Then strFont = strFont & ", Bold"
                    If CBool(drv!Italic) Then strFont = strFont & ", Italic"
                    If CBool(drv!Underline) Then strFont = strFont & ", Underline"
                    If CBool(drv!Strikeout) Then strFont = strFont & ", Strikeout"
                Else
                    strFont = String.Empty
                End If
                drv!Font = strFont
            Next

            ' The cast throws if Report is not an rptRoomCardFormats, which sends control to
            ' ErrorHandler and returns Nothing.
            CType(Report, rptRoomCardFormats).RoomCardFields = dvFields

            cFunctions.Dispose()
            cFunctions = Nothing
            ds = Nothing
            Return dv
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try

    End Function


    Protected Overrides Sub EnableButtons()

        Try

            MyBase.EnableButtons()

            If dgvBrowse.RowSelected IsNot Nothing Then
                ' A cell value of zero disables Delete after the base class has set the buttons.
                If dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value = 0 Then btnDelete.Enabled = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
