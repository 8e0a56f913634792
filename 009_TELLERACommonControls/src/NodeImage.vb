''' <summary>
''' Image indexes of a booking node and its service order children in the navigator tree, whose
''' image list (frmNavigator's imgImages) is laid out as Constants.NavigatorImages. A Request
''' booking shows the web request image (index 34 of that list), in every state.
''' </summary>
Public Enum NodeImage
    Booking = Constants.NavigatorImages.FolderClosed
    BookingSelected = Constants.NavigatorImages.FolderOpen
    BookingHighlighted = Constants.NavigatorImages.FolderClosedWithServiceOrders
    BookingHighlightedSelected = Constants.NavigatorImages.FolderOpenWithServiceOrders
    BookingDisabled = Constants.NavigatorImages.FolderClosedOld
    BookingDisabledSelected = Constants.NavigatorImages.FolderOpenOld
    BookingHighlightedDisabled = Constants.NavigatorImages.FolderClosedOldWithServiceOrders
    BookingHighlightedDisabledSelected = Constants.NavigatorImages.FolderOpenOldWithServiceOrders
    BookingWithRequest = 34
    BookingWithRequestSelected = 34
    BookingWithRequestDisabled = 34
    BookingWithRequestDisabledSelected = 34
    Deleted = Constants.NavigatorImages.FolderClosedDeleted
    DeletedSelected = Constants.NavigatorImages.FolderOpenDeleted
    DeletedHistory = Constants.NavigatorImages.FolderClosedDeletedOld
    DeletedHistorySelected = Constants.NavigatorImages.FolderOpenDeletedOld
End Enum
