' Shows a building's opening and closing times for a list of dates supplied by the caller. The
' caller sets BuildingID and Dates before the form loads. On load, the grid's date and time
' formats come from the current user's settings. SetBuildingHours then sends the dates as XML to
' the tellera_RES_BuildingHours procedure and rewrites the returned times as display text. Any
' requested date with no returned row is added to the same table before the grid is bound.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports System.Data.SqlClient

Public Class frmBuildingHours
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Private intBuildingID As Integer
    ''' <summary>
    ''' Each item is read as a DateTime by the For Each loops in SetBuildingHours.
    ''' </summary>
    Private adteDates As ArrayList

    Public WriteOnly Property BuildingID() As Integer
        Set(ByVal Value As Integer)
            intBuildingID = Value
        End Set
    End Property

    Public WriteOnly Property Dates() As ArrayList
        Set(ByVal Value As ArrayList)
            adteDates = Value
        End Set
    End Property

#Region "Page Events"


    Private Sub frmBuildingHours_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#End Region

#Region "Form Methods"


    Private Sub FillForm()
        'this sub will fill and set the controls on the form
        Try
            With Me.dgvHours
                .DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
                .TimeFormat = Variables.TELLERAUser.FormatTime
            End With

            Me.Text = Variables.TELLERASettings.BuildingTitleSingular & " Hours"

            Call SetBuildingHours()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetBuildingHours()
        'this sub will set the data grid
        'control
        Dim objDataSet As New DataSet("Dates")
        Dim objData As DataAccessComponent = New DataAccessComponent
        Dim objParameterCollection As SqlParameterCollection = objData.ParameterCollection
        Dim objrecDate As DateTime
        Dim objDataRow As DataRow
        Dim objDataRowView As DataRowView
        Dim alistDataRowDate As New ArrayList
        Dim strXML As String
        Dim objDataView As DataView

        objDataSet.Tables.Add("Data")
        ' Mapping the column as an attribute makes GetXml write one Data element per date, with
        ' the date in a Date attribute, inside a Dates root element.
        objDataSet.Tables("Data").Columns.Add("Date", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        For Each objrecDate In adteDates
            objDataRow = objDataSet.Tables("Data").NewRow
            ' Joining the parts by hand gives month/day/year without zero padding, whatever the
            ' current culture.
            objDataRow.Item("Date") = Month(objrecDate) & "/" & DateAndTime.Day(objrecDate) & "/" & Year(objrecDate)
            objDataSet.Tables("Data").Rows.Add(objDataRow)
        Next

        strXML = objDataSet.GetXml

        objParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        objParameterCollection.Add("@DateList", SqlDbType.NVarChar).Value = strXML
        objParameterCollection.Add("@ExcludeVirtualOnly", SqlDbType.Bit).Value = True

        objDataView = objData.Retrieve("tellera_RES_BuildingHours", "Date", objParameterCollection)

        ' The returned DataView is still used after the data component is disposed.
        objData.Dispose()
        objData = Nothing
        objParameterCollection = Nothing

        For Each objDataRowView In objDataView
            alistDataRowDate.Add(objDataRowView.Item("Date"))
            ' For a nonzero ClosedAllDay, both columns show the text Closed instead of times.
            If objDataRowView.Item("ClosedAllDay") <> 0 Then
                objDataRowView.Item("Open") = "Closed"
                objDataRowView.Item("Close") = "Closed"
            Else
                objDataRowView.Item("Open") = Format(CType(objDataRowView.Item("Open"), Date), Variables.TELLERAUser.FormatTime)
                objDataRowView.Item("Close") = Format(CType(objDataRowView.Item("Close"), Date), Variables.TELLERAUser.FormatTime)
            End If
        Next

        ' This loop runs after the formatting loop, so the placeholder text is never passed to
        ' Format.
        For Each objrecDate In adteDates
            ' Contains compares each requested date with the Date values that came back; an
            ' unmatched date gets an Open 24 Hours row.
            If Not alistDataRowDate.Contains(objrecDate) Then
                objDataRow = objDataView.Table.NewRow
                objDataRow.Item("Date") = objrecDate
                objDataRow.Item("Open") = "Open 24 Hours"
                objDataRow.Item("Close") = "Open 24 Hours"
                objDataView.Table.Rows.Add(objDataRow)
            End If
        Next

        dgvHours.DataSource = objDataView
    End Sub

#End Region

End Class
