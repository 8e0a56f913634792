#Region "Namespaces"

Imports Svg
Imports System.Drawing.Drawing2D
Imports System.IO
Imports TELLERA.Common.Globals
#End Region

Public Class frmFloorPlanIndicatorEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region "Constructors/Destructors"
    ''' <summary>
    ''' The indicator is handed to the base form before the controls are built.
    ''' </summary>
    Public Sub New(ByVal objFloorPlanIndicator As TELLERA.Configuration.FloorPlanIndicator)
        'This call is required by the Windows Form Designer.
        MyBase.New(CType(objFloorPlanIndicator, TELLERA.Common.BaseObjects.TELLERAObject))
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub
#End Region

#Region "Windows Form Designer generated code"
#End Region

#Region " Events "

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        GetImage(False)
    End Sub

    Private Sub btnBrowseSecondary_Click(sender As Object, e As EventArgs) Handles btnBrowseSecondary.Click
        GetImage(True)
    End Sub
#End Region

#Region "Np Accessors"
#End Region

#Region "Db Accessors"
#End Region

#Region "Overridden routines"

    ''' <summary>
    '''     Calls all of the routines needed to fill the form with appropriate
    '''         values or information.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            ' This is the starting folder for the file dialog until GetImage has saved a last used
            ' folder to replace it.
            opnImage.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            txtDescription.Text = CType(Me.TELLERAObject, FloorPlanIndicator).Description
            If Not CType(Me.TELLERAObject, FloorPlanIndicator).Image Is Nothing Then
                ' Stored bytes are tried as a raster image first, and any decode failure falls
                ' back to reading the same bytes as SVG. If that fails too, the outer handler
                ' reports it and the secondary image is not loaded.
                Try
                    picImage.Image = System.Drawing.Bitmap.FromStream(New IO.MemoryStream(CType(Me.TELLERAObject, FloorPlanIndicator).Image))
                Catch ex As Exception
                    picImage.Image = GetSvg(New IO.MemoryStream(CType(Me.TELLERAObject, FloorPlanIndicator).Image))
                End Try
            End If
            If Not CType(Me.TELLERAObject, FloorPlanIndicator).SecondaryImage Is Nothing Then
                Try
                    picSecondaryImage.Image = System.Drawing.Bitmap.FromStream(New IO.MemoryStream(CType(Me.TELLERAObject, FloorPlanIndicator).SecondaryImage))
                Catch ex As Exception
                    picSecondaryImage.Image = GetSvg(New IO.MemoryStream(CType(Me.TELLERAObject, FloorPlanIndicator).SecondaryImage))
                End Try
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Renders at the document's own size. Anything wider than 100 pixels is redrawn at 100 by 100
    ''' whatever its proportions, so 400 by 200 becomes 100 by 100. Height alone never triggers the
    ''' redraw.
    ''' </summary>
    Private Function GetSvg(imagePath As String) As Bitmap
        Dim svgDoc As SvgDocument = SvgDocument.Open(imagePath)
        Dim bmp As Bitmap = svgDoc.Draw()
        If bmp.Width > 100 Then
            bmp = svgDoc.Draw(100, 100)
        End If
        Return bmp
    End Function

    ''' <summary>
    ''' Reads a raster file into an independent bitmap so the file is not kept open.
    ''' </summary>
    Private Function LoadBitmapCopy(ByVal strPath As String) As Bitmap
        Using fs As New IO.FileStream(strPath, IO.FileMode.Open, IO.FileAccess.Read)
            Using img As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                Return New Bitmap(img)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Follows the same size rule as the path overload but reads the SVG from a stream.
    ''' </summary>
    Private Function GetSvg(imageStream As IO.Stream) As Bitmap
        Dim svgDoc As SvgDocument = SvgDocument.Open(Of SvgDocument)(imageStream)
        Dim bmp As Bitmap = svgDoc.Draw()
        If bmp.Width > 100 Then
            bmp = svgDoc.Draw(100, 100)
        End If
        Return bmp
    End Function

    ''' <summary>
    '''     Opens an Open File dialog box and retrieves a pathway for an image.
    ''' </summary>
    ''' <param name="blnSecondary">
    '''     A flag that determines whether or not the image is a secondary image.
    ''' </param>
    ''' <remarks>
    '''     Upon being handed the pathway, this method will set an image path.
    '''         If the description is empty, it will parse the path and
    '''         use the name of the image. If the selected file is not a
    '''         recognized image, a message is shown.
    ''' </remarks>
    Private Sub GetImage(ByVal blnSecondary As Boolean)
        Try
            If Variables.TELLERASettings.FloorPlanImageFileLocation <> String.Empty Then
                opnImage.InitialDirectory = Variables.TELLERASettings.FloorPlanImageFileLocation
                opnImage.FilterIndex = Variables.TELLERASettings.FloorPlanFilterIndex
            End If
            If opnImage.ShowDialog(Me) = DialogResult.OK Then
                ' The folder and filter are saved before the file is loaded, so they are
                ' remembered even when the file proves invalid.
                Variables.TELLERASettings.FloorPlanImageFileLocation = opnImage.FileName.Substring(0, opnImage.FileName.LastIndexOf("\"))
                Variables.TELLERASettings.FloorPlanFilterIndex = opnImage.FilterIndex
                Try
                    If blnSecondary = False Then
                        ' The extension picks the loader, and the comparison ignores case.
                        If System.IO.Path.GetExtension(opnImage.FileName).ToLower = ".svg" Then
                            picImage.Image = GetSvg(opnImage.FileName)
                        Else
                            Dim imgOld As System.Drawing.Image = picImage.Image
                            picImage.Image = LoadBitmapCopy(opnImage.FileName)
                            If imgOld IsNot Nothing Then imgOld.Dispose()
                        End If
                        ' The path is recorded only after the picture loads, so an invalid file
                        ' leaves the stored path unchanged.
                        CType(Me.TELLERAObject, FloorPlanIndicator).ImagePath = opnImage.FileName
                        If txtDescription.Text = String.Empty Then
                            ' Takes the file name after the last backslash, drops its extension
                            ' and keeps at most 50. For example, C:\Icons\Desk.png gives Desk.
                            txtDescription.Text = Strings.Left(System.IO.Path.GetFileNameWithoutExtension(opnImage.FileName), 50)
                        End If
                    Else
                        If System.IO.Path.GetExtension(opnImage.FileName).ToLower = ".svg" Then
                            picSecondaryImage.Image = GetSvg(opnImage.FileName)
                        Else
                            Dim imgOldSecondary As System.Drawing.Image = picSecondaryImage.Image
                            picSecondaryImage.Image = LoadBitmapCopy(opnImage.FileName)
                            If imgOldSecondary IsNot Nothing Then imgOldSecondary.Dispose()
                        End If
                        CType(Me.TELLERAObject, FloorPlanIndicator).SecondaryImagePath = opnImage.FileName
                    End If
                Catch
                    ' Any load failure for the chosen file ends here, and the earlier picture
                    ' stays in place.
                    MessageBox.Show("Selected file is not a valid image file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    '''     Gets the values for each field from the form.
    ''' </summary>
    ''' <remarks>
    '''     This routine is called by the AddNew and Save routines to gather
    '''         for each field on the form.  This routine needs to be
    '''         overriden at the specific class level.
    ''' </remarks>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        ' Only the description is copied here, since the image paths are set on the object as soon
        ' as a file is chosen.
        CType(Me.TELLERAObject, FloorPlanIndicator).Description = txtDescription.Text
    End Sub

#End Region

End Class
