' Lists word merge documents in a browse grid and lets the user add, edit, delete and print them,
' by filling in the overridable hooks of BrowseForm. SetObjects sets up the business object and
' list type, and attaches the print context menu to the print button. GetListData and
' GetReportData fetch rows filtered by the Active and Inactive check boxes. Print drops the
' context menu below the button, and the List and Format menu items both go through PrintReport,
' which sets Report and ReportDataSource before calling RunReport. The Format report needs no
' stored data, because WordMergeFormatData builds its rows in memory from the titles configured in
' TELLERASettings.
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.BaseObjects

Public Class frmWordMergeDocumentBrowse
    Inherits BrowseForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Prints the document list from the same ReportData query that GetReportData uses, so the
    ''' report matches the Active and Inactive filters currently checked.
    ''' </summary>
    Private Sub mnuList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuList.Click
        Dim rptWordMergeDocuments As New rptWordMergeDocuments()
        PrintReport(rptWordMergeDocuments, "List")
    End Sub

    ''' <summary>
    ''' Prints the placeholder reference, which is built in memory and does not depend on which
    ''' documents are listed.
    ''' </summary>
    Private Sub mnuFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormat.Click
        Dim rptWordMergeDocumentFormat As New rptWordMergeFormat()
        PrintReport(rptWordMergeDocumentFormat, "Format")
    End Sub

    ''' <summary>
    ''' The base setup runs first, so these assignments override whatever it set. Binding ctxPrint
    ''' to the button's ContextMenu also shows the print choices on right-click.
    ''' </summary>
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        Me.TELLERAObject = New WordMergeDocument()
        Me.Project = Nothing
        Me.ListType = "Word Merge Documents"
        Me.btnPrint.ContextMenu = Me.ctxPrint
    End Sub

    ''' <summary>
    ''' Edit, Delete and the List report all need at least one row. Print stays enabled on an empty
    ''' grid because the Format report still has content. Any exception is passed to ErrorHandler
    ''' instead of escaping the override.
    ''' </summary>
    Protected Overrides Sub EnableButtons()
        Try
            Me.btnEdit.Enabled = Me.dgvBrowse.Rows.Count > 0
            Me.btnDelete.Enabled = Me.dgvBrowse.Rows.Count > 0
            Me.mnuList.Enabled = Me.dgvBrowse.Rows.Count > 0
            Me.btnPrint.Enabled = True
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes both filter flags straight through, so the grid shows whatever
    ''' List.WordMergeDocuments returns for that pair.
    ''' </summary>
    Protected Overrides Function GetListData() As DataView
        Return TELLERA.Common.List.WordMergeDocuments(Me.chkActive.Checked, Me.chkInactive.Checked)
    End Function

    Protected Overrides Function GetReportData() As DataView
        Return TELLERA.Common.ReportData.WordMergeDocuments(Me.chkActive.Checked, Me.chkInactive.Checked)
    End Function


    ''' <summary>
    ''' A fresh WordMergeDocument is assigned before the base EditItem runs, and the edit form opens
    ''' only when the base returns True.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean
        Me.TELLERAObject = New WordMergeDocument()
        If MyBase.EditItem Then
            OpenItem(New frmWordMergeDocumentEdit(CType(Me.TELLERAObject, WordMergeDocument)))
        End If
    End Function

    ''' <summary>
    ''' Unlike EditItem, this skips the base call and opens the edit form directly on a new, empty
    ''' object.
    ''' </summary>
    Protected Overrides Sub NewItem()
        Me.TELLERAObject = New WordMergeDocument()
        OpenItem(New frmWordMergeDocumentEdit(CType(Me.TELLERAObject, WordMergeDocument)))
    End Sub

    Protected Overrides Sub Print()
        ' Places the menu at the button's lower-left corner. For example, a button at Top 10 with
        ' Height 23 puts the menu at Y 33, just under it.
        Me.ctxPrint.Show(Me, New System.Drawing.Point(Me.btnPrint.Left, Me.btnPrint.Top + Me.btnPrint.Height))
    End Sub

    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String)
        Try
            Me.Report = rpt
            ' The type must be exactly "List" or "Format". Any other value leaves ReportDataSource
            ' as it was, and RunReport still runs.
            Select Case strType
                Case "List"
                    Me.ReportDataSource = TELLERA.Common.ReportData.WordMergeDocuments(Me.chkActive.Checked, Me.chkInactive.Checked)
                Case "Format"
                    Me.ReportDataSource = WordMergeFormatData()
            End Select
            Me.RunReport()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' Runs whether the report succeeds or fails, so the cursor is always left at the
            ' default.
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Builds the placeholder reference that the "Word Merge Format" report prints. Each row pairs
    ''' the placeholder typed into a letter (WordText) with a readable label (TELLERAField). Rows
    ''' stay in the order they are added, so that order is the order printed.
    ''' </summary>
    Private Function WordMergeFormatData() As DataView

        ' The columns are added without a type, so they default to String, which holds both the
        ' placeholder and its label.
        Dim dt As New DataTable
        dt.Columns.Add("WordText")
        dt.Columns.Add("TELLERAField")

        Dim dr As DataRow = dt.NewRow()
        ' The placeholder joins the configured title with no spaces, while the label keeps the
        ' title as written. Renaming a title in settings therefore changes the placeholder a
        ' letter must use.
        dr("WordText") = "<<" & Variables.TELLERASettings.GroupTitleSingular & ">>"
        dr("TELLERAField") = Variables.TELLERASettings.GroupTitleSingular
        dt.Rows.Add(dr)

        dr = dt.NewRow()
                ' Email rows append the literal "EmailAddress" to the title inside the brackets
                ' and " Email Address" to the label.
                dr("WordText") = "<<" & variables.TELLERASettings.GroupTitleSingular & "EmailAddress>>"
                dr("TELLERAField") = variables.TELLERASettings.GroupTitleSingular & " Email Address"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.FirstContactTitle & ">>"
                dr("TELLERAField") = variables.TELLERASettings.FirstContactTitle
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                ' The phone placeholder joins two settings with no separator, while the label puts
                ' a space between them. With a contact title of "Contact" and a phone label of
                ' "Phone", this gives <<ContactPhone>> labelled "Contact Phone".
                dr("WordText") = "<<" & variables.TELLERASettings.FirstContactTitle & variables.TELLERASettings.DefaultPhone1Label & ">>"
                dr("TELLERAField") = variables.TELLERASettings.FirstContactTitle & " " & variables.TELLERASettings.DefaultPhone1Label
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.FirstContactTitle & variables.TELLERASettings.DefaultPhone2Label & ">>"
                dr("TELLERAField") = variables.TELLERASettings.FirstContactTitle & " " & variables.TELLERASettings.DefaultPhone2Label
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.FirstContactTitle & "EmailAddress>>"
                dr("TELLERAField") = variables.TELLERASettings.FirstContactTitle & " Email Address"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.SecondContactTitle & ">>"
                dr("TELLERAField") = variables.TELLERASettings.SecondContactTitle
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.SecondContactTitle & variables.TELLERASettings.DefaultPhone1Label & ">>"
                dr("TELLERAField") = variables.TELLERASettings.SecondContactTitle & " " & variables.TELLERASettings.DefaultPhone1Label
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.SecondContactTitle & variables.TELLERASettings.DefaultPhone2Label & ">>"
                dr("TELLERAField") = variables.TELLERASettings.SecondContactTitle & " " & variables.TELLERASettings.DefaultPhone2Label
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.SecondContactTitle & "EmailAddress>>"
                dr("TELLERAField") = variables.TELLERASettings.SecondContactTitle & " Email Address"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                ' The address and reservation rows that follow use fixed placeholder names, which
                ' do not change with the configured titles.
                dr("WordText") = "<<Address1>>"
                dr("TELLERAField") = "Address Line 1"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<Address2>>"
                dr("TELLERAField") = "Address Line 2"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<CityStateZip>>"
                dr("TELLERAField") = "City State Zip"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<Country>>"
                dr("TELLERAField") = "Country"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.BillingReferenceTitleSingular & ">>"
                dr("TELLERAField") = variables.TELLERASettings.BillingReferenceTitleSingular
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.PONumberTitle & ">>"
                dr("TELLERAField") = variables.TELLERASettings.PONumberTitle
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<ReservationEventName>>"
                dr("TELLERAField") = "Reservation Event Name"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.SalespersonTitle & ">>"
                dr("TELLERAField") = variables.TELLERASettings.SalespersonTitle
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.EventCoordinatorTitle & ">>"
                dr("TELLERAField") = variables.TELLERASettings.EventCoordinatorTitle
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<ReservationStatus>>"
                dr("TELLERAField") = "Reservation Status"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<ReservationEventType>>"
                dr("TELLERAField") = "Reservation Event Type"
                dt.Rows.Add(dr)


                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.SalesCategoryTitleSingular & ">>"
                dr("TELLERAField") = variables.TELLERASettings.SalesCategoryTitleSingular
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<FirstBooking>>"
                dr("TELLERAField") = "First Booking"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<LastBooking>>"
                dr("TELLERAField") = "Last Booking"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<EstimatedCount>>"
                dr("TELLERAField") = "Estimated Count"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<ActualCount>>"
                dr("TELLERAField") = "Actual Count"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.ConfirmationSubTotalTitle & ">>"
                dr("TELLERAField") = variables.TELLERASettings.ConfirmationSubTotalTitle
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<" & variables.TELLERASettings.ConfirmationGrandTotalTitle & ">>"
                dr("TELLERAField") = variables.TELLERASettings.ConfirmationGrandTotalTitle
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                dr("WordText") = "<<BookingList>>"
                dr("TELLERAField") = "List of Bookings"
                dt.Rows.Add(dr)

                dr = dt.NewRow()
                ' This row shows a pattern rather than a literal field: the text after "UDF:"
                ' stands for a user defined field's description. Its label contains a line break,
                ' so it prints on two lines.
                dr("WordText") = "<<UDF:UDFDescription>>"
                dr("TELLERAField") = "Reservation User Defined Field Value" & ControlChars.NewLine & "('UDFDescription' in this example should be replaced with the actual Description of User Defined Field)"
                dt.Rows.Add(dr)

                ' The view has no sort or filter, so it exposes every row in the order the rows
                ' were added.
                Return New DataView(dt)
            End Function

End Class
