' Loads the selection groupings for a resource and service order detail, checks each grouping's
' selected item count against its minimum and maximum, and writes each item's selected state back
' through one stored procedure. Selections.Load reads a two-table data set: each row of table 0
' becomes a Selection, and each Selection gets its own DataView over table 1, filtered to its
' grouping. Save validates every grouping first, shows the collected errors, and writes only when
' none fail. ServiceOrderDetailID should be set before Load and Save, since both send it as @ID.
Imports TELLERA.Common


Public Class Selection

    Private intID As Integer
    Private strDescription As String
    Private strError As String
    Private intMinPick As Integer
    Private intMaxPick As Integer
    Private dvwItems As DataView

    Public Property ID() As Integer
        Get
            Return intID
        End Get
        Set(ByVal value As Integer)
            intID = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return strDescription
        End Get
        Set(ByVal value As String)
            strDescription = value
        End Set
    End Property
    Public Property MinPick() As Integer
        Get
            Return intMinPick
        End Get
        Set(ByVal value As Integer)
            intMinPick = value
        End Set
    End Property
    Public Property MaxPick() As Integer
        Get
            Return intMaxPick
        End Get
        Set(ByVal value As Integer)
            intMaxPick = value
        End Set
    End Property
    Public Property Items() As DataView
        Get
            Return dvwItems
        End Get
        Set(ByVal value As DataView)
            dvwItems = value
            ' The filter uses the current intID, so ID must be set before Items, as Load does;
            ' with ID 3 the view shows only rows whose GroupingID is 3.
            dvwItems.RowFilter = "GroupingID = " & intID
            dvwItems.Sort = "SeqNo, Item"
        End Set
    End Property
    Public ReadOnly Property SelectionError() As String
        Get
            Return strError
        End Get
    End Property
    Public Sub Save(ByVal intServiceOrderDetailID As Integer, ByVal blnSelector As Boolean)

        Dim objData As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objData.ParameterCollection

        ' Reapplies the grouping filter in case a caller changed RowFilter on this view since it
        ' was assigned.
        dvwItems.RowFilter = "GroupingID = " & intID

        For Each drv As DataRowView In dvwItems

            objParams.Clear()

            ' A Selected value of 0 sends Remove and any other value sends Add, so every item in
            ' the grouping is written, not only the ones that changed.
            If drv.Item("Selected") = 0 Then
                objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Remove
            Else
                objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
            End If
            objParams.Add("@ID", SqlDbType.Int).Value = intServiceOrderDetailID
            objParams.Add("@ItemID", SqlDbType.Int).Value = drv.Item("ID")

            objData.Execute("tellera_RES_Selections", objParams)

        Next


    End Sub
    Public Function Validated() As Boolean

        ' A separate view over the same table counts selected rows without changing the filter or
        ' sort on the Items view.
        Dim dvw As New DataView(dvwItems.Table)
        dvw.RowFilter = "Selected <> 0 AND GroupingID = " & intID

        ' With MinPick 1 and MaxPick 2, zero selected rows fail here and three selected rows fail
        ' the next check, each setting the message read through SelectionError.
        If dvw.Count < intMinPick Then
            strError = "At least " & intMinPick & " item(s) must be selected for " & strDescription & "."
            Return False
        ElseIf dvw.Count > intMaxPick Then
            strError = "No more than " & intMaxPick & " item(s) can be selected for " & strDescription & "."
            Return False
        End If

        Return True

    End Function

End Class
Public Class Selections

    Private intResourceID As Integer
    Private intServiceOrderDetailID As Integer
    Private gSelections As New Generic.List(Of Selection)

    Public WriteOnly Property ServiceOrderDetailID() As Integer
        Set(ByVal value As Integer)
            intServiceOrderDetailID = value
        End Set
    End Property
    Public ReadOnly Property Items() As Generic.List(Of Selection)
        Get
            Return gSelections
        End Get
    End Property
    Public Sub New(ByVal intResource As Integer)
        intResourceID = intResource
    End Sub
    Public Sub Load()

        Dim objData As New DataAccessComponent
        Dim objParams As Data.SqlClient.SqlParameterCollection = objData.ParameterCollection

        ' The code that follows expects groupings in table 0 and their items, keyed by GroupingID,
        ' in table 1.
        objParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve
        objParams.Add("@ResourceID", SqlDbType.Int).Value = intResourceID
        objParams.Add("@ID", SqlDbType.Int).Value = intServiceOrderDetailID

        Dim dstData As DataSet = objData.RetrieveDataset("tellera_RES_Selections", objParams)

        Dim dvwGroupings As New DataView(dstData.Tables(0))
        dvwGroupings.Sort = "SeqNo, Description"

        Dim objSelection As Selection

        For Each drv As DataRowView In dvwGroupings

            objSelection = New Selection
            objSelection.ID = drv.Item("ID")
            objSelection.Description = drv.Item("Description")
            objSelection.MinPick = drv.Item("MinPick")
            objSelection.MaxPick = drv.Item("MaxPick")
            ' Each grouping gets its own view, so its filter does not affect the others, while the
            ' item rows stay shared in one table.
            objSelection.Items = New DataView(dstData.Tables(1))

            ' Groupings are appended without clearing the list, so calling Load a second time adds
            ' each grouping again.
            gSelections.Add(objSelection)

        Next

    End Sub
    Public Function Validated() As Boolean

        ' Messages from all failing groupings are gathered and shown together before False is
        ' returned.
        Dim errList As New Common.Globals.ErrorList

        For Each objSelection As Selection In gSelections
            If Not objSelection.Validated Then
                errList.Add(objSelection.SelectionError)
            End If
        Next

        If errList.ErrorsExist Then
            errList.Show()
            Return False
        Else
            Return True
        End If

    End Function
    Public Function Save(ByVal blnSelector As Boolean) As Boolean

        ' Nothing is written unless every grouping passes.
        If Not Validated() Then Return False

        For Each objSelection As Selection In gSelections
            objSelection.Save(intServiceOrderDetailID, blnSelector)
        Next

        Return True

    End Function

End Class
