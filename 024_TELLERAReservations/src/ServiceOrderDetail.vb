' Holds one service order line (a reservation, attendee, catering, AV, setup, comment or
' miscellaneous charge) in a private structure. It moves that line to and from the database
' through one stored procedure, where the @EditType parameter picks load, add, update or delete.
' The category type decides which columns Load reads, which parameters Save sends and which fields
' Validated checks. Save runs Validated first, then writes the row and treats a zero success
' result as a concurrent edit. After an AV resource change or a delete, a follow-up query may
' start a meeting sync through PAMUpdate.
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent

''' <summary>
''' Inherits from TELLERAObject. The base constructor receives the name "Item" and the stored
''' procedure name that Load, Save and Delete reach through StoredProcedure.
''' </summary>
Public Class ServiceOrderDetail
  Inherits Common.BaseObjects.TELLERAObject

#Region " Private Data Members "
  ''' <summary>
  ''' Set from outside through ResourceMaintainInventory. When it is True and Quantity is positive,
  ''' Validated queries inventory usage and compares it with dblResourceQuantityAvailalble.
  ''' </summary>
  Private blnResourceMaintainInventory As Boolean
  Private blnSOIsNew As Boolean
  ''' <summary>
  ''' When True, Validated asks the user to confirm a resource marked incompatible with the room,
  ''' and a No answer makes validation fail.
  ''' </summary>
  Private blnExcluded As Boolean
  ''' <summary>
  ''' Inventory ceiling for the check in Validated. It defaults to 0, so with inventory tracking on
  ''' and no value supplied, any positive quantity counts as a conflict.
  ''' </summary>
  Private dblResourceQuantityAvailalble As Double
  ''' <summary>
  ''' Non-empty text is shown in an information box during validation once no field errors remain.
  ''' It never blocks the save.
  ''' </summary>
  Private strResourceAlert As String
  ''' <summary>
  ''' Holds every persisted column value. All the property accessors below read or write this one
  ''' instance.
  ''' </summary>
  Private stcCurrentServiceOrderDetail As stcServiceOrderDetail
  ''' <summary>
  ''' Shared data access handle. Load, Save and Delete each create a fresh one, dispose it and set
  ''' it back to Nothing, so it only holds a live component during those calls.
  ''' </summary>
  Private dac As Common.DataAccessComponent

#End Region

#Region " Structures "


  ''' <summary>
  ''' The field set covers all categories, but Load reads and Save sends only the subset that
  ''' matches CategoryType. For example, TimeStart and TimeEnd matter only to reservations, and
  ''' EmailAddress and Phone only to attendees.
  ''' </summary>
  Private Structure stcServiceOrderDetail
    Dim CategoryType As Common.Constants.CategoryType
    Dim CategoryID As Integer
    Dim Category As String
    Dim Sequence As Integer
    Dim ServiceOrderID As Integer
    Dim ResourceID As Integer
    Dim TempResourceDescription As String
    Dim Quantity As Double
    Dim ResourceBlockID As Common.Constants.ResourceBlock
    Dim UnitPrice As Double
    Dim PricingMethodID As Common.Constants.PricingMethod
    Dim MinimumCharge As Double
    Dim [Internal] As Boolean
    Dim TimeStart As Date
    Dim TimeEnd As Date
    Dim DiscountPercent As Double
    Dim Notes As String
    Dim SpecialInstructions As String
    Dim MaxCharge As Double
    Dim FlatAmount As Double
    Dim HalfDayPrice As Double
    Dim FullDayPrice As Double
    Dim Hours As Double
    Dim Invoiced As Boolean
    Dim ResourceOverrideDescription As Boolean
    Dim RatePlanID As Integer
    Dim EmailAddress As String
    Dim Phone As String
    Dim ExternalAttendee As Boolean
    Dim CompanyName As String
    Dim ReservationDiscount As Double
    Dim RoomID As Integer
    Dim CheckedIn As Boolean
  End Structure

#End Region

#Region " Construction "

  ''' <summary>
  ''' Gives a new line per-item pricing and a quantity of 1. All other structure fields keep their
  ''' type defaults: 0, False, Nothing or the minimum Date.
  ''' </summary>
  Public Sub New()
    MyBase.New("Item", "tellera_RES_ServiceOrderDetail_Edit")
    stcCurrentServiceOrderDetail = New stcServiceOrderDetail

    With stcCurrentServiceOrderDetail
      .PricingMethodID = Common.Constants.PricingMethod.PerItemPricing
      .Quantity = 1
    End With
  End Sub

  ''' <summary>
  ''' Chains to the parameterless constructor first so the per-item pricing and quantity 1 defaults
  ''' are in place, then fills the keys and context for a new line. intTimeInUse becomes
  ''' ResourceBlockID and intRoom becomes RoomID.
  ''' </summary>
  Public Sub New(ByVal intServiceOrderID As Integer, ByVal intSequence As Integer, ByVal intCategoryID As Integer, _
  ByVal strCategory As String, ByVal intCategoryType As Common.Constants.CategoryType, ByVal intRatePlanID As Integer, _
  ByVal intTimeInUse As Common.Constants.ResourceBlock, ByVal intRoom As Integer)
    Me.New()

    With stcCurrentServiceOrderDetail
      .ServiceOrderID = intServiceOrderID
      .Sequence = intSequence
      .ResourceBlockID = intTimeInUse
      .CategoryID = intCategoryID
      .CategoryType = intCategoryType
      .Category = strCategory
      ' Sets every price field to zero explicitly; they already hold 0 from the structure
      ' defaults.
      .UnitPrice = 0
      .MinimumCharge = 0
      .MaxCharge = 0
      .HalfDayPrice = 0
      .FullDayPrice = 0
      .FlatAmount = 0
      .Hours = 0
      .RatePlanID = intRatePlanID
      .RoomID = intRoom
    End With
  End Sub

#End Region

#Region " Load "
  ''' <summary>
  ''' Reads one row by ID. If no row comes back, neither the structure nor ID changes, but the
  ''' reader is still closed and OriginalResourceID is still reset from the current ResourceID.
  ''' </summary>
  Public Overrides Sub Load(intServiceOrderDetailID As Integer)

    dac = New Common.DataAccessComponent
    Dim dacParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
    ' The Load edit type asks the shared stored procedure to return the single row for @ID.
    dacParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Load
    dacParams.Add("@ID", SqlDbType.Int).Value = intServiceOrderDetailID

    Dim dtrServiceOrderDetail As DataTableReader = dac.ExecuteReader(StoredProcedure, dacParams)
    ' Columns receives the result schema. Validated loops over these rows to decide which fields
    ' to check, and reads ColumnSize and AllowDBNull from them.
    Columns = dac.GetSchemaTable(StoredProcedure, dacParams)

    If dtrServiceOrderDetail.Read Then
      ID = dtrServiceOrderDetail("ID")
      ' CategoryType is set first because the Select below reads it to choose which columns to
      ' load. Fields outside the chosen branch keep whatever values the object already had.
      stcCurrentServiceOrderDetail.CategoryType = Functions.GetCategoryType(dtrServiceOrderDetail("CategoryType"))

      Select Case stcCurrentServiceOrderDetail.CategoryType
        Case Common.Constants.CategoryType.Reservation
          stcCurrentServiceOrderDetail.TempResourceDescription = Functions.Nz(dtrServiceOrderDetail("TempResourceDescription"), String.Empty)
          ' TimeStart is assigned without Nz, so a null start time in the row would fail the Date
          ' conversion. TimeEnd falls back to Nothing, which Save treats as having no end time.
          stcCurrentServiceOrderDetail.TimeStart = dtrServiceOrderDetail("TimeStart")
          stcCurrentServiceOrderDetail.TimeEnd = Functions.Nz(dtrServiceOrderDetail("TimeEnd"), Nothing)
          stcCurrentServiceOrderDetail.Internal = dtrServiceOrderDetail("Internal")

        Case Common.Constants.CategoryType.Attendee
          stcCurrentServiceOrderDetail.TempResourceDescription = Functions.Nz(dtrServiceOrderDetail("TempResourceDescription"), String.Empty)
          stcCurrentServiceOrderDetail.Internal = dtrServiceOrderDetail("Internal")
          stcCurrentServiceOrderDetail.EmailAddress = Functions.Nz(dtrServiceOrderDetail("EmailAddress"), String.Empty)
          stcCurrentServiceOrderDetail.Phone = Functions.Nz(dtrServiceOrderDetail("Phone"), String.Empty)
          ' ExternalAttendee and CheckedIn are assigned directly without a fallback, so these
          ' columns must be non-null for attendee rows.
          stcCurrentServiceOrderDetail.ExternalAttendee = dtrServiceOrderDetail("ExternalAttendee")
          stcCurrentServiceOrderDetail.CompanyName = Functions.Nz(dtrServiceOrderDetail("CompanyName"), String.Empty)
          stcCurrentServiceOrderDetail.CheckedIn = dtrServiceOrderDetail("CheckedIn")

        Case Common.Constants.CategoryType.Catering, Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup

          ' Only the priced categories, Comments and Miscellaneous read SeqNo. Reservation and
          ' Attendee lines keep the Sequence the object already holds.
          stcCurrentServiceOrderDetail.Sequence = dtrServiceOrderDetail("SeqNo")
          stcCurrentServiceOrderDetail.ResourceID = dtrServiceOrderDetail("ResourceID")
          stcCurrentServiceOrderDetail.TempResourceDescription = Functions.Nz(dtrServiceOrderDetail("TempResourceDescription"), String.Empty)
          stcCurrentServiceOrderDetail.Internal = dtrServiceOrderDetail("Internal")
          stcCurrentServiceOrderDetail.Quantity = dtrServiceOrderDetail("Quantity")
          stcCurrentServiceOrderDetail.ResourceBlockID = dtrServiceOrderDetail("ResourceBlockID")
          stcCurrentServiceOrderDetail.UnitPrice = dtrServiceOrderDetail("UnitPrice")
          stcCurrentServiceOrderDetail.PricingMethodID = dtrServiceOrderDetail("PricingMethodID")
          stcCurrentServiceOrderDetail.MinimumCharge = dtrServiceOrderDetail("MinimumCharge")
          stcCurrentServiceOrderDetail.DiscountPercent = dtrServiceOrderDetail("DiscountPercent")
          stcCurrentServiceOrderDetail.ReservationDiscount = dtrServiceOrderDetail("ReservationDiscount")
          stcCurrentServiceOrderDetail.MaxCharge = dtrServiceOrderDetail("MaxCharge")
          stcCurrentServiceOrderDetail.FlatAmount = dtrServiceOrderDetail("FlatAmount")
          stcCurrentServiceOrderDetail.HalfDayPrice = dtrServiceOrderDetail("HalfDayPrice")
          stcCurrentServiceOrderDetail.FullDayPrice = dtrServiceOrderDetail("FullDayPrice")
          stcCurrentServiceOrderDetail.Hours = dtrServiceOrderDetail("Hours")
          stcCurrentServiceOrderDetail.RatePlanID = dtrServiceOrderDetail("RatePlanID")
          stcCurrentServiceOrderDetail.ResourceOverrideDescription = dtrServiceOrderDetail("OverrideDescription")
          stcCurrentServiceOrderDetail.RoomID = dtrServiceOrderDetail("RoomID")
          ' HasPackageChildren lives on the object rather than in the structure, and only the
          ' priced categories read it.
          HasPackageChildren = dtrServiceOrderDetail("HasPackageChildren")

        Case Common.Constants.CategoryType.Comments
          stcCurrentServiceOrderDetail.Sequence = dtrServiceOrderDetail("SeqNo")
          stcCurrentServiceOrderDetail.Internal = dtrServiceOrderDetail("Internal")

        Case Common.Constants.CategoryType.Miscellaneous
          ' Miscellaneous reads the price fields but not ResourceID, ResourceBlockID or Internal.
          ' Save likewise sends none of these for this category.
          stcCurrentServiceOrderDetail.Quantity = dtrServiceOrderDetail("Quantity")
          stcCurrentServiceOrderDetail.Sequence = dtrServiceOrderDetail("SeqNo")
          stcCurrentServiceOrderDetail.UnitPrice = dtrServiceOrderDetail("UnitPrice")
          stcCurrentServiceOrderDetail.PricingMethodID = dtrServiceOrderDetail("PricingMethodID")
          stcCurrentServiceOrderDetail.MinimumCharge = dtrServiceOrderDetail("MinimumCharge")
          stcCurrentServiceOrderDetail.DiscountPercent = dtrServiceOrderDetail("DiscountPercent")
          stcCurrentServiceOrderDetail.ReservationDiscount = dtrServiceOrderDetail("ReservationDiscount")
          stcCurrentServiceOrderDetail.MaxCharge = dtrServiceOrderDetail("MaxCharge")
          stcCurrentServiceOrderDetail.FlatAmount = dtrServiceOrderDetail("FlatAmount")
          stcCurrentServiceOrderDetail.HalfDayPrice = dtrServiceOrderDetail("HalfDayPrice")
          stcCurrentServiceOrderDetail.FullDayPrice = dtrServiceOrderDetail("FullDayPrice")
          stcCurrentServiceOrderDetail.Hours = dtrServiceOrderDetail("Hours")
      End Select

      ' These columns are read for every category type.
      stcCurrentServiceOrderDetail.CategoryID = dtrServiceOrderDetail("CategoryID")
      stcCurrentServiceOrderDetail.Category = dtrServiceOrderDetail("Category")
      stcCurrentServiceOrderDetail.ServiceOrderID = dtrServiceOrderDetail("ServiceOrderID")
      stcCurrentServiceOrderDetail.Notes = Functions.Nz(dtrServiceOrderDetail("Notes"), String.Empty)
      stcCurrentServiceOrderDetail.SpecialInstructions = Functions.Nz(dtrServiceOrderDetail("SpecialInstructions"), String.Empty)
      stcCurrentServiceOrderDetail.Invoiced = dtrServiceOrderDetail("Invoiced")
      DateAdded = dtrServiceOrderDetail("DateAdded")
      AddedBy = dtrServiceOrderDetail("AddedBy")
      DateChanged = dtrServiceOrderDetail("DateChanged")
      ChangedBy = dtrServiceOrderDetail("ChangedBy")
      ' Save sends ChangeCounter back, and a zero success result from the procedure is reported as
      ' another user's change.
      ChangeCounter = dtrServiceOrderDetail("ChangeCounter")
    End If
    dtrServiceOrderDetail.Close()
    dac.Dispose()
    dac = Nothing
    dacParams = Nothing
    dtrServiceOrderDetail = Nothing

    ' Snapshot of the loaded resource. Save compares it with ResourceID to tell whether an AV
    ' line's resource was swapped and a meeting sync is needed.
    OriginalResourceID = stcCurrentServiceOrderDetail.ResourceID

  End Sub

#End Region

#Region " Save "

  ''' <summary>
  ''' Returns True after a successful write, and False (the function's default value) when
  ''' validation fails. A write the procedure rejects throws an exception instead of returning
  ''' False.
  ''' </summary>
  Public Overrides Function Save() As Boolean
    Dim dtrServiceOrderDetail As DataTableReader
    Dim intEditType As Common.Constants.EditType
    Dim intSuccess As Integer
    Dim enmPricingMethodID As Common.Constants.PricingMethod

    ' The component is created before validation, so the Else branch at the end must dispose it as
    ' well.
    dac = New Common.DataAccessComponent(True)
    Dim dacParams As SqlClient.SqlParameterCollection = dac.ParameterCollection


    ' Validated may show message boxes. It fails on field errors or when the user answers No to a
    ' prompt, and in that case nothing is written.
    If Validated() Then

      ' An ID of 0 marks a line that was never saved, so Add is used. After an Add, ID is replaced
      ' by the NextCounter value the procedure returns.
      If ID = 0 Then
        intEditType = Common.Constants.EditType.Add
      Else
        intEditType = Common.Constants.EditType.Update
      End If

      dacParams.Add("@EditType", SqlDbType.Int).Value = intEditType
      dacParams.Add("@ID", SqlDbType.Int).Value = ID

      dacParams.Add("@ServiceOrderID", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.ServiceOrderID

      ' Only the parameters for the current category are added. Any parameter not added here is
      ' left out of the call entirely.
      Select Case stcCurrentServiceOrderDetail.CategoryType
        Case Common.Constants.CategoryType.Reservation
          dacParams.Add("@TempResourceDescription", SqlDbType.NVarChar).Value = stcCurrentServiceOrderDetail.TempResourceDescription
          dacParams.Add("@Internal", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.Internal
          dacParams.Add("@TimeStart", SqlDbType.DateTime).Value = stcCurrentServiceOrderDetail.TimeStart
          ' An end time is sent only when it is neither the default Date (Nothing) nor 1/1/1900.
          ' Otherwise @TimeEnd is omitted from the call.
          If stcCurrentServiceOrderDetail.TimeEnd <> Nothing AndAlso stcCurrentServiceOrderDetail.TimeEnd <> #1/1/1900# Then
            dacParams.Add("@TimeEnd", SqlDbType.DateTime).Value = stcCurrentServiceOrderDetail.TimeEnd
          End If

        Case Common.Constants.CategoryType.Attendee
          dacParams.Add("@TempResourceDescription", SqlDbType.NVarChar).Value = stcCurrentServiceOrderDetail.TempResourceDescription
          dacParams.Add("@Internal", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.Internal
          dacParams.Add("@EmailAddress", SqlDbType.NVarChar).Value = stcCurrentServiceOrderDetail.EmailAddress
          dacParams.Add("@Phone", SqlDbType.NVarChar).Value = stcCurrentServiceOrderDetail.Phone
          dacParams.Add("@ExternalAttendee", SqlDbType.Bit).Value = stcCurrentServiceOrderDetail.ExternalAttendee
          dacParams.Add("@CompanyName", SqlDbType.NVarChar).Value = stcCurrentServiceOrderDetail.CompanyName
          dacParams.Add("@CheckedIn", SqlDbType.Bit).Value = stcCurrentServiceOrderDetail.CheckedIn

        Case Common.Constants.CategoryType.Catering, Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup

          dacParams.Add("@ResourceID", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.ResourceID
          dacParams.Add("@SeqNo", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.Sequence
          dacParams.Add("@TempResourceDescription", SqlDbType.NVarChar).Value = stcCurrentServiceOrderDetail.TempResourceDescription
          dacParams.Add("@PricingMethodID", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.PricingMethodID

          ' The pricing method decides which price columns are sent. Per-item sends UnitPrice
          ' only. The per-person style methods add the minimum, maximum and flat amounts. The
          ' time-based methods send half-day, full-day and hours. Per-hour sends the unit price
          ' with minimum, maximum and hours.
          enmPricingMethodID = stcCurrentServiceOrderDetail.PricingMethodID
          ' A pricing method not listed in these cases sends no price columns at all, though
          ' @PricingMethodID has already been added.
          Select Case enmPricingMethodID
            Case Common.Constants.PricingMethod.PerItemPricing
              dacParams.Add("@UnitPrice", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.UnitPrice

            Case Common.Constants.PricingMethod.PerPersonPricing, _
            Common.Constants.PricingMethod.PerRoomGroupPricing, _
            Common.Constants.PricingMethod.PerPerson

              dacParams.Add("@UnitPrice", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.UnitPrice
              dacParams.Add("@MinimumCharge", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.MinimumCharge
              dacParams.Add("@MaxCharge", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.MaxCharge
              dacParams.Add("@FlatAmount", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.FlatAmount

            Case Common.Constants.PricingMethod.TimeBase, _
            Common.Constants.PricingMethod.TimeBaseHD, _
            Common.Constants.PricingMethod.TimeBaseHDHrly

              dacParams.Add("@HalfDayPrice", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.HalfDayPrice
              dacParams.Add("@FullDayPrice", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.FullDayPrice
              ' Hours goes out as SmallMoney, which keeps four decimal places.
              dacParams.Add("@Hours", SqlDbType.SmallMoney).Value = stcCurrentServiceOrderDetail.Hours

            Case Common.Constants.PricingMethod.PerHour

              dacParams.Add("@UnitPrice", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.UnitPrice
              dacParams.Add("@MinimumCharge", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.MinimumCharge
              dacParams.Add("@MaxCharge", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.MaxCharge
              dacParams.Add("@Hours", SqlDbType.SmallMoney).Value = stcCurrentServiceOrderDetail.Hours

          End Select

          dacParams.Add("@Quantity", SqlDbType.Float).Value = stcCurrentServiceOrderDetail.Quantity
          dacParams.Add("@ResourceBlockID", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.ResourceBlockID
          dacParams.Add("@Internal", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.Internal
          dacParams.Add("@DiscountPercent", SqlDbType.Real).Value = stcCurrentServiceOrderDetail.DiscountPercent
          ' PackageSODID comes from the plain property rather than the structure, and only the
          ' priced categories send it.
          dacParams.Add("@PackageSODID", SqlDbType.Int).Value = PackageSODID

        Case Common.Constants.CategoryType.Comments
          dacParams.Add("@SeqNo", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.Sequence
          dacParams.Add("@Internal", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.Internal

        ' Repeats the pricing-method switch used by the priced categories. Unlike them, it sends
        ' no ResourceID, ResourceBlockID, Internal or PackageSODID.
        Case Common.Constants.CategoryType.Miscellaneous
          dacParams.Add("@SeqNo", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.Sequence
          dacParams.Add("@PricingMethodID", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.PricingMethodID
          Select Case stcCurrentServiceOrderDetail.PricingMethodID
            Case Common.Constants.PricingMethod.PerItemPricing
              dacParams.Add("@UnitPrice", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.UnitPrice

            Case Common.Constants.PricingMethod.PerPersonPricing, _
            Common.Constants.PricingMethod.PerRoomGroupPricing, _
            Common.Constants.PricingMethod.PerPerson

              dacParams.Add("@UnitPrice", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.UnitPrice
              dacParams.Add("@MinimumCharge", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.MinimumCharge
              dacParams.Add("@MaxCharge", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.MaxCharge
              dacParams.Add("@FlatAmount", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.FlatAmount

            Case Common.Constants.PricingMethod.TimeBase, _
            Common.Constants.PricingMethod.TimeBaseHD, _
            Common.Constants.PricingMethod.TimeBaseHDHrly

              dacParams.Add("@HalfDayPrice", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.HalfDayPrice
              dacParams.Add("@FullDayPrice", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.FullDayPrice
              dacParams.Add("@Hours", SqlDbType.SmallMoney).Value = stcCurrentServiceOrderDetail.Hours

            Case Common.Constants.PricingMethod.PerHour

              dacParams.Add("@UnitPrice", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.UnitPrice
              dacParams.Add("@MinimumCharge", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.MinimumCharge
              dacParams.Add("@MaxCharge", SqlDbType.Money).Value = stcCurrentServiceOrderDetail.MaxCharge
              dacParams.Add("@Hours", SqlDbType.SmallMoney).Value = stcCurrentServiceOrderDetail.Hours

          End Select
          dacParams.Add("@DiscountPercent", SqlDbType.Real).Value = stcCurrentServiceOrderDetail.DiscountPercent
          dacParams.Add("@Quantity", SqlDbType.Float).Value = stcCurrentServiceOrderDetail.Quantity


      End Select
      ' These parameters go out for every category. @User and @UserID come from TELLERAUser, and
      ' @ChangeCounter carries the value read by Load.
      dacParams.Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentServiceOrderDetail.Notes
      dacParams.Add("@SpecialInstructions", SqlDbType.NVarChar).Value = stcCurrentServiceOrderDetail.SpecialInstructions
      dacParams.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
      dacParams.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
      dacParams.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
      dacParams.Add("@Source", SqlDbType.Int).Value = Common.Constants.NotificationSource.Application
      dacParams.Add("@SOIsNew", SqlDbType.Bit).Value = blnSOIsNew

      dtrServiceOrderDetail = dac.ExecuteReader(StoredProcedure, dacParams)

      ' An Add returns the new key in NextCounter, and success means that key is positive. An
      ' Update returns a Success column directly. If no row comes back in either case, intSuccess
      ' stays 0.
      If intEditType = Common.Constants.EditType.Add Then
        If dtrServiceOrderDetail.Read Then
          ID = dtrServiceOrderDetail("NextCounter")
          dtrServiceOrderDetail.Close()

          If ID > 0 Then
            intSuccess = 1
          Else
            intSuccess = 0
          End If

        End If
      Else
        If dtrServiceOrderDetail.Read Then
          intSuccess = dtrServiceOrderDetail("Success")
          dtrServiceOrderDetail.Close()
        End If
      End If

      ' A zero success result marks the object Invalid and throws with TELLERAException as the
      ' inner exception. The component is disposed first because the normal cleanup below is
      ' skipped.
      If intSuccess = 0 Then
        dac.Dispose()
        dac = Nothing
        dacParams = Nothing
        dtrServiceOrderDetail = Nothing

        Invalid = True
        Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
      End If

      ' The sync step runs only when ExchangeRoomSyncLimit is positive and PatchNumber is at least
      ' 201705231, and then only for AV lines whose resource differs from the one loaded.
      If TELLERASettings.ExchangeRoomSyncLimit > 0 AndAlso PatchNumber >= 201705231 Then

        ' CategoryType here is the property, which reads the same structure field. A line that was
        ' never loaded keeps OriginalResourceID at 0 unless it was set from outside, so any
        ' nonzero resource counts as a change.
        If stcCurrentServiceOrderDetail.ResourceID <> OriginalResourceID AndAlso CategoryType = Common.Constants.CategoryType.AV Then
          Dim UpdatedReservation As Boolean
          Dim ReservationID As Integer
          Dim DateStart As Date
          ' The parameter collection is cleared and reused for the follow-up query on the same
          ' component, keyed by the ID just saved.
          dacParams.Clear()
          dacParams.Add("@ServiceOrderDetailID", SqlDbType.Int).Value = ID
          dtrServiceOrderDetail = dac.ExecuteReader("tellera_RES_ServiceOrderDetail_CheckUpdateERS", dacParams)
          ' A returned row means a linked reservation needs syncing. Its ReservationID and
          ' GMTStart are read, and that start date becomes the only entry in the list passed to
          ' SyncERSMeeting.
          If dtrServiceOrderDetail.Read Then
            UpdatedReservation = True
            ReservationID = dtrServiceOrderDetail("ReservationID")
            DateStart = dtrServiceOrderDetail("GMTStart")
          End If
          dtrServiceOrderDetail.Close()
          If UpdatedReservation = True Then
            Dim ReservationList As New List(Of Date)
            Dim UpdateERS As New PAMUpdate
            ReservationList.Add(DateStart)
            UpdateERS.SyncERSMeeting(ReservationID, ReservationList)
          End If
        End If
      End If

      ' Cleanup on the success path. Each early exit above disposes the component itself before
      ' leaving.
      dac.Dispose()
      dac = Nothing
      dacParams = Nothing
      dtrServiceOrderDetail = Nothing

      ' Assigning the function name sets the return value. This point is reached only after a
      ' nonzero success result.
      Save = True
    Else
      dac.Dispose()
      dac = Nothing
    End If

  End Function

#End Region

#Region " Delete "

  ''' <summary>
  ''' Deletes the current ID without asking, by passing True for blnForceDelete.
  ''' </summary>
  Public Overloads Function Delete() As Boolean
    Return Delete(ID, True)
  End Function
  ''' <summary>
  ''' Deletes by an explicit ID and asks VerifyDelete(Name) first, because blnForceDelete is False.
  ''' </summary>
  Public Overrides Function Delete(intServiceOrderDetailID As Integer) As Boolean
    Return Delete(intServiceOrderDetailID, False)
  End Function
  ''' <summary>
  ''' Returns True once the delete has run. Returns False when VerifyDelete declines, and no
  ''' database call is made then. Throws when Execute reports 0.
  ''' </summary>
  Public Overloads Function Delete(ByVal intServiceOrderDetailID As Integer, blnForceDelete As Boolean) As Boolean
    Dim dtrServiceOrderDetail As DataTableReader

    dac = New Common.DataAccessComponent(True)
    Dim dacParams As SqlClient.SqlParameterCollection = dac.ParameterCollection

    If blnForceDelete OrElse VerifyDelete(Name) Then
      dacParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
      dacParams.Add("@ID", SqlDbType.Int).Value = intServiceOrderDetailID
      dacParams.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
      dacParams.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
      dacParams.Add("@Source", SqlDbType.Int).Value = Common.Constants.NotificationSource.Application
      ' DeletePackageChildren is a plain property the caller sets beforehand, and it is passed
      ' through as a bit.
      dacParams.Add("@DeletePackageChildren", SqlDbType.Bit).Value = DeletePackageChildren
      If dac.Execute(StoredProcedure, dacParams) = 0 Then
        dac.Dispose()
        dac = Nothing
        Throw New Exception("Delete operation failed.", TELLERAException)
      Else

        ' Unlike Save, the sync check after a delete runs for every category type, not only AV
        ' lines, behind the same settings gate.
        If TELLERASettings.ExchangeRoomSyncLimit > 0 AndAlso PatchNumber >= 201705231 Then
          Dim UpdatedReservation As Boolean
          Dim ReservationID As Integer
          Dim DateStart As Date
          dacParams.Clear()
          ' Same lookup as in Save, keyed by the ID that was passed in rather than the object's
          ' own ID.
          dacParams.Add("@ServiceOrderDetailID", SqlDbType.Int).Value = intServiceOrderDetailID
          Dim dtrServiceOrderDetails As DataTableReader = dac.ExecuteReader("tellera_RES_ServiceOrderDetail_CheckUpdateERS", dacParams)
          If dtrServiceOrderDetails.Read Then
            UpdatedReservation = True
            ReservationID = dtrServiceOrderDetails("ReservationID")
            DateStart = dtrServiceOrderDetails("GMTStart")
          End If
          dtrServiceOrderDetails.Close()
          dtrServiceOrderDetails = Nothing
          If UpdatedReservation = True Then
            Dim ReservationList As New List(Of Date)
            Dim UpdateERS As New PAMUpdate
            ReservationList.Add(DateStart)
            UpdateERS.SyncERSMeeting(ReservationID, ReservationList)
          End If
        End If
      End If
      Delete = True
    End If
    ' This disposal covers both the success path and the declined-verify path. The failure path
    ' disposes before it throws.
    dac.Dispose()
    dac = Nothing

  End Function



#End Region

#Region " Validate "

  ''' <summary>
  ''' Returns True only when no field errors exist and the user accepts every prompt. When errors
  ''' exist, ErrorList.Show is called and the function falls through to return its default of False.
  ''' </summary>
  Public Overrides Function Validated() As Boolean
    Dim blnAllowed As Boolean

    ' The base call's return value is not used. Only ErrorList.ErrorsExist after the loop decides
    ' the outcome.
    MyBase.Validated()

    ' The category is loaded only for attendee lines, because only the attendee email, phone and
    ' company checks read its RequiredFields view.
    Dim Cat As New Configuration.Category

    If stcCurrentServiceOrderDetail.CategoryType = Common.Constants.CategoryType.Attendee Then
      Cat.Load(stcCurrentServiceOrderDetail.CategoryID)
    End If
    
    ' Checks are driven by the schema rows in Columns, so a field is validated only if its column
    ' appears in that schema. ColumnSize and AllowDBNull come from the same row.
    For Each row As DataRow In Columns.Rows
      Select Case row("ColumnName").ToString
        Case "SeqNo"
          ' Sequence is limited to the range 0 through 999999 for every category.
          Functions.ValidateFieldNumber(stcCurrentServiceOrderDetail.Sequence, "Sequence",
            0, 999999, ErrorList)

        Case "ResourceID"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering
              Functions.ValidateFieldComboBox(stcCurrentServiceOrderDetail.ResourceID, "Resource", ErrorList)
          End Select

        Case "TempResourceDescription"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering
              ' When the resource description is overridden, a description becomes mandatory.
              ' Otherwise it is required only if the column disallows nulls.
              If stcCurrentServiceOrderDetail.ResourceOverrideDescription Then
                Functions.ValidateFieldString(stcCurrentServiceOrderDetail.TempResourceDescription, "Description", True, row("ColumnSize"), ErrorList)
              Else
                Functions.ValidateFieldString(stcCurrentServiceOrderDetail.TempResourceDescription, "Description", Not row("AllowDBNull"), row("ColumnSize"), ErrorList)
              End If
            Case Common.Constants.CategoryType.Reservation
              ' For reservations and attendees the same column is labelled Activity or Name, and
              ' it is always mandatory.
              Functions.ValidateFieldString(stcCurrentServiceOrderDetail.TempResourceDescription, "Activity", True, row("ColumnSize"), ErrorList)
            Case Common.Constants.CategoryType.Attendee
              Functions.ValidateFieldString(stcCurrentServiceOrderDetail.TempResourceDescription, "Name", True, row("ColumnSize"), ErrorList)
          End Select

        Case "Quantity"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering
              ' Quantity may go as low as -999999, unlike the price fields, which start at 0.
              Functions.ValidateFieldNumber(stcCurrentServiceOrderDetail.Quantity, "Quantity", -999999, 999999, ErrorList)
          End Select

        Case "ResourceBlockID"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering
              Functions.ValidateFieldComboBox(stcCurrentServiceOrderDetail.ResourceBlockID, "Time In Use", ErrorList)
          End Select

        Case "UnitPrice"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            ' Miscellaneous lines share the price checks with the priced categories but skip the
            ' ResourceID, Quantity and ResourceBlockID checks.
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering, Common.Constants.CategoryType.Miscellaneous
              Functions.ValidateFieldNumber(stcCurrentServiceOrderDetail.UnitPrice, "Unit Price", 0, 999999, ErrorList)
          End Select

        Case "PricingMethodID"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering, Common.Constants.CategoryType.Miscellaneous
              Functions.ValidateFieldComboBox(stcCurrentServiceOrderDetail.PricingMethodID, "Pricing Method", ErrorList)
          End Select

        Case "MinimumCharge"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering, Common.Constants.CategoryType.Miscellaneous
              Functions.ValidateFieldNumber(stcCurrentServiceOrderDetail.MinimumCharge, "Minimum Charge", 0, 999999, ErrorList)
          End Select

        Case "TimeStart"
          ' Only reservations require a start time. TimeEnd has no check here.
          If stcCurrentServiceOrderDetail.CategoryType = Common.Constants.CategoryType.Reservation Then
            Functions.ValidateFieldTime(stcCurrentServiceOrderDetail.TimeStart, "Start Time", True, ErrorList)
          End If

        Case "Notes"
          Functions.ValidateFieldString(stcCurrentServiceOrderDetail.Notes, "Notes", Not row("AllowDBNull"), row("ColumnSize"), ErrorList)

        Case "SpecialInstructions"
          Functions.ValidateFieldString(stcCurrentServiceOrderDetail.SpecialInstructions, "Special Instructions", Not row("AllowDBNull"), row("ColumnSize"), ErrorList)

        Case "MaxCharge"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering, Common.Constants.CategoryType.Miscellaneous
              Functions.ValidateFieldNumber(stcCurrentServiceOrderDetail.MaxCharge, "Maximum Charge", 0, 999999, ErrorList)
          End Select

        Case "FlatAmount"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering, Common.Constants.CategoryType.Miscellaneous
              Functions.ValidateFieldNumber(stcCurrentServiceOrderDetail.FlatAmount, "Flat Amount", 0, 999999, ErrorList)
          End Select

        Case "HalfDayPrice"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering, Common.Constants.CategoryType.Miscellaneous
              Functions.ValidateFieldNumber(stcCurrentServiceOrderDetail.HalfDayPrice, "Half Day Price", 0, 999999, ErrorList)
          End Select

        Case "FullDayPrice"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering, Common.Constants.CategoryType.Miscellaneous
              Functions.ValidateFieldNumber(stcCurrentServiceOrderDetail.FullDayPrice, "Full Day Price", 0, 999999, ErrorList)
          End Select

        Case "Hours"
          Select Case stcCurrentServiceOrderDetail.CategoryType
            Case Common.Constants.CategoryType.AV, Common.Constants.CategoryType.Setup, Common.Constants.CategoryType.Catering, Common.Constants.CategoryType.Miscellaneous
              Functions.ValidateFieldNumber(stcCurrentServiceOrderDetail.Hours, "Hours", 0, 999999, ErrorList)
          End Select

        Case "EmailAddress"
          If stcCurrentServiceOrderDetail.CategoryType = Common.Constants.CategoryType.Attendee Then
            ' The filter keeps only a selected EmailAddress entry in the category's RequiredFields
            ' view, so the field is mandatory exactly when that entry exists. The filter stays set
            ' until the Phone or CompanyName case replaces it.
            Cat.RequiredFields.RowFilter = "ID = 'EmailAddress' AND Selected <> 0"
            blnAllowed = Cat.RequiredFields.Count > 0
            Functions.ValidateFieldString(stcCurrentServiceOrderDetail.EmailAddress, "Email Address", blnAllowed, row("ColumnSize"), ErrorList)
          End If


        Case "Phone"
          If stcCurrentServiceOrderDetail.CategoryType = Common.Constants.CategoryType.Attendee Then
            ' Same rule as for EmailAddress: Phone is required only when the category marks it as
            ' selected.
            Cat.RequiredFields.RowFilter = "ID = 'Phone' AND Selected <> 0"
            blnAllowed = Cat.RequiredFields.Count > 0
            Functions.ValidateFieldString(stcCurrentServiceOrderDetail.Phone, "Phone", blnAllowed, row("ColumnSize"), ErrorList)
          End If

        Case "CompanyName"
          If stcCurrentServiceOrderDetail.CategoryType = Common.Constants.CategoryType.Attendee Then
            Cat.RequiredFields.RowFilter = "ID = 'CompanyName' AND Selected <> 0"
            blnAllowed = Cat.RequiredFields.Count > 0
            Functions.ValidateFieldString(stcCurrentServiceOrderDetail.CompanyName, "Company Name", blnAllowed, row("ColumnSize"), ErrorList)
          End If


      End Select
      ' Called once for each schema row after its check, whichever case matched or none.
      SetSelectedField(row("ColumnName"))
    Next

    ' The prompts below are reached only when no field errors exist. They run in order: exclusion,
    ' resource alert, minimum quantity or serves, then inventory. The first No answer stops
    ' validation.
    If ErrorList.ErrorsExist Then
      ErrorList.Show()

    ElseIf blnExcluded AndAlso MessageBox.Show("This Resource is not compatible with the " & TELLERASettings.RoomTitleSingular & ". " & _
         "Is it OK to proceed?", "Resource Exclusion", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then

      Return False

    Else
      If strResourceAlert <> String.Empty Then
        MessageBox.Show(strResourceAlert, "Resource Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End If

      ' Example: MinimumQuantity 5 with Quantity 3 shows the prompt, and a No marks Quantity as
      ' the selected field and fails. A MinimumQuantity of 0 skips this check.
      If MinimumQuantity <> 0 AndAlso MinimumQuantity > stcCurrentServiceOrderDetail.Quantity AndAlso _
         MessageBox.Show("Minimum Quantity of " & MinimumQuantity & " is required. Are you sure you wish to continue?", "Minimum Quantity", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
        SelectedFieldName = "Quantity"

        Return False
      ElseIf Serves <> 0 AndAlso Quantity <> 1 AndAlso _
         MessageBox.Show("Quantity specified for " & ResourceDescription & " (Serves " & Serves & ") will serve " & stcCurrentServiceOrderDetail.Quantity * Serves & " people. Are you sure you wish to continue?", "Serves", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
        ' Reached after a No to the serves prompt, which is asked whenever the minimum check did
        ' not end in a No. Example: Serves 10 with Quantity 3 reports 30 people. Quantity 1 or
        ' Serves 0 skips the prompt.
        SelectedFieldName = "Quantity"

        Return False
      Else
        Dim blnInventoryConflict As Boolean
        Dim dblQuantityUsed As Double

        ' Inventory is checked only for resources flagged to maintain inventory and only for
        ' positive quantities. A separate component is used, so the shared dac field is left
        ' untouched.
        If blnResourceMaintainInventory AndAlso stcCurrentServiceOrderDetail.Quantity > 0 Then
          Dim InvDac As New Common.DataAccessComponent()
          Dim invDacParams As SqlClient.SqlParameterCollection = InvDac.ParameterCollection

          invDacParams.Add("@ResourceID", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.ResourceID
          invDacParams.Add("@TimeInUse", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.ResourceBlockID
          invDacParams.Add("@ServiceOrderDetailID", SqlDbType.Int).Value = ID
          invDacParams.Add("@ServiceOrderID", SqlDbType.Int).Value = stcCurrentServiceOrderDetail.ServiceOrderID

          Dim dtrResourceQty As DataTableReader = InvDac.ExecuteReader("tellera_RES_ResourceInventory_Used", invDacParams)
          If dtrResourceQty.Read Then
            ' Example: 8 already used plus a Quantity of 3 gives 11. With 10 available this is a
            ' conflict, and the prompt reports 11 as the amount committed. A null QuantityUsed
            ' counts as 0.
            If (Functions.Nz(dtrResourceQty.Item("QuantityUsed"), 0) + stcCurrentServiceOrderDetail.Quantity) > dblResourceQuantityAvailalble Then
              blnInventoryConflict = True
              dblQuantityUsed = Functions.Nz(dtrResourceQty.Item("QuantityUsed"), 0) + stcCurrentServiceOrderDetail.Quantity
            End If
          End If

          dtrResourceQty.Close()

          ' A No answer fails validation with Quantity selected. A Yes falls through to return
          ' True despite the conflict.
          If blnInventoryConflict AndAlso MessageBox.Show("Inventory for this Resource is " & dblResourceQuantityAvailalble & ". This will commit " & dblQuantityUsed & "." & vbCrLf & vbCrLf & "Is it OK to proceed?", "Inventory Conflict", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
            SelectedFieldName = "Quantity"
            InvDac.Dispose()
            Return False
          End If
          InvDac.Dispose()
          InvDac = Nothing: invDacParams = Nothing
        End If

        ' Reached when no prompt was answered No and there were no field errors.
        Return True
      End If
    End If

  End Function


#End Region

#Region " Property Interface "
  ''' <summary>
  ''' The Load and Save branches, and most of the checks in Validated, select on this value, so
  ''' changing it changes which fields are persisted.
  ''' </summary>
  Public Property CategoryType() As Common.Constants.CategoryType
    Get
      CategoryType = stcCurrentServiceOrderDetail.CategoryType
    End Get
    Set(ByVal Value As Common.Constants.CategoryType)
      stcCurrentServiceOrderDetail.CategoryType = Value
    End Set
  End Property

  Public Property Category() As String
    Get
      Category = stcCurrentServiceOrderDetail.Category
    End Get
    Set(ByVal Value As String)
      stcCurrentServiceOrderDetail.Category = Value
    End Set
  End Property

  Public Property CategoryID() As Integer
    Get
      CategoryID = stcCurrentServiceOrderDetail.CategoryID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentServiceOrderDetail.CategoryID = Value
    End Set
  End Property

  Public Property Sequence() As Integer
    Get
      Sequence = stcCurrentServiceOrderDetail.Sequence
    End Get
    Set(ByVal Value As Integer)
      stcCurrentServiceOrderDetail.Sequence = Value
    End Set
  End Property

  Public Property ServiceOrderID() As Integer
    Get
      ServiceOrderID = stcCurrentServiceOrderDetail.ServiceOrderID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentServiceOrderDetail.ServiceOrderID = Value
    End Set
  End Property

  Public Property ResourceID() As Integer
    Get
      ResourceID = stcCurrentServiceOrderDetail.ResourceID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentServiceOrderDetail.ResourceID = Value
    End Set
  End Property

  Public Property TempResourceDescription() As String
    Get
      TempResourceDescription = stcCurrentServiceOrderDetail.TempResourceDescription
    End Get
    Set(ByVal Value As String)
      stcCurrentServiceOrderDetail.TempResourceDescription = Value
    End Set
  End Property

  ''' <summary>
  ''' The serves check in Validated reads this property while the other checks read the structure
  ''' field; both return the same value.
  ''' </summary>
  Public Property Quantity() As Double
    Get
      Quantity = stcCurrentServiceOrderDetail.Quantity
    End Get
    Set(ByVal Value As Double)
      stcCurrentServiceOrderDetail.Quantity = Value
    End Set
  End Property

  Public Property ResourceBlockID() As Common.Constants.ResourceBlock
    Get
      ResourceBlockID = stcCurrentServiceOrderDetail.ResourceBlockID
    End Get
    Set(ByVal Value As Common.Constants.ResourceBlock)
      stcCurrentServiceOrderDetail.ResourceBlockID = Value
    End Set
  End Property

  Public Property UnitPrice() As Double
    Get
      UnitPrice = stcCurrentServiceOrderDetail.UnitPrice
    End Get
    Set(ByVal Value As Double)
      stcCurrentServiceOrderDetail.UnitPrice = Value
    End Set
  End Property

  Public Property PricingMethodID() As Common.Constants.PricingMethod
    Get
      PricingMethodID = stcCurrentServiceOrderDetail.PricingMethodID
    End Get
    Set(ByVal Value As Common.Constants.PricingMethod)
      stcCurrentServiceOrderDetail.PricingMethodID = Value
    End Set
  End Property

  Public Property MinimumCharge() As Double
    Get
      MinimumCharge = stcCurrentServiceOrderDetail.MinimumCharge
    End Get
    Set(ByVal Value As Double)
      stcCurrentServiceOrderDetail.MinimumCharge = Value
    End Set
  End Property

  Public Property [Internal]() As Boolean
    Get
      Internal = stcCurrentServiceOrderDetail.Internal
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentServiceOrderDetail.Internal = Value
    End Set
  End Property

  Public Property TimeStart() As Date
    Get
      TimeStart = stcCurrentServiceOrderDetail.TimeStart
    End Get
    Set(ByVal Value As Date)
      stcCurrentServiceOrderDetail.TimeStart = Value
    End Set
  End Property

  ''' <summary>
  ''' A value of Nothing or 1/1/1900 here means Save sends no end time.
  ''' </summary>
  Public Property TimeEnd() As Date
    Get
      TimeEnd = stcCurrentServiceOrderDetail.TimeEnd
    End Get
    Set(ByVal Value As Date)
      stcCurrentServiceOrderDetail.TimeEnd = Value
    End Set
  End Property

  Public Property DiscountPercent() As Double
    Get
      DiscountPercent = stcCurrentServiceOrderDetail.DiscountPercent
    End Get
    Set(ByVal Value As Double)
      stcCurrentServiceOrderDetail.DiscountPercent = Value
    End Set
  End Property

  ''' <summary>
  ''' Read-only. Load fills it for priced and miscellaneous lines, and Save never sends it.
  ''' </summary>
  Public ReadOnly Property ReservationDiscount() As Double
    Get
      Return stcCurrentServiceOrderDetail.ReservationDiscount
    End Get
  End Property

  Public Property Notes() As String
    Get
      Notes = stcCurrentServiceOrderDetail.Notes
    End Get
    Set(ByVal Value As String)
      stcCurrentServiceOrderDetail.Notes = Value
    End Set
  End Property

  Public Property SpecialInstructions() As String
    Get
      SpecialInstructions = stcCurrentServiceOrderDetail.SpecialInstructions
    End Get
    Set(ByVal Value As String)
      stcCurrentServiceOrderDetail.SpecialInstructions = Value
    End Set
  End Property

  Public Property MaximumCharge() As Double
    Get
      MaximumCharge = stcCurrentServiceOrderDetail.MaxCharge
    End Get
    Set(ByVal Value As Double)
      stcCurrentServiceOrderDetail.MaxCharge = Value
    End Set
  End Property

  Public Property FlatAmount() As Double
    Get
      FlatAmount = stcCurrentServiceOrderDetail.FlatAmount
    End Get
    Set(ByVal Value As Double)
      stcCurrentServiceOrderDetail.FlatAmount = Value
    End Set
  End Property

  Public Property HalfDayPrice() As Double
    Get
      HalfDayPrice = stcCurrentServiceOrderDetail.HalfDayPrice
    End Get
    Set(ByVal Value As Double)
      stcCurrentServiceOrderDetail.HalfDayPrice = Value
    End Set
  End Property

  Public Property FullDayPrice() As Double
    Get
      FullDayPrice = stcCurrentServiceOrderDetail.FullDayPrice
    End Get
    Set(ByVal Value As Double)
      stcCurrentServiceOrderDetail.FullDayPrice = Value
    End Set
  End Property

  Public Property Hours() As Double
    Get
      Hours = stcCurrentServiceOrderDetail.Hours
    End Get
    Set(ByVal Value As Double)
      stcCurrentServiceOrderDetail.Hours = Value
    End Set
  End Property

  ''' <summary>
  ''' Load reads this for every category, but Save never sends it.
  ''' </summary>
  Public Property Invoiced() As Boolean
    Get
      Invoiced = stcCurrentServiceOrderDetail.Invoiced
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentServiceOrderDetail.Invoiced = Value
    End Set
  End Property

  ''' <summary>
  ''' Makes Description mandatory in Validated for priced categories. Load reads it from
  ''' OverrideDescription, but Save does not send it.
  ''' </summary>
  Public Property ResourceOverrideDescription() As Boolean
    Get
      ResourceOverrideDescription = stcCurrentServiceOrderDetail.ResourceOverrideDescription
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentServiceOrderDetail.ResourceOverrideDescription = Value
    End Set
  End Property

  ''' <summary>
  ''' Read-only. It is set by the full constructor, or by Load for priced categories, and Save does
  ''' not send it.
  ''' </summary>
  Public ReadOnly Property RatePlanID() As Integer
    Get
      Return stcCurrentServiceOrderDetail.RatePlanID
    End Get
  End Property

  ''' <summary>
  ''' The write-only properties from here on feed Validated and Save. None of them is stored in the
  ''' structure.
  ''' </summary>
  Public WriteOnly Property ResourceMaintainInventory() As Boolean
    Set(ByVal blnMaintainInventory As Boolean)
      blnResourceMaintainInventory = blnMaintainInventory
    End Set
  End Property

  Public WriteOnly Property Excluded() As Boolean
    Set(ByVal blnValue As Boolean)
      blnExcluded = blnValue
    End Set
  End Property

  Public WriteOnly Property ResourceAlert() As String
    Set(ByVal strAlert As String)
      strResourceAlert = strAlert
    End Set
  End Property

  ''' <summary>
  ''' Ceiling that the inventory check in Validated compares against used plus requested quantity.
  ''' </summary>
  Public WriteOnly Property ResourceQuantityAvailable() As Double
    Set(ByVal dblQuantity As Double)
      dblResourceQuantityAvailalble = dblQuantity
    End Set
  End Property

  ''' <summary>
  ''' Used only for attendee lines. Whether it is required depends on the category's RequiredFields
  ''' view.
  ''' </summary>
  Public Property EmailAddress() As String
    Get
      Return stcCurrentServiceOrderDetail.EmailAddress
    End Get
    Set(ByVal Value As String)
      stcCurrentServiceOrderDetail.EmailAddress = Value
    End Set
  End Property

  Public Property Phone() As String
    Get
      Return stcCurrentServiceOrderDetail.Phone
    End Get
    Set(ByVal Value As String)
      stcCurrentServiceOrderDetail.Phone = Value
    End Set
  End Property

  Public Property ExternalAttendee() As Boolean
    Get
      Return stcCurrentServiceOrderDetail.ExternalAttendee
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentServiceOrderDetail.ExternalAttendee = Value
    End Set
  End Property

  Public Property CompanyName() As String
    Get
      Return stcCurrentServiceOrderDetail.CompanyName
    End Get
    Set(ByVal Value As String)
      stcCurrentServiceOrderDetail.CompanyName = Value
    End Set
  End Property

  Public WriteOnly Property ServiceOrderIsNew() As Boolean
    Set(ByVal blnIsNew As Boolean)
      blnSOIsNew = blnIsNew
    End Set
  End Property

  ''' <summary>
  ''' Read-only. It is set by the full constructor, or by Load for priced categories, and Save does
  ''' not send it.
  ''' </summary>
  Public ReadOnly Property RoomID() As Integer
    Get
      Return stcCurrentServiceOrderDetail.RoomID
    End Get
  End Property

  ''' <summary>
  ''' Read and sent only for attendee lines.
  ''' </summary>
  Public Property CheckedIn() As Boolean
    Get
      CheckedIn = stcCurrentServiceOrderDetail.CheckedIn
    End Get
    Set(value As Boolean)
      stcCurrentServiceOrderDetail.CheckedIn = value
    End Set
  End Property

#End Region

#Region "Properties not part of ServiceOrderDetail in SQL "
  ''' <summary>
  ''' Plain auto-properties kept outside the structure. MinimumQuantity and Serves drive the prompts
  ''' in Validated, PackageSODID and DeletePackageChildren go out as parameters, and
  ''' HasPackageChildren is filled by Load.
  ''' </summary>
  Public Property MinimumQuantity() As Single
  Public Property Serves() As Single
  Public Property ResourceDescription() As String
  Public Property PackageSODID() As Integer
  Public Property HasPackageChildren() As Boolean
  Public Property DeletePackageChildren() As Boolean
  ''' <summary>
  ''' Load sets this from ResourceID. Save compares the two to decide whether an AV line needs a
  ''' meeting sync.
  ''' </summary>
  Public Property OriginalResourceID() As Integer
#End Region


End Class
