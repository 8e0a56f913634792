Imports TELLERA.Common
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

''' <summary>
''' Edits a campus course type: its description comes from the campus and is shown only; the event
''' type its course bookings get is the one thing saved.
''' </summary>
Public Class frmCourseTypeEdit

  Public Sub New(ByVal objCourseType As CourseType)

    MyBase.New(objCourseType)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

  Protected Overrides Sub FillForm()

    Try

      Me.Cursor = Cursors.WaitCursor

      MyBase.FillForm()

      Me.ShowInActiveCheckBox = False

      Me.txtCourseTypeDescription.Text = CType(MyBase.TELLERAObject, CourseType).Description
      Me.cboEventType.SelectedValue = CType(MyBase.TELLERAObject, CourseType).EventTypeID
      Me.Text = Me.txtCourseTypeDescription.Text

    Catch e As Exception
      ErrorHandler(e)
    Finally
      Me.Cursor = Cursors.Default
    End Try

  End Sub

  Protected Overrides Sub SetFieldDataSources()

    MyBase.SetFieldDataSources()

    cboEventType.DataSource = List.EventTypes(False)

  End Sub

  Protected Overrides Sub GetFieldValues()

    MyBase.GetFieldValues()

    CType(MyBase.TELLERAObject, CourseType).EventTypeID = CInt(cboEventType.CheckValueSelected)

  End Sub

End Class
