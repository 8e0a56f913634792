' Provides a fixed-size image button and a tree node for one service order detail. SearchButton
' resets itself to an image-only 24x22 button each time it is created or resized.
' ServiceOrderDetailNode holds the detail's identifiers and display values and loads two views
' through DataAccessComponent stored procedures: a two-column Field/Value properties view and a
' selections view. Both views are cached until the Refresh flag is set, and SetProperties clears
' that flag and drops the selections view so the two reload together. BuildChildNodes loads the
' properties and adds an optional History child, UpdateHistory decides whether that child is
' wanted, and UpdateDisplayText needs the node to sit under a ServiceOrderNode.
Imports System.ComponentModel
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.IO

<ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> Public Class SearchButton

    ''' <summary>
    ''' Runs the normal constructor first, then registers the button with the designer container so
    ''' it is disposed with it; Container must not be Nothing.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Applies the fixed caption, image and size once the control is created, so designer values
    ''' for Text, Image or size do not survive.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        SetControl()
    End Sub

    Private Sub SearchButton_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        SetControl()
    End Sub

    ''' <summary>
    ''' The Height and Width settings can raise Resize, which re-enters this method; the nested call
    ''' sets the same 24x22 size, and an unchanged size raises no further Resize.
    ''' </summary>
    Private Sub SetControl()

        Try
            Me.Text = String.Empty
            ' The old image is captured before the swap so it can be disposed after the new
            ' resource image is assigned, which stops repeated resizes from piling up bitmaps.
            Dim imgOld As Image = Me.Image
            Me.Image = My.Resources.Browser
            If imgOld IsNot Nothing Then imgOld.Dispose()
            Me.Height = 22
            Me.Width = 24

        Catch ex As Exception

            ' Any failure is passed to the shared ErrorHandler and not thrown out of control
            ' creation or a resize event.
            ErrorHandler(ex)

        End Try

    End Sub

End Class

Public Class ServiceOrderDetailNode
    Inherits NavigatorNode

    Private components As System.ComponentModel.IContainer
    Private intID As Integer
    Private intServiceOrderID As Integer
    Private intBookingID As Integer
    Private intReservationID As Integer
    Private intSequence As Integer
    Private intResourceID As Integer
    ''' <summary>
    ''' Cached Field/Value table built by SetProperties; it stays Nothing until the first load.
    ''' </summary>
    Private dvwProperties As DataView
    ''' <summary>
    ''' Cached selections view; SetProperties sets it to Nothing so that the next GetSelections call
    ''' reloads it.
    ''' </summary>
    Private dvwSelections As DataView
    Private strActivity As String
    Private strAttendee As String
    Private strResource As String
    Private timStartTime As DateTime
    Private dteDateAdded As DateTime
    Private dblQuantity As Double
    Private blnInvoiced As Boolean
    Private blnHistory As Boolean
    Private blnSubItemsExist As Boolean
    Private blnPictureExists As Boolean
    ''' <summary>
    ''' Created on the first UpdateHistory call and reused after that; it is separate from the
    ''' History child that BuildChildNodes adds to Nodes.
    ''' </summary>
    Private treHistoryNode As HistoryNode

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        ' This call is required by the Component Designer.
        InitializeComponent()
        ' Set the image
        Me.ImageIndex = 7
        ' The normal and selected states use the same image-list slot, so the icon does not change
        ' when the node is selected.
        Me.SelectedImageIndex = 7
    End Sub

    <DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    Public Property ID() As Integer
        Get
            Return intID
        End Get
        Set(ByVal Value As Integer)
            intID = Value
        End Set
    End Property

    Public Property ServiceOrderID() As Integer
        Get
            Return intServiceOrderID
        End Get
        Set(ByVal Value As Integer)
            intServiceOrderID = Value
        End Set
    End Property

    Public Property BookingID() As Integer
        Get
            Return intBookingID
        End Get
        Set(ByVal Value As Integer)
            intBookingID = Value
        End Set
    End Property

    Public Property ReservationID() As Integer
        Get
            Return intReservationID
        End Get
        Set(ByVal Value As Integer)
            intReservationID = Value
        End Set
    End Property

    Public Property History() As Boolean
        Get
            Return blnHistory
        End Get
        Set(ByVal Value As Boolean)
            blnHistory = Value
        End Set
    End Property

    Public Property Activity() As String
        Get
            Return strActivity
        End Get
        Set(ByVal Value As String)
            strActivity = Value
        End Set
    End Property

    Public Property StartTime() As DateTime
        Get
            Return timStartTime
        End Get
        Set(ByVal Value As DateTime)
            timStartTime = Value
        End Set
    End Property

    Public Property Attendee() As String
        Get
            Return strAttendee
        End Get
        Set(ByVal Value As String)
            strAttendee = Value
        End Set
    End Property

    Public Property Resource() As String
        Get
            Return strResource
        End Get
        Set(ByVal Value As String)
            strResource = Value
        End Set
    End Property

    Public Property Sequence() As Integer
        Get
            Return intSequence
        End Get
        Set(ByVal Value As Integer)
            intSequence = Value
        End Set
    End Property

    Public Property Quantity() As Double
        Get
            Return dblQuantity
        End Get
        Set(ByVal Value As Double)
            dblQuantity = Value
        End Set
    End Property

    Public Property NoteDateAdded() As DateTime
        Get
            Return dteDateAdded
        End Get
        Set(ByVal Value As DateTime)
            dteDateAdded = Value
        End Set
    End Property

    Public Property Invoiced() As Boolean
        Get
            Return blnInvoiced
        End Get
        Set(ByVal Value As Boolean)
            blnInvoiced = Value
        End Set
    End Property

    Public Property SubItemsExist() As Boolean
        Get
            Return blnSubItemsExist
        End Get
        Set(ByVal Value As Boolean)
            blnSubItemsExist = Value
        End Set
    End Property

    Public Property PictureExists() As Boolean
        Get
            Return blnPictureExists
        End Get
        Set(ByVal Value As Boolean)
            blnPictureExists = Value
        End Set
    End Property

    Public Property ResourceID() As Integer
        Get
            Return intResourceID
        End Get
        Set(ByVal Value As Integer)
            intResourceID = Value
        End Set
    End Property

    Public Overrides Sub BuildChildNodes()
        Me.BuildChildNodes(False)
    End Sub

    ''' <summary>
    ''' Passing True lets a caller skip reloading when properties are already cached. For example,
    ''' with Refresh True and a cached view, SetProperties is not called, so Refresh also stays
    ''' True.
    ''' </summary>
    Public Overloads Sub BuildChildNodes(ByVal blnServiceOrderDetailsSet As Boolean)
        Dim treNode As HistoryNode

        ' Work happens only on refresh or while the first child is the BlankNode placeholder. A
        ' node with no children and Refresh False loads nothing, and GetProperties then returns
        ' whatever view is cached, possibly Nothing.
        If Refresh OrElse TypeOf Me.FirstNode Is BlankNode Then

            If dvwProperties Is Nothing OrElse blnServiceOrderDetailsSet = False Then
                Me.SetProperties()
            End If

            ' Clear.
            Me.Nodes.Clear()

            ' The History child appears only when the global option and this node's History flag
            ' are both True; UpdateHistory or the History property set that flag.
            If ShowServiceOrderDetailHistory AndAlso Me.blnHistory Then

                ' Add a node for the History.
                treNode = New HistoryNode
                ' The child gets copies of the IDs as they are now; later changes to this node's
                ' IDs are not passed on to it.
                treNode.ReservationID = Me.ReservationID
                treNode.BookingID = Me.BookingID
                treNode.ServiceOrderID = Me.ServiceOrderID
                treNode.ServiceOrderDetailID = Me.ID
                treNode.Text = "History"
                Me.Nodes.Add(treNode)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Goes through BuildChildNodes, so reading the properties also expands the node's children on
    ''' first use.
    ''' </summary>
    Public Function GetProperties() As DataView

        Me.BuildChildNodes()

        Return dvwProperties

    End Function

    Public Function GetSelections() As DataView

        ' Loads the selections for this detail's ID unless they are cached and Refresh is False.
        Me.SetSelections()

        Return dvwSelections

    End Function

    Private Sub SetSelections()
        'If any properties have been selected, get the properties for the specified resource selection item.

        Dim dacResource As DataAccessComponent
        Dim prmParameter As SqlParameterCollection

        ' Refresh is shared with SetProperties and BuildChildNodes, so it is left for
        ' SetProperties to clear; that also drops this view, so the selections load again.
        If dvwSelections Is Nothing OrElse Refresh Then

            dacResource = New DataAccessComponent
            prmParameter = dacResource.ParameterCollection
            ' While Refresh stays True, every GetSelections call runs this query again, because
            ' only SetProperties clears the flag.
            prmParameter.Add("@ID", SqlDbType.Int).Value = intID

            dvwSelections = dacResource.Retrieve("tellera_RES_Navigator_Selections_ServiceOrderDetail", _
                "Sequence, ItemSequence, Selection, Item", prmParameter)

        End If

    End Sub

    ''' <summary>
    ''' Reads the first row from the properties procedure and turns each of its columns into a
    ''' Field/Value row. Columns that do not apply to the pricing method are dropped, some are
    ''' renamed, and each value is formatted by its source column name.
    ''' </summary>
    Private Sub SetProperties()

        Dim dacResource As DataAccessComponent
        Dim prmParameter As SqlParameterCollection
        Dim dtcColumn As DataColumn
        Dim dtbTable As DataTable
        Dim drwProperty As DataRow
        Dim dvwTemp As DataView
        Dim drwTemp As DataRowView
        Dim blnReturn As Boolean
        Dim strName As String, blnAttended As Boolean
        Dim ePricingMethod As Constants.PricingMethod

        If dvwProperties Is Nothing OrElse Refresh Then

            dacResource = New DataAccessComponent
            prmParameter = dacResource.ParameterCollection
            dtbTable = New DataTable("Data")

            prmParameter.Add("@ID", SqlDbType.Int).Value = intID

            dvwTemp = dacResource.Retrieve("tellera_RES_Navigator_Properties_ServiceOrderDetail", prmParameter)

            ' Any nonzero count counts as True. With no rows, the table gets no columns and the
            ' view below wraps an empty table.
            If dvwTemp.Count Then

                drwTemp = dvwTemp(0)

                ' ePricingMethod is set only when this column exists; the filter below checks for
                ' the same column, so an unset value is never used.
                If dvwTemp.Table.Columns.Contains("Pricing Method") Then

                    If Not Deleted Then
                        ' For a detail that is not deleted the column is cast straight to the
                        ' enum; for a deleted one its text goes through the string overload of
                        ' GetPricingMethod.
                        ePricingMethod = CType(drwTemp.Item("Pricing Method"), Constants.PricingMethod)
                    Else
                        ePricingMethod = GetPricingMethod(drwTemp.Item("Pricing Method").ToString)
                    End If

                End If

                dtbTable.Columns.Add("Field", Type.GetType("System.String"))
                dtbTable.Columns.Add("Value", Type.GetType("System.String"))

                For Each dtcColumn In dvwTemp.Table.Columns

                    ' blnReturn marks the column for omission, and strName is the label it will
                    ' get, which the pricing rules may change.
                    blnReturn = False
                    strName = dtcColumn.ColumnName

                    If strName = "Invoice No." AndAlso Nz(drwTemp.Item(strName), String.Empty) = String.Empty Then
                        blnReturn = True
                    End If

                    ' The currency symbol columns are never listed; they only feed the currency
                    ' format used for the price fields.
                    If dtcColumn.ColumnName = "Symbol" OrElse dtcColumn.ColumnName = "TrailingSymbol" Then
                        blnReturn = True
                    End If

                    If dvwTemp.Table.Columns.Contains("Pricing Method") Then

                        ' Get rid of price fields where necessary.
                        Select Case ePricingMethod

                            Case Constants.PricingMethod.Actual

                                Select Case dtcColumn.ColumnName

                                    Case "Minimum Charge", _
                                         "Maximum Charge", _
                                         "Initial Flat Charge", _
                                         "Half Day Price", _
                                         "Full Day Price", _
                                         "Hours"

                                        blnReturn = True

                                End Select

                            Case Constants.PricingMethod.Complimentary, _
                                 Constants.PricingMethod.Normal, _
                                 Constants.PricingMethod.Fixed

                                Select Case dtcColumn.ColumnName

                                    Case "Unit Price", _
                                         "Price", _
                                         "Initial Flat Charge", _
                                         "Minimum Charge", _
                                         "Maximum Charge"

                                        blnReturn = True

                                End Select

                            Case Constants.PricingMethod.Setup, _
                                 Constants.PricingMethod.Hourly, _
                                 Constants.PricingMethod.HourlyMinimum

                                Select Case dtcColumn.ColumnName

                                    Case "Unit Price", "Price"

                                        ' Only the label changes; formatting below still selects
                                        ' on the source column name, so the value is shown as
                                        ' currency.
                                        strName = "Hourly Price"

                                    Case "Half Day Price", _
                                         "Full Day Price", _
                                         "Hours"

                                        blnReturn = True

                                End Select

                            Case Constants.PricingMethod.Resource

                                Select Case dtcColumn.ColumnName

                                    Case "Unit Price", "Price"

                                        strName = "Hourly Price"

                                    Case "Half Day Price", _
                                         "Full Day Price", _
                                         "Initial Flat Charge"

                                        blnReturn = True

                                End Select

                        End Select

                    End If

                    ' Rows are added only for kept columns, so a row's position in dtbTable counts
                    ' only the columns that were not omitted.
                    If Not blnReturn Then

                        drwProperty = dtbTable.NewRow
                        drwProperty.Item(0) = strName

                        Select Case dtcColumn.ColumnName

                            Case "Pricing Method"

                                If Not Deleted Then
                                    ' For a detail that is not deleted the stored enum value is
                                    ' turned into display text; a deleted detail's value is shown
                                    ' as it is.
                                    drwProperty.Item(1) = GetPricingMethod(CType(drwTemp.Item(dtcColumn.ColumnName), Constants.PricingMethod))
                                Else
                                    drwProperty.Item(1) = Nz(drwTemp.Item(dtcColumn.ColumnName), String.Empty)
                                End If

                            Case "Time In Use"

                                If Not Deleted Then
                                    drwProperty.Item(1) = GetResourceBlock(CType(drwTemp.Item(dtcColumn.ColumnName), Constants.ResourceBlock))
                                Else
                                    drwProperty.Item(1) = Nz(drwTemp.Item(dtcColumn.ColumnName), String.Empty)
                                End If

                            Case "Date Added", "Date Changed", _
                                "Date Deleted", "Check In Time", "Check Out Time"

                                ' A null date leaves the Value cell empty. Otherwise the value
                                ' goes through ConvertAuditDate and is then formatted as a short
                                ' date and time.
                                If Not IsNull(drwTemp.Item(dtcColumn.ColumnName)) Then
                                    drwProperty.Item(1) = Format(ConvertAuditDate(CType(drwTemp.Item(dtcColumn.ColumnName), DateTime)), TELLERAUser.FormatDateTimeShort)
                                End If

                            Case "Discount"

                                ' "p4" formats as a percentage with four decimals, so 0.125
                                ' becomes 12.5000 with a culture-specific percent sign, and then
                                ' goes through TrimPercent.
                                drwProperty.Item(1) = TrimPercent(Format(drwTemp.Item(dtcColumn.ColumnName), "p4"))

                            Case "Price", "Unit Price", "Minimum Charge", _
                                    "Maximum Charge", "Initial Flat Charge", "Half Day Price", _
                                    "Full Day Price"

                                ' The format string is built from this row's Symbol and
                                ' TrailingSymbol values, so both columns must be present for any
                                ' price field.
                                drwProperty.Item(1) = Format(drwTemp.Item(dtcColumn.ColumnName), CurrencyFormat(CType(drwTemp.Item("Symbol"), String), CType(drwTemp.Item("TrailingSymbol"), Boolean)))

                            Case "Start", "End"

                                If IsNull(drwTemp.Item(dtcColumn.ColumnName)) Then

                                    ' A null start or end is copied through unchanged and is not
                                    ' formatted.
                                    drwProperty.Item(1) = drwTemp.Item(dtcColumn.ColumnName)

                                Else

                                    ' Tyepcast as a varchar to avoid unwanted date entry.
                                    drwProperty.Item(1) = Format(drwTemp.Item(dtcColumn.ColumnName), TELLERAUser.FormatTime)

                                End If

                            Case "Hours"

                                ' "f2" gives two fixed decimals, so 1.5 becomes "1.50".
                                drwProperty.Item(1) = Format(drwTemp.Item(dtcColumn.ColumnName), "f2")

                            Case Else
                                drwProperty.Item(1) = Nz(drwTemp.Item(dtcColumn.ColumnName), String.Empty)

                        End Select

                        dtbTable.Rows.Add(drwProperty)

                    End If

                    ' The label is checked even for a column that was just omitted, so an omitted
                    ' Attended column still turns on the relabelling.
                    If strName.Contains("Attended") Then
                        blnAttended = True
                    End If

                Next

                ' Relabels by fixed position, rows 0 to 5 and row 13, with the configured attendee
                ' captions. This expects at least 14 kept rows in that exact order.
                If blnAttended Then

                    dtbTable.Rows(0).Item(0) = TELLERASettings.SODAttendeeName
                    dtbTable.Rows(1).Item(0) = TELLERASettings.SODAttendeeCompanyName
                    dtbTable.Rows(2).Item(0) = TELLERASettings.SODAttendeeEmailAddress
                    dtbTable.Rows(3).Item(0) = TELLERASettings.SODAttendeePhone
                    dtbTable.Rows(4).Item(0) = TELLERASettings.SODAttendeeNotes
                    dtbTable.Rows(5).Item(0) = TELLERASettings.SODAttendeeVisitor
                    dtbTable.Rows(13).Item(0) = TELLERASettings.SODAttendeeAttended

                End If

            End If

            ' The view is rebuilt even when the query returned no rows, so callers get an empty
            ' view and not Nothing.
            dvwProperties = New DataView
            dvwProperties.Table = dtbTable

            dacResource.Dispose()
            dacResource = Nothing
            prmParameter = Nothing
            dvwTemp.Dispose()
            dvwTemp = Nothing

            ' The shared flag is cleared here, so the selections view is dropped with it and
            ' SetSelections loads it again on its next call.
            Refresh = False
            dvwSelections = Nothing
        End If
    End Sub

    Public Sub UpdateDisplayText()
        ' The cast requires the parent to be a ServiceOrderNode and throws otherwise; category
        ' types not listed here leave the text unchanged.
        Select Case CType(Me.Parent, ServiceOrderNode).CategoryType
            Case Constants.CategoryType.Activity
                Me.Text = Format(timStartTime, TELLERAUser.FormatTime) & " - " & strActivity
            Case Constants.CategoryType.Attendee
                Me.Text = strAttendee
            Case Constants.CategoryType.AVEquipment, Constants.CategoryType.Resource, Constants.CategoryType.Supplies
                ' The quantity is joined as a Double, so 2.5 appears as "(2.5)" and 2 as "(2)".
                Me.Text = strResource & " (" & dblQuantity & ")"
            Case Constants.CategoryType.Note
                Me.Text = Format(dteDateAdded, TELLERAUser.FormatDateShortPlusDay)
            Case Constants.CategoryType.Custom
                ' The integer sequence is converted implicitly to the node's text.
                Me.Text = intSequence
        End Select
    End Sub

    Public Sub UpdateHistory()
        Me.UpdateHistory(False)
    End Sub

    ''' <summary>
    ''' The history node is built once with the IDs current at that moment. blnRefresh is passed to
    ''' it, and History becomes True only when it returns at least one entry.
    ''' </summary>
    Public Sub UpdateHistory(ByVal blnRefresh As Boolean)

        If treHistoryNode Is Nothing Then
            treHistoryNode = New HistoryNode
            treHistoryNode.ReservationID = intReservationID
            treHistoryNode.BookingID = intBookingID
            treHistoryNode.ServiceOrderID = intServiceOrderID
            treHistoryNode.ServiceOrderDetailID = intID
        End If

        treHistoryNode.Refresh = blnRefresh
        Me.blnHistory = (treHistoryNode.GetHistory.Count > 0)

    End Sub

    ''' <summary>
    ''' Calls the picture procedure in Edit mode for this detail's ID and converts the stored
    ''' Picture column into an image.
    ''' </summary>
    Public Function GetPicture() As Image

        Dim dacService As DataAccessComponent
        Dim prmParameter As SqlParameterCollection
        Dim drrReader As DataTableReader
        Dim bteFile() As Byte

        bteFile = Nothing
        dacService = New DataAccessComponent
        prmParameter = dacService.ParameterCollection

        prmParameter.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Edit
        prmParameter.Add("@ID", SqlDbType.Int).Value = intID

        drrReader = dacService.ExecuteReader("tellera_RES_ServiceOrderDetail_Edit_Picture", prmParameter)

        ' With no row, bteFile stays Nothing and no image is returned.
        If drrReader.Read Then
            ' Get image from the database.
            bteFile = CType(GetStoredFile(drrReader("Picture")), Byte())
        End If

        drrReader.Close()
        dacService.Dispose()
        prmParameter = Nothing

        If bteFile Is Nothing Then Return Nothing

        ' The MemoryStream is left open because Image.FromStream needs its stream for as long as
        ' the image is in use.
        Return Image.FromStream(New MemoryStream(bteFile))

    End Function

End Class
