' Edits a FloorPlanDiagram object. FillForm loads its description, building, indicator list and
' stored image bytes into the controls, drawing SVG through the Svg library and other formats as
' ordinary images. GetFieldValues copies the controls back to the object. Browsing for a file
' replaces the preview, sets the object's path, extension and pixel size, and saves the chosen
' folder and filter in the global settings for the next browse. Each override calls its base
' version first.
Imports System.IO
Imports Svg

Public Class frmFloorPlanDiagramEdit
  Inherits TELLERA.Common.BaseObjects.EditForm

#Region "Event Handlers"

  Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
    Try
      ' Only a saved folder overrides the start folder that FillForm sets to the user's documents
      ' folder.
      If Common.Globals.Variables.TELLERASettings.FloorPlanImageFileLocation <> String.Empty Then
        opnImage.InitialDirectory = Common.Globals.Variables.TELLERASettings.FloorPlanImageFileLocation
        opnImage.FilterIndex = Common.Globals.Variables.TELLERASettings.FloorPlanFilterIndex
      End If
      If opnImage.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
        ' Keeps only the folder part, e.g. C:\Plans\floor1.png gives C:\Plans.
        Common.Globals.Variables.TELLERASettings.FloorPlanImageFileLocation = opnImage.FileName.Substring(0, opnImage.FileName.LastIndexOf("\"))
        Common.Globals.Variables.TELLERASettings.FloorPlanFilterIndex = opnImage.FilterIndex
        Try
          ' get file content
          If Path.GetExtension(opnImage.FileName).ToLower() = ".svg" Then
            Dim Document = SvgDocument.Open(opnImage.FileName)
            picImage.Image = Document.Draw()
          Else
            ' Copying into a new Bitmap lets the Using block release the file lock, and the old
            ' preview is disposed only after the new one is assigned.
            Dim OldImage As Image = picImage.Image
            Using imgFile As Image = Image.FromFile(opnImage.FileName)
              picImage.Image = New Bitmap(imgFile)
            End Using
            If OldImage IsNot Nothing Then OldImage.Dispose()
          End If

          CType(TELLERAObject, FloorPlanDiagram).ImagePath = opnImage.FileName
          ' The extension keeps its dot, e.g. ".svg", which is the form FillForm compares against.
          CType(TELLERAObject, FloorPlanDiagram).FileExtension = Mid(opnImage.FileName, InStrRev(opnImage.FileName, "."))
          ' Size is taken from the rendered preview, so for SVG it is the size Draw produced.
          CType(TELLERAObject, FloorPlanDiagram).Height = picImage.Image.Height
          CType(TELLERAObject, FloorPlanDiagram).Width = picImage.Image.Width
          If txtDescription.Text = String.Empty Then
            ' A blank description is filled from the file name, cut to 50 characters.
            txtDescription.Text = Strings.Left(Path.GetFileNameWithoutExtension(opnImage.FileName), 50)
          End If
        Catch oEX As Exception
          ' Any read or render failure ends here, but the folder and filter settings saved above
          ' are kept.
          MessageBox.Show("Selected file is not a valid image file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
      End If
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

#End Region 'Event Handlers

#Region "Private Methods"

  Protected Overrides Sub FillForm()
    Try
      Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
      MyBase.FillForm()

      opnImage.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

      txtDescription.Text = CType(TELLERAObject, FloorPlanDiagram).Description
      cboBuilding.SelectedValue = CType(TELLERAObject, FloorPlanDiagram).BuildingID
      If CType(TELLERAObject, FloorPlanDiagram).Image IsNot Nothing Then
        If CType(TELLERAObject, FloorPlanDiagram).FileExtension.ToLower = ".svg" Then
          ' Stored bytes are parsed in memory, so the original file is not needed.
          Dim Document = SvgDocument.Open(Of SvgDocument)(New MemoryStream(CType(TELLERAObject, FloorPlanDiagram).Image))
          picImage.Image = Document.Draw()
        Else
          picImage.Image = Image.FromStream(New MemoryStream(CType(TELLERAObject, FloorPlanDiagram).Image))
        End If
      End If
      ' With no stored indicators, the list from Common.List.FloorPlanIndicators(0) is shown
      ' instead.
      If CType(TELLERAObject, FloorPlanDiagram).FloorPlanIndicators Is Nothing Then
        pikIndicators.Items = Common.List.FloorPlanIndicators(0)
      Else
        pikIndicators.Items = CType(TELLERAObject, FloorPlanDiagram).FloorPlanIndicators
      End If

    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    Finally
      Me.Cursor = System.Windows.Forms.Cursors.Default
    End Try
  End Sub

  Protected Overrides Sub GetFieldValues()
    MyBase.GetFieldValues()
    CType(TELLERAObject, FloorPlanDiagram).Description = txtDescription.Text
    CType(TELLERAObject, FloorPlanDiagram).BuildingID = CInt(cboBuilding.CheckValueSelected())
    CType(TELLERAObject, FloorPlanDiagram).FloorPlanIndicators = pikIndicators.Items
  End Sub

  Protected Overrides Sub SetFieldDataSources()
    MyBase.SetFieldDataSources()
    cboBuilding.DataSource = Common.List.Buildings(False, False, True, Common.Globals.Variables.TELLERAUser.ID, False, True)
  End Sub

  Protected Overrides Sub SetLabels()
    MyBase.SetLabels()
    ' The label follows the configured title, e.g. "Wing" gives "Wing:".
    lblBuilding.Text = Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & ":"
  End Sub

#End Region 'Private Methods

#Region "Constructors"

  Public Sub New(ByVal objFloorPlanDiagram As FloorPlanDiagram)
    ' The base constructor receives the object before InitializeComponent creates the controls.
    MyBase.New(objFloorPlanDiagram)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

#End Region 'Constructors

End Class
