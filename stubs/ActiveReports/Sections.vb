' Stands in for ActiveReports (DataDynamics): the report sections (report, page and group headers
' and footers, detail), their control lists and the report's section list. Each section raises
' Format, BeforePrint and AfterPrint when the report run writes it.

Imports System.Collections.ObjectModel

Namespace DataDynamics.ActiveReports

    ''' <summary>The controls of one section, in the order the designer added them.</summary>
    Public Class ControlCollection
        Inherits Collection(Of ARControl)

        Private ReadOnly mOwner As Section

        Friend Sub New(owner As Section)
            mOwner = owner
        End Sub

        Public Sub AddRange(controls As ARControl())
            If controls Is Nothing Then Return
            For Each ctl As ARControl In controls
                Add(ctl)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ARControl)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.mParent = mOwner
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As ARControl)
            MyBase.SetItem(index, item)
            If item IsNot Nothing Then item.mParent = mOwner
        End Sub
    End Class

    Public MustInherit Class Section
        Inherits System.ComponentModel.Component

        Private mName As String = String.Empty
        Private ReadOnly mControls As ControlCollection

        Public Event Format As EventHandler
        Public Event BeforePrint As EventHandler
        Public Event AfterPrint As EventHandler

        Protected Sub New()
            mControls = New ControlCollection(Me)
        End Sub

        Public Property Name As String
            Get
                Return mName
            End Get
            Set(value As String)
                mName = If(value, String.Empty)
            End Set
        End Property

        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property KeepTogether As Boolean
        Public Property NewPage As NewPage

        Public ReadOnly Property Controls As ControlCollection
            Get
                Return mControls
            End Get
        End Property

        ''' <summary>Makes the section as high as its lowest control.</summary>
        Public Sub SizeToFit()
            Dim bottom As Single = 0
            For Each ctl As ARControl In mControls
                If ctl.Visible Then bottom = Math.Max(bottom, ctl.Top + ctl.Height)
            Next
            Height = bottom
        End Sub

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseBeforePrint()
            RaiseEvent BeforePrint(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseAfterPrint()
            RaiseEvent AfterPrint(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ReportHeader
        Inherits Section
    End Class

    Public Class ReportFooter
        Inherits Section
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section

        Public Property ColumnCount As Integer = 1
        Public Property ColumnDirection As ColumnDirection
        Public Property ColumnSpacing As Single
    End Class

    ''' <summary>Starts a group each time the value of its DataField changes from one row to the next.</summary>
    Public Class GroupHeader
        Inherits Section

        Private ReadOnly mBookmarks As New List(Of String)

        Public Property DataField As String = String.Empty
        Public Property GroupKeepTogether As GroupKeepTogether
        Public Property RepeatStyle As RepeatStyle

        ''' <summary>Adds an entry to the document's bookmarks for the page this group starts on.</summary>
        Public Sub AddBookmark(label As String)
            mBookmarks.Add(label)
        End Sub
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class

    ''' <summary>The sections of a report, in the order they were added.</summary>
    Public Class SectionCollection
        Inherits Collection(Of Section)

        Default Public Overloads ReadOnly Property Item(name As String) As Section
            Get
                For Each sec As Section In Me
                    If String.Equals(sec.Name, name, StringComparison.OrdinalIgnoreCase) Then Return sec
                Next
                Return Nothing
            End Get
        End Property
    End Class

End Namespace
