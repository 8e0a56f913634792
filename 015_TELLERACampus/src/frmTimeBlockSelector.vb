' A picker that loads the time block template of one term, shows its days in a grid and returns
' the chosen row as a TimeBlockTemplateDay. The constructor stores the term ID and the Load event
' fills the grid from it. The Select button or a grid double-click builds TimeBlockDay from the
' highlighted row, then sets DialogResult to OK and closes. SelectTimeBlock is the only place in
' this form that assigns TimeBlockDay.
Option Explicit On 

Imports TELLERA.Reservations
Imports TELLERA.Common.Globals

Public Class frmTimeBlockSelector
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Instance Fields "

    ''' <summary>
    ''' Term ID given to the constructor; FillForm loads this term to find which template's days to
    ''' show.
    ''' </summary>
    Private intDomainTermID As Integer
    Private _TimeBlockDay As TimeBlockTemplateDay

#End Region

#Region " Instance Properties "

    Public Property TimeBlockDay() As TimeBlockTemplateDay
        Get
            Return _TimeBlockDay
        End Get
        Set(ByVal Value As TimeBlockTemplateDay)
            _TimeBlockDay = Value
        End Set
    End Property

#End Region

#Region " Constructors "

    Public Sub New(ByVal intDomainTerm As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        intDomainTermID = intDomainTerm

    End Sub

#End Region

#Region " Form Methods "

    Private Sub FillForm()

        Try

            Dim term As New Term
            Dim template As New TimeBlockTemplate

            term.Load(intDomainTermID)

            ' The term's TimeBlockTemplateID picks the template, so the grid shows only that
            ' term's days.
            template.Load(term.TimeBlockTemplateID)
            dgvDays.DataSource = template.Days

            ' An empty template shows a message and closes the form during Load, without setting
            ' DialogResult.
            If dgvDays.DataSource.Count = 0 Then

                MessageBox.Show("No Time Blocks exist for the Term.", "No Time Blocks", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SelectTimeBlock()

        Try

            Const Msg As String = "Select (highlight) an item from the list."

            ' With no row highlighted, the exception goes to ErrorHandler and the form stays open
            ' for another try.
            If dgvDays.RowSelected Is Nothing Then Throw New Exception(Msg, TELLERA.Common.Globals.Variables.TELLERAException)

            Dim row As DataGridViewRow = dgvDays.RowSelected

            ' The cast assumes the grid is bound to a DataView; a grid bound to anything else
            ' fails here.
            TimeBlockDay = New TimeBlockTemplateDay(CType(dgvDays.DataSource, System.Data.DataView))

            ' Cells are read by header name; a failed CDate or CBool jumps to ErrorHandler before
            ' DialogResult is set, leaving TimeBlockDay partly filled.
            TimeBlockDay.StartTime = CDate(row.Cells("Start Time").Value)
            TimeBlockDay.EndTime = CDate(row.Cells("End Time").Value)
            TimeBlockDay.Sunday = CBool(row.Cells("Sunday").Value)
            TimeBlockDay.Monday = CBool(row.Cells("Monday").Value)
            TimeBlockDay.Tuesday = CBool(row.Cells("Tuesday").Value)
            TimeBlockDay.Wednesday = CBool(row.Cells("Wednesday").Value)
            TimeBlockDay.Thursday = CBool(row.Cells("Thursday").Value)
            TimeBlockDay.Friday = CBool(row.Cells("Friday").Value)
            TimeBlockDay.Saturday = CBool(row.Cells("Saturday").Value)

            ' OK is set only after every field has been copied.
            Me.DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Event Handlers "

    Private Sub frmTimeBlockSelector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' Both the button and a grid double-click run the same selection.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnSelect.Click, dgvDays.DoubleClick
        SelectTimeBlock()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnClose.Click
        Me.Close()
    End Sub

#End Region

End Class
