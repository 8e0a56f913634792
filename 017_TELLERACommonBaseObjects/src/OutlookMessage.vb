' A plain container for one mail message: recipients, subject, body, attachment list and flags for
' sent state, HTML body and signature, each held in a private field behind a read/write property.
' Send is Overridable with an empty body, so calling it on this base type has no effect.
Option Explicit On 
Option Strict On

Imports System
Imports System.Collections

Public Class OutlookMessage
    Private strTo As String
    Private strCC As String
    Private strBCC As String
    Private strSubject As String
    Private strBody As String
    ''' <summary>
    ''' Created empty with the object, so callers can add attachments straight away; the Attachments
    ''' setter can still replace it with another list or Nothing.
    ''' </summary>
    Private astrAttachments As New ArrayList
    Private blnSent As Boolean
    Private blnHTML As Boolean
    Private _EmailSignature As Boolean

    Public Property EmailTo() As String
        Get
            Return strTo
        End Get
        Set(ByVal Value As String)
            strTo = Value
        End Set
    End Property
    Public Property EmailCC() As String
        Get
            Return strCC
        End Get
        Set(ByVal Value As String)
            strCC = Value
        End Set
    End Property
    Public Property EmailBCC() As String
        Get
            Return strBCC
        End Get
        Set(ByVal Value As String)
            strBCC = Value
        End Set
    End Property
    Public Property Subject() As String
        Get
            Return strSubject
        End Get
        Set(ByVal Value As String)
            strSubject = Value
        End Set
    End Property
    Public Property Body() As String
        Get
            Return strBody
        End Get
        Set(ByVal Value As String)
            strBody = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter hands out the same list instance rather than a copy, so items added by a caller
    ''' change this message's attachments.
    ''' </summary>
    Public Property Attachments() As ArrayList
        Get
            Return astrAttachments
        End Get
        Set(ByVal Value As ArrayList)
            astrAttachments = Value
        End Set
    End Property
    Public Property Sent() As Boolean
        Get
            Return blnSent
        End Get
        Set(ByVal Value As Boolean)
            blnSent = Value
        End Set
    End Property
    Public Property HTML() As Boolean
        Get
            Return blnHTML
        End Get
        Set(ByVal Value As Boolean)
            blnHTML = Value
        End Set
    End Property

    Public Property EmailSignature As Boolean
        Get
            Return _EmailSignature
        End Get
        Set(value As Boolean)
            _EmailSignature = value
        End Set
    End Property

    Public Overridable Sub Send()

    End Sub
End Class
