' Lets the user choose which rooms are linked to kiosks. On load, the room picker is filled with
' the kiosk room list for the current user. On OK, only the rooms whose tick changed are sent to
' the database, one stored procedure call each, as an add or a delete. Any error goes to
' ErrorHandler and leaves the form open.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls

Public Class frmKioskRooms
    Inherits GenericForm

#Region " Button Events "
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim db As DataAccessComponent = Nothing
        Try
            db = New DataAccessComponent
            Dim pc As SqlClient.SqlParameterCollection = db.ParameterCollection()
            Dim rowView As DataRowView
            Dim dv As DataView = rpRooms.Rooms
            ' Unchanged rooms are filtered out, so they send no call. For example, a room with
            ' OriginalValue 1 and Selected 1 is skipped.
            dv.RowFilter = "OriginalValue <> Selected"

            For Each rowView In dv
                ' The same parameter collection is reused for every row, so it must be emptied
                ' first or the names would be added twice.
                pc.Clear()
                pc.Add("@ParentType", SqlDbType.Int).Value = Common.Constants.RoomParentType.Kiosk
                pc.Add("@RoomID", SqlDbType.Int).Value = rowView("ID")
                ' A nonzero Selected means ticked. A room that went from 0 to 1 is added, and one
                ' that went from 1 to 0 is deleted.
                If rowView("Selected") <> 0 Then
                    pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
                Else
                    pc.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                End If
                db.Execute("tellera_CFG_Edit_Rooms", pc)
            Next
            dv.Dispose()
            dv = Nothing
            pc = Nothing
            ' The form closes only when every call succeeded. An exception skips this line and the
            ' form stays open.
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            If db IsNot Nothing Then
                db.Dispose()
                db = Nothing
            End If
        End Try
    End Sub
#End Region

#Region " Form Events "
    Private Sub frmKioskRooms_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
#End Region

#Region " Functions/Subs "
    Private Sub FillForm()
        Try
            Me.Text = "Kiosk " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural
            ' Rooms must be assigned before LoadRooms, which builds the picker from that view.
            rpRooms.Rooms = Common.List.Rooms(Common.Constants.RoomParentType.Kiosk, 0, 0, Common.Globals.Variables.TELLERAUser.ID)
            rpRooms.LoadRooms()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
