Imports TELLERA.Configuration

''' <summary>
''' The room type editor's display image: a stored custom image is shown on load and saved again
''' when only other fields are edited.
''' </summary>
Public Class RoomTypeEditTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Save_ATypeWithACustomImageAndANewDescription_KeepsTheImage()
        Dim abytImage() As Byte
        Using bmp As New Bitmap(16, 16), stm As New IO.MemoryStream()
            bmp.Save(stm, Imaging.ImageFormat.Png)
            abytImage = stm.ToArray()
        End Using
        Dim objRoomType As New RoomType()
        objRoomType.Description = "Lab"
        objRoomType.DefaultImageID = -1
        objRoomType.ImageExtension = ".png"
        objRoomType.Image = abytImage

        Using watcher As New MessageWatcher()
            Using frm As New frmRoomTypeEdit(objRoomType)
                frm.BindingContext = New BindingContext
                Invoke(frm, "FillForm")
                frm.Controls.Find("txtDescription", True)(0).Text = "Science Lab"
                Invoke(frm, "GetFieldValues")
            End Using
            Assert.Empty(watcher.Messages)
        End Using

        Assert.Equal("Science Lab", objRoomType.Description)
        Assert.Equal(abytImage, objRoomType.Image)
    End Sub

End Class
