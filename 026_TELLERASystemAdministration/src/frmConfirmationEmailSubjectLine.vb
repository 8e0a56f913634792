''' <summary>
''' Lets an administrator view and edit the subject line template used for confirmation emails. On
''' load, the form builds a legend mapping the placeholder tokens %1% to %7% to booking fields, then
''' reads the current subject through the edit stored procedure in GET mode. OK saves through the
''' same procedure in PROCESS mode and closes the form only when the save reports success, while
''' Cancel closes without saving. Errors are passed to the shared error handler rather than raised
''' to the caller.
''' </summary>
Public Class frmConfirmationEmailSubjectLine
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Public Sub New()

        InitializeComponent()

    End Sub

#Region "Form Events"

    Private Sub frmConfirmationEmailSubjectLine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

#End Region

#Region "Form Control Events"

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' SaveSubjectLine returns the Boolean default False whenever it fails, including on a save
        ' conflict, so the form stays open for the user to correct the text.
        If SaveSubjectLine() Then

            Me.Close()

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

#End Region

#Region "Private Methods"
    Private Sub FillForm()

        Try

            Dim strLegend As String

            strLegend = "%1% = Reservation ID" & vbCrLf
            ' The group, building and room labels come from the settings, so the legend uses the
            ' same terms as the rest of the installation.
            strLegend += "%2% = " & Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Name" & vbCrLf
            strLegend += "%3% = Event Name" & vbCrLf
            strLegend += "%4% = Date of First Booking" & vbCrLf
            strLegend += "%5% = " & Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " Code" & vbCrLf
            strLegend += "%6% = " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Code" & vbCrLf
            strLegend += "%7% = Location"

            lblLegend.Text = strLegend

            GetSubjectLine()

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub
    Private Sub GetSubjectLine()

        Try

            Dim objDB As New Common.DataAccessComponent
            Dim dtrSubjectLine As DataTableReader
            Dim sqlParameters As SqlClient.SqlParameterCollection

            sqlParameters = objDB.ParameterCollection

            sqlParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.GET

            dtrSubjectLine = objDB.ExecuteReader("tellera_ADM_ConfirmationEmailSubjectLine_Edit", sqlParameters)

            ' If the procedure returns no row, the text box keeps whatever text it already had.
            If dtrSubjectLine.Read Then

                txtSubjectLine.Text = dtrSubjectLine("Description")

            End If

            dtrSubjectLine.Close()

            objDB.Dispose()

            sqlParameters = Nothing

            dtrSubjectLine = Nothing

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub
    Private Function SaveSubjectLine() As Boolean

        Try

            Dim objDB As New Common.DataAccessComponent
            Dim dtrSubjectLine As DataTableReader
            Dim sqlParameters As SqlClient.SqlParameterCollection

            sqlParameters = objDB.ParameterCollection

            sqlParameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.PROCESS
            sqlParameters.Add("@SubjectLine", SqlDbType.NVarChar).Value = txtSubjectLine.Text

            ' This check runs before the procedure call, so if it throws, the catch block below
            ' handles it and nothing is written.
            Common.Globals.Functions.ValidateFieldString(txtSubjectLine.Text, "Subject Line", False, 255)

            dtrSubjectLine = objDB.ExecuteReader("tellera_ADM_ConfirmationEmailSubjectLine_Edit", sqlParameters)
            ' A DataTableReader reads from an in-memory table, so the component can be disposed
            ' before the row is read.
            objDB.Dispose()

            If dtrSubjectLine.Read Then

                ' A zero Success value means the row was not updated, and the code reports that as
                ' another user's change.
                If dtrSubjectLine("Success") <> 0 Then

                    dtrSubjectLine.Close()

                    ' Updating the in-memory setting lets later confirmation emails in this
                    ' session use the new subject without reloading the settings.
                    Common.Globals.Variables.TELLERASettings.EmailSubjectLine = txtSubjectLine.Text

                    Return True

                Else

                    dtrSubjectLine.Close()

                    ' Passing the shared TELLERAException object as the inner exception is what
                    ' lets the catch block tell this case apart from other errors.
                    Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)

                End If

            End If

            sqlParameters = Nothing

            dtrSubjectLine = Nothing

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

            ' Is compares references, so only the exception thrown for a save conflict, whose
            ' inner exception is the shared TELLERAException object, moves focus back to the
            ' subject line.
            If ex.InnerException Is Common.Globals.Variables.TELLERAException Then

                txtSubjectLine.Focus()

            End If

        End Try

    End Function
#End Region

End Class
