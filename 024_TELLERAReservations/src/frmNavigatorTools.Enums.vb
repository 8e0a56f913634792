' Declares the enums for the navigator tools form: item kinds, time and date change modes, list
' actions, and a public Tool enum that numbers each tool. It also holds a routine that prints the
' import-format report for navigator detail list data.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration
Imports TELLERA.Kernel
Imports TELLERA.Reservations.Client.Core
Imports TELLERA.Reservations.Client.Core.DataContracts
Imports TELLERA.Reservations.Client.Core.Models.Reservations.LineItems
Imports TELLERA.ServiceOrders.Client.Core.Models.ServiceOrder
Imports TELLERA.QueryRequestDtos
Imports System.Data.SqlClient
Imports TELLERA.AppFacadeTranslator.DataTranslators
Imports TELLERA.Reservations.Client.Core.Models.Reservations
Imports TELLERA.ServiceOrders.Client.Core.Models.ServiceOrder.LineItems

Partial Public Class frmNavigatorTools
  Inherits GenericForm

  Private Enum ItemType
    Bookings
    ServiceOrders
    ServiceOrderDetails
  End Enum

  Private Enum TimeChangeType
    NoChange
    MoveSpecific
    MoveAllForward
    MoveAllBackward
    MoveStartTimeForward
    MoveStartTimeBackward
    MoveEndTimeForward
    MoveEndTimeBackward
    SetSetupTeardown
  End Enum

  Private Enum DateChangeType
    NoChange
    MoveForward
    MoveBackward
    MoveSpecific
  End Enum

  ''' <summary>
  ''' Builds the import-format report and its data source for the same format type, so the layout
  ''' and the data agree. Both are then handed to RunReport. Errors go to ErrorHandler, and the
  ''' cursor is reset whether or not the run succeeds.
  ''' </summary>
  Private Sub PrintImportFormat()
    Try
      Dim rpt As New rptImportFormat()
      rpt.FormatType = Common.Constants.ImportFormatType.NavDetailListData
      Report = rpt
      ReportDataSource = Functions.ImportFormatData(Common.Constants.ImportFormatType.NavDetailListData)
      RunReport()
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    Finally
      Cursor = Cursors.Default
    End Try
  End Sub

  Private Enum ListAction
    AddSelected
    RemoveSelected
    AddAll
    RemoveAll
  End Enum

  ''' <summary>
  ''' The values are explicit, starting at None = 0, so each tool keeps its integer even if members
  ''' are reordered or inserted.
  ''' </summary>
  Public Enum Tool
    None = 0
    CopyReservation = 1
    ChangeBookingDateTime = 2
    ChangeBookingStatus = 3
    ChangeRoom = 4
    ChangeBookingMiscellaneous = 5
    MoveBooking = 6
    CopyBookingDetails = 7
    AddBookingDetails = 8
    DeleteBookingDetails = 9
    AddItem = 10
    DeleteItem = 11
    CopyBookings = 12
    ReservationDiscount = 13
  End Enum

End Class
