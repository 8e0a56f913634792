' Declares private enums and structures for the navigator form, and sets the caption of its PO
' number allocation tab from the configured title.
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Configuration
Imports TELLERA.Outlook
Imports TELLERA.Common.Data
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports System.Web.Services.Protocols

Partial Public Class frmNavigator
    Inherits GenericForm

#Region " Private Properties "

#Region " Navigator "

    Private Enum CopyType As Integer
        ServiceOrder
        ServiceOrderDetail
        Bookings
    End Enum
    Private Enum NodeType As Integer
        Reservation
        Booking
        ServiceOrder
        ServiceOrderDetail
    End Enum
    Private Structure CopiedItem
        Dim ID As Integer
        Dim CategoryID As Integer
    End Structure
    Private Structure ReprintInvoice
        Public DepartmentID As Integer
        Public Void As Boolean
    End Structure

#End Region

#End Region

#Region "  Methods  "

    ''' <summary>
    ''' The caption is the configured PO title plus " Allocation", with an asterisk appended when
    ''' blnPOAllocation is True; for a title of "PO" and True this gives "PO Allocation*". Any
    ''' exception is passed to ErrorHandler, leaving the caption unchanged.
    ''' </summary>
    Private Sub SetPONumberAllocationTab(ByVal blnPOAllocation As Boolean)
        Try
            tabPONumberAllocation.Text = TELLERA.Common.Globals.Variables.TELLERASettings.PONumberTitle & " Allocation" & IIf(blnPOAllocation, "*", String.Empty)
        Catch ex As System.Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
