' Stands in for the Lotus Notes client's automation classes (ProgId "Notes.NotesSession"), reached late
' bound by the Notes mail sending. The Notes client, a host program, is not rebuilt: nothing is sent;
' a mail database is a folder under the session's data folder, and each message sent is written to a
' text file in it.
Imports System.Runtime.InteropServices

Namespace Notes

    ''' <summary>
    ''' The session of the signed-in user: the account name of the current user, and databases under
    ''' DataDirectory (the folder Notes\Data in the user's local application data).
    ''' </summary>
    <ProgId("Notes.NotesSession")>
    Public Class NotesSession
        Friend ReadOnly DataDirectory As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Notes", "Data")

        Public ReadOnly Property UserName As String
            Get
                Return Environment.UserName
            End Get
        End Property

        ''' <summary>
        ''' The database of that file name; it is open when its folder exists. An empty server is the local one.
        ''' </summary>
        Public Function GETDATABASE(ByVal Server As String, ByVal DbFile As String) As NotesDatabase
            Return New NotesDatabase(Me, DbFile)
        End Function

        Public Function CreateStream() As NotesStream
            Return New NotesStream
        End Function
    End Class

    Public Class NotesDatabase
        Friend Session As NotesSession
        Friend FilePath As String

        Friend Sub New(ByVal objSession As NotesSession, ByVal strFile As String)
            Session = objSession
            FilePath = Path.Combine(objSession.DataDirectory, strFile)
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return Directory.Exists(FilePath)
            End Get
        End Property

        ''' <summary>
        ''' Opens the user's mail database, mail.nsf, creating its folder when missing.
        ''' </summary>
        Public Sub OPENMAIL()
            FilePath = Path.Combine(Session.DataDirectory, "mail.nsf")
            Directory.CreateDirectory(FilePath)
        End Sub

        Public Function CREATEDOCUMENT() As NotesDocument
            Return New NotesDocument(Me)
        End Function
    End Class

    ''' <summary>
    ''' A mail document. The items are kept as given; SEND writes them to a file.
    ''' </summary>
    Public Class NotesDocument
        Private objDatabase As NotesDatabase
        Private objMime As NotesMIMEEntity
        Private lstRichText As New List(Of NotesRichTextItem)

        Friend Sub New(ByVal db As NotesDatabase)
            objDatabase = db
        End Sub

        Public Property Form As Object
        Public Property SendTo As Object
        Public Property CopyTo As Object
        Public Property BlindCopyTo As Object
        Public Property ReplyTo As Object
        Public Property Subject As Object
        Public Property Body As Object
        Public Property SAVEMESSAGEONSEND As Object
        Public Property PostedDate As Object

        ''' <summary>
        ''' The document's MIME body; the first call makes it.
        ''' </summary>
        Public Function CreateMIMEEntity() As NotesMIMEEntity
            If objMime Is Nothing Then objMime = New NotesMIMEEntity
            Return objMime
        End Function

        Public Function CREATERICHTEXTITEM(ByVal Name As String) As NotesRichTextItem
            Dim item As New NotesRichTextItem(Name)
            lstRichText.Add(item)
            Return item
        End Function

        ''' <summary>
        ''' Writes the message to a new file in the database's folder (created when missing) instead
        ''' of sending it: the items as header lines, the attachments' names and paths, a blank line
        ''' and the body (the MIME body where there is one, else Body).
        ''' </summary>
        Public Sub SEND(ByVal AttachForm As Object)
            Directory.CreateDirectory(objDatabase.FilePath)
            Dim sb As New StringBuilder
            sb.AppendLine("Form: " & Join(Form))
            sb.AppendLine("From: " & objDatabase.Session.UserName)
            sb.AppendLine("SendTo: " & Join(SendTo))
            sb.AppendLine("CopyTo: " & Join(CopyTo))
            sb.AppendLine("BlindCopyTo: " & Join(BlindCopyTo))
            sb.AppendLine("ReplyTo: " & Join(ReplyTo))
            sb.AppendLine("Subject: " & Join(Subject))
            sb.AppendLine("PostedDate: " & Join(PostedDate))
            sb.AppendLine("SaveMessageOnSend: " & Join(SAVEMESSAGEONSEND))
            For Each item As NotesRichTextItem In lstRichText
                For Each objFile As KeyValuePair(Of String, String) In item.Files
                    sb.AppendLine(item.Name & ": " & objFile.Key & " (" & objFile.Value & ")")
                Next
            Next
            Dim objContent As NotesMIMEEntity = If(objMime IsNot Nothing AndAlso objMime.Child IsNot Nothing, objMime.Child, objMime)
            If objContent IsNot Nothing AndAlso objContent.ContentType IsNot Nothing Then
                sb.AppendLine("Content-Type: " & objContent.ContentType)
                sb.AppendLine()
                sb.Append(objContent.Content)
            Else
                sb.AppendLine()
                sb.Append(Join(Body))
            End If
            File.WriteAllText(Path.Combine(objDatabase.FilePath, Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Guid.NewGuid.ToString("N").Substring(0, 8) & ".txt"), sb.ToString, Encoding.UTF8)
        End Sub

        ''' <summary>
        ''' An item's value as text; the values of a list are separated by commas.
        ''' </summary>
        Private Shared Function Join(ByVal value As Object) As String
            If value Is Nothing Then Return String.Empty
            If TypeOf value Is Array Then
                Dim lst As New List(Of String)
                For Each v As Object In CType(value, Array)
                    lst.Add(If(v Is Nothing, String.Empty, v.ToString))
                Next
                Return String.Join(", ", lst)
            End If
            Return value.ToString
        End Function
    End Class

    Public Class NotesMIMEEntity
        Friend Child As NotesMIMEEntity
        Friend ContentType As String
        Friend Content As String

        Public Function createChildEntity() As NotesMIMEEntity
            Child = New NotesMIMEEntity
            Return Child
        End Function

        ''' <summary>
        ''' Takes the text written to the stream so far, with its content type.
        ''' </summary>
        Public Sub setContentFromText(ByVal Stream As NotesStream, ByVal ContentType As String, ByVal Encoding As Integer)
            Me.ContentType = ContentType
            Content = Stream.Text.ToString
        End Sub
    End Class

    Public Class NotesStream
        Friend Text As New StringBuilder

        Public Sub WriteText(ByVal Text As String)
            Me.Text.Append(Text)
        End Sub

        Public Sub Close()
            Text.Clear()
        End Sub
    End Class

    Public Class NotesRichTextItem
        Friend ReadOnly Name As String
        Friend ReadOnly Files As New List(Of KeyValuePair(Of String, String))

        Friend Sub New(ByVal strName As String)
            Name = strName
        End Sub

        ''' <summary>
        ''' Records the file as attached under that name and returns its path.
        ''' </summary>
        Public Function EMBEDOBJECT(ByVal Type As Integer, ByVal ClassName As String, ByVal Source As String, ByVal Name As String) As Object
            Files.Add(New KeyValuePair(Of String, String)(Name, Source))
            Return Source
        End Function
    End Class

End Namespace
