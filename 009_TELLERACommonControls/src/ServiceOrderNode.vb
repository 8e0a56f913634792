' Represents one service order as a navigator tree node, holding its counts and flags as
' properties and building its child nodes on demand. BuildChildNodes loads the order's detail rows
' through SetServiceOrderDetails, which runs a stored procedure keyed on ID, sorts the rows by
' CategoryType and filters out deleted rows. It then adds one child per optional section and one
' ServiceOrderDetailNode per visible row. The Update methods refresh the stored counts by querying
' through temporary child nodes, and BuildChildNodes later uses those counts to decide which
' section nodes appear. ID, the other IDs and CategoryType must be set before the first build,
' because the query and the sort depend on them.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals

Public Class ServiceOrderNode : Inherits NavigatorNode

#Region " Windows Form Designer generated code "

	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Runs the parameterless constructor first, then registers the node with the supplied
	''' container.
	''' </summary>
	Public Sub New(ByVal Container As IContainer)
		Me.New()

		'Required for Windows.Forms Class Composition Designer support
		Container.Add(Me)
	End Sub
	Public Sub New()
		MyBase.New()

		'This call is required by the Component Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

		Me.ImageIndex = 0
		Me.SelectedImageIndex = 1

	End Sub

	'NOTE: The following procedure is required by the Component Designer
	'It can be modified using the Component Designer.  Do not modify it
	'using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		components = New System.ComponentModel.Container()
	End Sub

#End Region

#Region " Private Member Declarations "
	Private intID As Integer
	Private intBookingID As Integer
	Private intReservationID As Integer
	''' <summary>
	''' The reminder, comment, attachment and user-defined-field counts are set through their
	''' properties or the Update methods. BuildChildNodes adds a section node only when its count is
	''' nonzero.
	''' </summary>
	Private intReminders As Integer
	Private intComments As Integer
	Private intAttachments As Integer
	Private intUserDefinedFields As Integer
	Private intServiceOrderDetails As Integer
	Private intNextSequenceNumber As Integer
	Private intCategoryID As Integer
	Private intEstimatedCount As Integer
	''' <summary>
	''' Cached detail rows for this order. The view stays Nothing until SetServiceOrderDetails first
	''' loads it, and it is reloaded only when Refresh is set.
	''' </summary>
	Private dvwServiceOrderDetails As DataView
	Private intCategoryType As CategoryType
	Private strCategory As String
	Private strService As String
	''' <summary>
	''' Set by SetServiceOrderDetails when its row filter text changes. BuildChildNodes checks it
	''' before rebuilding and clears it.
	''' </summary>
	Private blnRebuildChildNodes As Boolean
	Private blnCategoryAccess As Boolean
	Private blnInvoiced As Boolean
	Private blnAllowNotesEdit As Boolean
	''' <summary>
	''' When true, and ShowServiceOrderHistory is on, BuildChildNodes adds a History node.
	''' UpdateHistory recomputes it from the number of history rows.
	''' </summary>
	Private blnHistory As Boolean
	Private timStartTime As Date
	Private timEndTime As Date
	Private intDefaultTimeInUseMethod As ResourceBlock
	''' <summary>
	''' Created on the first UpdateHistory call and reused afterwards. Its IDs are copied only at
	''' creation, so later ID changes do not reach it.
	''' </summary>
	Private treHistoryNode As HistoryNode
	Private intDefaultQuantityType As DefaultQuantityType

	Private _SelectionsExist As Boolean
	Private _UseStates As Boolean
	Private _State As String
	Private _Reviewed As String
	Private _Alerts As Boolean
	Private _Visitor As Boolean
	Private _BRAllocation As Boolean
	Private _POAllocation As Boolean
#End Region

#Region " ServiceOrderNode Properties "

	Public Property ID() As Integer
		Get
			Return intID
		End Get
		Set(ByVal Value As Integer)
			intID = Value
		End Set
	End Property

	Public Property CategoryType() As CategoryType
		Get
			Return intCategoryType
		End Get
		Set(ByVal Value As CategoryType)
			intCategoryType = Value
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

	Public Property Category() As String
		Get
			Return strCategory
		End Get
		Set(ByVal Value As String)
			strCategory = Value
		End Set
	End Property

	Public Property CategoryID() As Integer
		Get
			Return intCategoryID
		End Get
		Set(ByVal Value As Integer)
			intCategoryID = Value
		End Set
	End Property

	''' <summary>
	''' Assigning to the property name inside the getter returns that value, just like a Return
	''' statement.
	''' </summary>
	Public Property DefaultTimeInUseMethod() As ResourceBlock
		Get
			DefaultTimeInUseMethod = intDefaultTimeInUseMethod
		End Get
		Set(ByVal Value As ResourceBlock)
			intDefaultTimeInUseMethod = Value
		End Set
	End Property

	Public Property AllowNotesEdit() As Boolean
		Get
			Return blnAllowNotesEdit
		End Get
		Set(ByVal Value As Boolean)
			blnAllowNotesEdit = Value
		End Set
	End Property

	Public Property ReminderCount() As Integer
		Get
			Return intReminders
		End Get
		Set(ByVal Value As Integer)
			intReminders = Value
		End Set
	End Property

	Public Property CommentCount() As Integer
		Get
			Return intComments
		End Get
		Set(ByVal Value As Integer)
			intComments = Value
		End Set
	End Property

	Public Property AttachmentCount() As Integer
		Get
			Return intAttachments
		End Get
		Set(ByVal Value As Integer)
			intAttachments = Value
		End Set
	End Property

	Public Property UserDefinedFieldCount() As Integer
		Get
			Return intUserDefinedFields
		End Get
		Set(ByVal Value As Integer)
			intUserDefinedFields = Value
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

	Public Property ServiceOrderDetailCount() As Integer
		Get
			Return intServiceOrderDetails
		End Get
		Set(ByVal Value As Integer)
			intServiceOrderDetails = Value
		End Set
	End Property

	Public Property CategoryAccess() As Boolean
		Get
			Return blnCategoryAccess
		End Get
		Set(ByVal Value As Boolean)
			blnCategoryAccess = Value
		End Set
	End Property

	Public Property NextSequenceNumber() As Integer
		Get
			Return intNextSequenceNumber
		End Get
		Set(ByVal Value As Integer)
			intNextSequenceNumber = Value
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

	Public Property EndTime() As DateTime
		Get
			Return timEndTime
		End Get
		Set(ByVal Value As DateTime)
			timEndTime = Value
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

	Public Property Service() As String
		Get
			Return strService
		End Get
		Set(ByVal Value As String)
			strService = Value
		End Set
	End Property

	Public Property DefaultQuantityType() As DefaultQuantityType
		Get
			Return intDefaultQuantityType
		End Get
		Set(ByVal Value As DefaultQuantityType)
			intDefaultQuantityType = Value
		End Set
	End Property

	Public Property EstimatedCount() As Integer
		Get
			Return intEstimatedCount
		End Get
		Set(ByVal Value As Integer)
			intEstimatedCount = Value
		End Set
	End Property

	Public Property SelectionsExist() As Boolean
		Get
			Return _SelectionsExist
		End Get
		Set(ByVal Value As Boolean)
			_SelectionsExist = Value
		End Set
	End Property

	Public Property UseStates() As Boolean
		Get
			Return _UseStates
		End Get
		Set(ByVal Value As Boolean)
			_UseStates = Value
		End Set
	End Property


	Public Property State() As String
		Get
			Return _State
		End Get
		Set(ByVal Value As String)
			_State = Value
		End Set
	End Property

	Public Property Reviewed() As String
		Get
			Return _Reviewed
		End Get
		Set(ByVal Value As String)
			_Reviewed = Value
		End Set
	End Property

	Public Property Alerts() As Boolean
		Get
			Return _Alerts
		End Get
		Set(ByVal Value As Boolean)
			_Alerts = Value
		End Set
	End Property

	Public Property Visitor() As Boolean
		Get
			Return _Visitor
		End Get
		Set(ByVal Value As Boolean)
			_Visitor = Value
		End Set
	End Property

	Public Property BRAllocation() As Boolean
		Get
			Return _BRAllocation
		End Get
		Set(ByVal Value As Boolean)
			_BRAllocation = Value
		End Set
	End Property

	Public Property POAllocation() As Boolean
		Get
			Return _POAllocation
		End Get
		Set(ByVal Value As Boolean)
			_POAllocation = Value
		End Set
	End Property

#End Region

#Region " Public Methods "

	''' <summary>
	''' Passes False, so whenever a rebuild happens, the detail view is re-checked through
	''' SetServiceOrderDetails.
	''' </summary>
	Public Overrides Sub BuildChildNodes()
		BuildChildNodes(False)
	End Sub

	''' <summary>
	''' A caller that has already prepared the view can pass True to skip SetServiceOrderDetails, as
	''' long as the view is not Nothing.
	''' </summary>
	Public Overloads Sub BuildChildNodes(ByVal blnServiceOrderDetailsSet As Boolean)

		' Rebuilds only when the flag is set, Refresh is set, or the first child is a BlankNode.
		' Otherwise the existing children are left untouched and nothing is reloaded.
		If blnRebuildChildNodes OrElse Me.Refresh OrElse TypeOf (Me.FirstNode) Is BlankNode Then

			If dvwServiceOrderDetails Is Nothing OrElse Not blnServiceOrderDetailsSet Then
				SetServiceOrderDetails()
			End If

			blnRebuildChildNodes = False
			' All existing children are discarded, so every child below is recreated from the
			' current counts and rows.
			Nodes.Clear()

			' The Properties node is added only for Furniture and Theme orders.
			If ShowServiceOrderProperties AndAlso (intCategoryType = CategoryType.Furniture OrElse intCategoryType = CategoryType.Theme) Then
				Dim treProperty As New PropertyNode
				treProperty.ReservationID = ReservationID
				treProperty.BookingID = BookingID
				treProperty.ServiceOrderID = ID
				treProperty.Text = "Properties"
				Nodes.Add(treProperty)
			End If

			If ShowServiceOrderBillingReferenceAllocations Then
				Dim treProperty As New BillingReferenceAllocationNode

				treProperty.ReservationID = ReservationID
				treProperty.BookingID = BookingID
				treProperty.ServiceOrderID = ID
				' The label is the configured singular billing-reference title followed by "
				' Allocation".
				treProperty.Text = TELLERASettings.BillingReferenceTitleSingular + " Allocation"
				Nodes.Add(treProperty)
			End If

			If ShowServiceOrderPONumberAllocations Then
				Dim treProperty As New PONumberAllocationNode

				treProperty.ReservationID = ReservationID
				treProperty.BookingID = BookingID
				treProperty.ServiceOrderID = ID
				treProperty.Text = TELLERASettings.PONumberTitle + " Allocation"
				Nodes.Add(treProperty)
			End If

			' Each count section is shown only when its count is nonzero, and the count goes in
			' the label. For example, 3 reminders gives "Reminders (3)".
			If ShowServiceOrderReminders AndAlso intReminders <> 0 Then
				Dim treReminder As New ReminderNode
				treReminder.ReservationID = ReservationID
				treReminder.BookingID = BookingID
				treReminder.ServiceOrderID = ID
				treReminder.Text = "Reminders (" & intReminders & ")"
				Nodes.Add(treReminder)
			End If

			If ShowServiceOrderComments AndAlso intComments <> 0 Then
				Dim treComment As New CommentNode
				treComment.ReservationID = ReservationID
				treComment.BookingID = BookingID
				treComment.ServiceOrderID = ID
				treComment.Text = "Comments (" & intComments & ")"
				' With Alerts set, the comment node uses image 35 for both the normal and the
				' selected state.
				If Alerts Then
					treComment.ImageIndex = 35
					treComment.SelectedImageIndex = 35
				End If
				Nodes.Add(treComment)
			End If

			If ShowServiceOrderAttachments AndAlso intAttachments <> 0 Then
				Dim treAttachment As New AttachmentNode
				treAttachment.ReservationID = ReservationID
				treAttachment.BookingID = BookingID
				treAttachment.ServiceOrderID = ID
				treAttachment.Text = "Attachments (" & intAttachments & ")"
				Nodes.Add(treAttachment)
			End If

			If ShowServiceOrderUserDefinedFields AndAlso intUserDefinedFields <> 0 Then
				Dim treUserDefinedField As New UserDefinedFieldNode
				treUserDefinedField.ReservationID = ReservationID
				treUserDefinedField.BookingID = BookingID
				treUserDefinedField.ServiceOrderID = ID
				treUserDefinedField.Text = "User Defined Field (" & intUserDefinedFields & ")"
				Nodes.Add(treUserDefinedField)
			End If

			If ShowServiceOrderHistory AndAlso blnHistory Then
				Dim treHistory As New HistoryNode
				treHistory.ReservationID = ReservationID
				treHistory.BookingID = BookingID
				treHistory.ServiceOrderID = ID
				treHistory.Text = "History"
				Nodes.Add(treHistory)
			End If

			Dim drv As DataRowView
			Dim treServiceOrderDetail As ServiceOrderDetailNode
			' Adds one detail node per row of the view, in view order. The sort and the
			' deleted-row filter from SetServiceOrderDetails therefore decide the child order and
			' which rows appear.
			For Each drv In dvwServiceOrderDetails
				treServiceOrderDetail = New ServiceOrderDetailNode


				' A row can expand into history only when its History column is nonzero and
				' ShowServiceOrderDetailHistory is on.
				treServiceOrderDetail.ParentNode = Not drv("History") = 0 AndAlso ShowServiceOrderDetailHistory


				' Detail nodes take this node's text color unless the row is deleted.
				treServiceOrderDetail.ForeColor = Me.ForeColor
				treServiceOrderDetail.ID = CInt(drv("ID"))
				treServiceOrderDetail.ServiceOrderID = ID
				treServiceOrderDetail.BookingID = BookingID
				treServiceOrderDetail.ReservationID = ReservationID


				' Deleted rows appear only when the filter lets them through. They are drawn in
				' the disabled color with image 8.
				If Not drv("Deleted") = 0 Then
					treServiceOrderDetail.ForeColor = NavigatorDisabledTreeNodeColor
					treServiceOrderDetail.Deleted = True
					treServiceOrderDetail.ImageIndex = 8
					treServiceOrderDetail.SelectedImageIndex = 8
				End If

				' The columns read depend on the category. Categories not listed here get only the
				' common fields set below.
				Select Case intCategoryType
					Case CategoryType.Activity
						treServiceOrderDetail.StartTime = CDate(drv("Start"))
						treServiceOrderDetail.Activity = CStr(Nz(drv("Activity"), String.Empty))
					Case CategoryType.FoodAndBeverage
						' The attendee column is looked up by its configured name, which matches
						' the names given to the columns when the view was loaded.
						treServiceOrderDetail.Attendee = CStr(Nz(drv(TELLERASettings.SODAttendeeName), String.Empty))
						treServiceOrderDetail.PictureExists = CBool(drv("PictureExists"))
					Case CategoryType.Furniture, CategoryType.Theme, CategoryType.Staff
						treServiceOrderDetail.Resource = CStr(Nz(drv("Resource"), String.Empty))
						treServiceOrderDetail.Quantity = CDbl(drv("Quantity"))
					Case CategoryType.Note

						treServiceOrderDetail.NoteDateAdded = CDate(drv("Date Added"))
					Case CategoryType.Transportation

						treServiceOrderDetail.Sequence = CInt(drv("Sequence"))
				End Select

				' These four columns are read for every category, so every result set must contain
				' them.
				treServiceOrderDetail.History = CBool(drv("History"))
				treServiceOrderDetail.Invoiced = CBool(drv("Invoiced"))
				treServiceOrderDetail.SubItemsExist = CBool(drv("SubItemsExist"))
				treServiceOrderDetail.ResourceID = CInt(drv("ResourceID"))

				Nodes.Add(treServiceOrderDetail)
				treServiceOrderDetail.UpdateDisplayText()
				treServiceOrderDetail.Refresh = True
			Next

		End If

	End Sub

	''' <summary>
	''' Returns the view as left by BuildChildNodes. If no rebuild condition held and the view was
	''' never loaded, the result is Nothing.
	''' </summary>
	Public Function GetServiceOrderDetails() As DataView

		Me.BuildChildNodes()
		Return dvwServiceOrderDetails

	End Function

	''' <summary>
	''' Hits the database only when the view is missing or Refresh is set. The deleted-row filter is
	''' re-applied on every call.
	''' </summary>
	Private Sub SetServiceOrderDetails()

		If dvwServiceOrderDetails Is Nothing OrElse Refresh Then

			Dim dac As New DataAccessComponent
			Dim sprcParams As SqlParameterCollection
			With dac
				sprcParams = .ParameterCollection
				' The query uses the ID field, so ID must be set beforehand.
				sprcParams.Add("@ServiceOrderID", SqlDbType.Int).Value = intID
				dvwServiceOrderDetails = .Retrieve("tellera_RES_Navigator_ServiceOrderDetails", sprcParams)

				Select Case intCategoryType
					Case CategoryType.Activity
						' Each sort starts with Deleted. Because 0 marks a row that is not
						' deleted, those rows come before deleted ones when deleted rows are
						' shown.
						dvwServiceOrderDetails.Sort = "Deleted, Start, Activity"
					Case CategoryType.FoodAndBeverage

						' For food and beverage orders, the columns at positions 1 to 5 and 7 are
						' renamed to the configured attendee column names unless a column with
						' that name already exists. This lets BuildChildNodes and the sort address
						' them by those names.
						If Not dvwServiceOrderDetails.Table.Columns.Contains(TELLERASettings.SODAttendeeName) Then
							dvwServiceOrderDetails.Table.Columns(1).ColumnName = TELLERASettings.SODAttendeeName
						End If
						If Not dvwServiceOrderDetails.Table.Columns.Contains(TELLERASettings.SODAttendeeCompanyName) Then
							dvwServiceOrderDetails.Table.Columns(2).ColumnName = TELLERASettings.SODAttendeeCompanyName
						End If
						If Not dvwServiceOrderDetails.Table.Columns.Contains(TELLERASettings.SODAttendeePhone) Then
							dvwServiceOrderDetails.Table.Columns(3).ColumnName = TELLERASettings.SODAttendeePhone
						End If
						If Not dvwServiceOrderDetails.Table.Columns.Contains(TELLERASettings.SODAttendeeEmailAddress) Then
							dvwServiceOrderDetails.Table.Columns(4).ColumnName = TELLERASettings.SODAttendeeEmailAddress
						End If
						If Not dvwServiceOrderDetails.Table.Columns.Contains(TELLERASettings.SODAttendeeVisitor) Then
							dvwServiceOrderDetails.Table.Columns(5).ColumnName = TELLERASettings.SODAttendeeVisitor
						End If

						If Not dvwServiceOrderDetails.Table.Columns.Contains(TELLERASettings.SODAttendeeNotes) Then
							dvwServiceOrderDetails.Table.Columns(7).ColumnName = TELLERASettings.SODAttendeeNotes
						End If

						' Moves the column at position 6 to position 7, which shifts the column at
						' 7 down to 6. For example, with column X at 6 and Notes at 7, Notes ends
						' up at 6 and X at 7. This needs at least eight columns.
						dvwServiceOrderDetails.Table.Columns(6).SetOrdinal(7)

						dvwServiceOrderDetails.Sort = "Deleted, " + TELLERASettings.SODAttendeeName
					Case CategoryType.Furniture, CategoryType.Theme, CategoryType.Staff
						dvwServiceOrderDetails.Sort = "Deleted, Sequence, Resource"
					Case CategoryType.Note
						dvwServiceOrderDetails.Sort = "Deleted, Sequence, Date Added"
					Case CategoryType.Transportation
						dvwServiceOrderDetails.Sort = "Deleted, Sequence"
				End Select

				' The data component is disposed once the rows are retrieved, while the returned
				' view stays cached in the field.
				.Dispose()
			End With

			dac = Nothing
			sprcParams = Nothing
			' Clearing Refresh makes later calls reuse the cached rows until Refresh is set again.
			Refresh = False

		End If

		' Keeps the previous filter text so a change can be detected below.
		Dim strOldRowFilter As String = dvwServiceOrderDetails.RowFilter

		' The filter is applied only when deleted rows are hidden. When ShowDeleted is on, the
		' deleted-row filter is removed.
		If Not ShowDeleted Then
			dvwServiceOrderDetails.RowFilter = "Deleted = 0"
		ElseIf dvwServiceOrderDetails.RowFilter = "Deleted = 0" Then
			dvwServiceOrderDetails.RowFilter = String.Empty
		End If

		' True only when the filter text actually changed. For example, turning ShowDeleted on
		' while the filter is "Deleted = 0" clears the filter and sets the flag.
		blnRebuildChildNodes = (dvwServiceOrderDetails.RowFilter <> strOldRowFilter)

	End Sub

	''' <summary>
	''' Furniture and Theme nodes show the category, " - ", and StartTime in the user's time format.
	''' All other categories show only the category.
	''' </summary>
	Public Sub UpdateDisplayText()

		Select Case intCategoryType
			Case CategoryType.Furniture, CategoryType.Theme
				Me.Text = strCategory & " - " & Format(timStartTime, TELLERAUser.FormatTime)
			Case Else
				Me.Text = strCategory
		End Select

	End Sub

	Public Overloads Sub UpdateHistory()
		' Re-reads history without forcing the history node to refresh.
		UpdateHistory(False)
	End Sub

	Public Overloads Sub UpdateHistory(ByVal blnRefresh As Boolean)

		If treHistoryNode Is Nothing Then
			treHistoryNode = New HistoryNode
			treHistoryNode.ReservationID = intReservationID
			treHistoryNode.BookingID = intBookingID
			treHistoryNode.ServiceOrderID = intID
		End If

		treHistoryNode.Refresh = blnRefresh
		' History is marked present when the history node returns at least one row.
		' BuildChildNodes uses this flag to add the History section.
		blnHistory = treHistoryNode.GetHistory.Count > 0

	End Sub

	''' <summary>
	''' Counts comments through a temporary CommentNode with this order's IDs. Only the stored count
	''' changes; existing child labels stay the same until the children are rebuilt.
	''' </summary>
	Public Sub UpdateComments()

		Dim treComment As New CommentNode

		treComment.ReservationID = intReservationID
		treComment.BookingID = intBookingID
		treComment.ServiceOrderID = intID

		intComments = treComment.GetComments.Count

		treComment = Nothing

	End Sub

	''' <summary>
	''' Same approach as UpdateComments, using a temporary ReminderNode to get the reminder count.
	''' </summary>
	Public Sub UpdateReminders()

		Dim treReminder As New ReminderNode

		treReminder.ReservationID = intReservationID
		treReminder.BookingID = intBookingID
		treReminder.ServiceOrderID = intID


		intReminders = treReminder.GetReminders.Count

		treReminder = Nothing

	End Sub

	''' <summary>
	''' Same approach, using a temporary AttachmentNode to get the attachment count.
	''' </summary>
	Public Sub UpdateAttachments()

		Dim treAttachment As New AttachmentNode

		treAttachment.ReservationID = intReservationID
		treAttachment.BookingID = intBookingID
		treAttachment.ServiceOrderID = intID
		intAttachments = treAttachment.GetAttachments.Count

		treAttachment = Nothing

	End Sub

	''' <summary>
	''' Same approach, using a temporary UserDefinedFieldNode to get the user-defined field count.
	''' </summary>
	Public Sub UpdateUserDefinedFields()

		Dim treUserDefinedField As New UserDefinedFieldNode

		treUserDefinedField.ReservationID = intReservationID
		treUserDefinedField.BookingID = intBookingID
		treUserDefinedField.ServiceOrderID = intID
		intUserDefinedFields = treUserDefinedField.GetUserDefinedFields.Count

		treUserDefinedField = Nothing

	End Sub

	''' <summary>
	''' Sets NextSequenceNumber to 100 above the highest existing detail SeqNo for this order. No
	''' details gives 100, and a highest value of 300 gives 400.
	''' </summary>
	Public Sub UpdateSequenceNumber()

		Dim DAC As New DataAccessComponent

		Dim DTR As DataTableReader

		DTR = DAC.ExecuteReader("SELECT ISNULL(MAX(tblServiceOrderDetail.SeqNo), 0) + 100 AS Sequence FROM tblServiceOrderDetail WHERE tblServiceOrderDetail.ServiceOrderID = " & ID)
		' If no row is read, NextSequenceNumber keeps its previous value.
		If DTR.Read Then
			NextSequenceNumber = CInt(DTR("Sequence"))
		End If
		DTR.Close()
		DAC.Dispose()

	End Sub

#End Region

End Class
