Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals

''' <summary>
''' The Edit form for the Holiday object
''' </summary>
''' <remarks></remarks>
Public Class frmHolidayEdit
    Inherits EditForm

    Public Sub New(ByVal objHoliday As Holiday)
        MyBase.New(objHoliday)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Initializes the form control values with the object's values
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub FillForm()
        Try
            'Set the cursor to an hourglass icon to indicate to the user that something is happening
            Cursor = Cursors.WaitCursor
            'Call the FillForm method of the base class
            MyBase.FillForm()
            'Fill the calendar drop down with the date format from the user object
            calDate.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            'If the system is set to not use calendar styles, hide the fields
            If Not Variables.TELLERASettings.UseCalendarStyles Then
                ' The fields are only hidden. GetFieldValues still reads cboCalendarStyle, so the
                ' style ID loaded below is written back unchanged.
                lblCalendarStyle.Visible = False
                cboCalendarStyle.Visible = False
            End If
            ' DirectCast throws if TELLERAObject is not a Holiday. The constructor only accepts a
            ' Holiday.
            calDate.DateSelected = DirectCast(TELLERAObject, Holiday).Date
            txtDescription.Text = DirectCast(TELLERAObject, Holiday).Description
            cboBuilding.SelectedValue = DirectCast(TELLERAObject, Holiday).BuildingID
            cboCalendarStyle.SelectedValue = DirectCast(TELLERAObject, Holiday).CalendarStyleID
            txtNotes.Text = DirectCast(TELLERAObject, Holiday).Notes
            chkDisplayOnWeb.Checked = DirectCast(TELLERAObject, Holiday).DisplayOnWeb
            ' Only the two free-text boxes get spell checking.
            AddSpellCheckControls(txtDescription, txtNotes)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' This runs even after an error, so the hourglass never stays on.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Binds the object values with the form control values
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub GetFieldValues()
        'Call the GetFieldValues method of the base class
        MyBase.GetFieldValues()
        DirectCast(TELLERAObject, Holiday).Date = calDate.DateSelected
        DirectCast(TELLERAObject, Holiday).Description = txtDescription.Text
        ' CType of Nothing to Integer gives 0 in VB, so an empty selection here or on the next
        ' line stores 0 instead of failing.
        DirectCast(TELLERAObject, Holiday).BuildingID = CType(cboBuilding.CheckValueSelected(), Integer)
        DirectCast(TELLERAObject, Holiday).CalendarStyleID = CType(cboCalendarStyle.CheckValueSelected(), Integer)
        DirectCast(TELLERAObject, Holiday).Notes = txtNotes.Text
        DirectCast(TELLERAObject, Holiday).DisplayOnWeb = chkDisplayOnWeb.Checked
    End Sub

    ''' <summary>
    ''' Makes sure that label values match system settings
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetLabels()
        'Call the SetLabels method of the base class
        MyBase.SetLabels()
        lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
    End Sub

    ''' <summary>
    ''' Set the DataSource of fields on the form
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFieldDataSources()
        'Call the SetFieldDataSources method of the base class
        MyBase.SetFieldDataSources()
        ' The building list is requested for the current user's ID.
        Me.cboBuilding.DataSource = TELLERA.Common.List.Buildings(True, False, False, Variables.TELLERAUser.ID, False, True)
        ' The holiday's own CalendarStyleID is passed in, so this list is built for the record's
        ' current style.
        Me.cboCalendarStyle.DataSource = TELLERA.Common.List.CalendarStyles(True, DirectCast(TELLERAObject, Holiday).CalendarStyleID)
    End Sub

End Class
