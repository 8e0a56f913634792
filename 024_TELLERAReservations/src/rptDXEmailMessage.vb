' Renders one email per group as a DevExpress report. When the report starts printing, it fills
' the header labels, groups rows on "Email ID" and binds the text controls to the data source's
' message columns, including Body into the HTML control. As each detail row prints, the BCC line
' is shown or hidden.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports TELLERA.Common.Globals
Imports TELLERA.Common

Public Class rptDXEmailMessage

#Region " Public Methods, Properties "

  ''' <summary>
  ''' Writes straight into the HTML control that the Body binding also fills at print time.
  ''' </summary>
  Public WriteOnly Property DetailHTML As String
    Set(value As String)
      Me.txtHTMLDetail.Html = value
    End Set
  End Property

#End Region

#Region " Private Methods "

  Private Sub rptDXEmailMessage_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
    Me.lblTELLERA.Text = DataAccessComponent.TELLERAProduct
    Me.lblCompanyName.Text = TELLERASettings.CompanyName

    ghEmailID.GroupFields.Add(New GroupField("Email ID"))

          With Me
      .txtFrom.DataBindings.Add("Text", DataSource, "From")
            ' The sent date is formatted through the current user's full date-time pattern,
            ' wrapped as "{0:pattern}".
            .txtSent.DataBindings.Add("Text", DataSource, "DateSent", "{0:" & TELLERAUser.FormatDateTimeFull & "}")
      .txtTo.DataBindings.Add("Text", DataSource, "To")
      .txtCC.DataBindings.Add("Text", DataSource, "CC")
      .txtBCC.DataBindings.Add("Text", DataSource, "BCC")
      .txtSubject.DataBindings.Add("Text", DataSource, "Subject")
      .txtSource.DataBindings.Add("Text", DataSource, "Source")
      .txtAttachment.DataBindings.Add("Text", DataSource, "Attachment")
      .txtHTMLDetail.DataBindings.Add("Html", DataSource, "Body")
      Me.lblReportFooterDate.Text = GetReportFooterDate()
    End With
  End Sub

  Private Sub Detail_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
    ' Convert.ToString turns Nothing or DBNull into an empty string, so a missing BCC and a blank
    ' BCC both hide the line.
    If Convert.ToString(Me.GetCurrentColumnValue("BCC")) = String.Empty Then
      Me.txtBCC.Visible = False
      Me.lblBCC.Visible = False
    Else
      Me.txtBCC.Visible = True
      Me.lblBCC.Visible = True
    End If
  End Sub

#End Region

End Class
