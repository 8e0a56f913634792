' Edit form for one final exam session. FillForm copies the session's description, start date,
' domain, ID and rooms into the controls and sets the publish label, while GetFieldValues writes
' the description, start date and room list back onto that same object.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.BaseObjects
Imports DevExpress.XtraGrid.Columns

Public Class frmFinalExamSessionEdit
    Inherits EditForm

    Public Sub New(ByVal objCampusFinalExamSession As FinalExamSession)
        ' The session passed in becomes the form's TELLERAObject, which every override casts back
        ' to FinalExamSession.
        MyBase.New(objCampusFinalExamSession)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ''NOTE: This Form should NEVER be constructed without an existing Object

    End Sub

#Region " Private Variables "

#End Region


#Region " Properties "

#End Region

#Region " Methods "

    Protected Overrides Sub FillForm()
        MyBase.FillForm()
        Me.calStartDate.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
        Me.txtDescription.Text = CType(Me.TELLERAObject, FinalExamSession).Description
        Me.calStartDate.DateSelected = CType(Me.TELLERAObject, FinalExamSession).StartDate
        Me.rpRooms.DomainID = CType(Me.TELLERAObject, FinalExamSession).DomainID
        Me.rpRooms.ParentID = CType(Me.TELLERAObject, FinalExamSession).ID

        ' A Nothing room list is not passed on, so the picker keeps whatever list it already
        ' holds.
        If Not CType(Me.TELLERAObject, FinalExamSession).Rooms Is Nothing Then
            Me.rpRooms.Rooms = CType(Me.TELLERAObject, FinalExamSession).Rooms
        End If

        ' The picker loads rooms only after its domain, parent and room list are set.
        Me.rpRooms.LoadRooms(CType(Me.TELLERAObject, FinalExamSession).DomainID)



        ' An unset PublishDate shows "Unpublished" instead of a formatted date.
        If CType(Me.TELLERAObject, FinalExamSession).PublishDate = Nothing Then
            lblPublishDate.Text = "Unpublished"
        Else
            lblPublishDate.Text = Format(TELLERA.Common.Globals.Functions.ConvertAuditDate(CType(TELLERAObject, FinalExamSession).PublishDate), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
        End If
    End Sub
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        CType(Me.TELLERAObject, FinalExamSession).Description = Me.txtDescription.Text
        CType(Me.TELLERAObject, FinalExamSession).StartDate = Me.calStartDate.DateSelected
        ' The picker's room list replaces the session's list as a whole.
        CType(Me.TELLERAObject, FinalExamSession).Rooms = Me.rpRooms.Rooms
    End Sub
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        Me.tabRooms.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitlePlural
    End Sub


#End Region

End Class
