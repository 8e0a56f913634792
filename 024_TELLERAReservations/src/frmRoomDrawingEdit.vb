' Edits a RoomDrawing's description and file location. FillForm copies both values into the text
' boxes, the browse button can replace the path with a picked file, and GetFieldValues writes both
' boxes back onto the same object after the base class steps run.
Option Explicit On
Option Strict On

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class frmRoomDrawingEdit
    Inherits EditForm
    Public Sub New(ByVal objDrawing As RoomDrawing)
        MyBase.New(objDrawing)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            If opnDrawing.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' InStrRev gives the 1-based position of the last backslash, so loc points just
                ' past it: for "C:\Plans\Floor2.pdf" the backslash is at 9, loc is 10, and Mid
                ' takes 19 - 9 = 10 characters, "Floor2.pdf". With no backslash, loc is 1 and the
                ' whole name is kept.
                Dim loc As Integer = InStrRev(opnDrawing.FileName, "\") + 1
                Dim file As String = Mid(opnDrawing.FileName, loc, opnDrawing.FileName.Length - (loc - 1))

                ' The box holds the full path, not just the file name.
                Me.txtDrawing.Text = opnDrawing.FileName
                If Me.txtDescription.Text = String.Empty Then
                    ' Only an empty description is filled, so text the user typed is kept. The
                    ' extension is dropped, turning "Floor2.pdf" into "Floor2".
                    Me.txtDescription.Text = IO.Path.GetFileNameWithoutExtension(file)
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub FillForm()
        Try
            MyBase.FillForm()
            ' The dialog opens in the user's Documents folder.
            Me.opnDrawing.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)

            Me.txtDescription.Text = DirectCast(TELLERAObject, RoomDrawing).Description
            Me.txtDrawing.Text = DirectCast(TELLERAObject, RoomDrawing).FileLocation
            Me.AddSpellCheckControls(Me.txtDescription)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        DirectCast(TELLERAObject, RoomDrawing).Description = Me.txtDescription.Text
        ' The text is stored as it stands, so a typed path is saved unchecked.
        DirectCast(TELLERAObject, RoomDrawing).FileLocation = Me.txtDrawing.Text

    End Sub

End Class
