' Stands in for SpiceLogic WinFormHtmlEditor: the editor's enumerations and option objects.
Namespace SpiceLogic.HtmlEditorControl.Domain.BOs

    ''' <summary>
    ''' When the editing box shows scroll bars. Never: none; Both: always both; the others (and any
    ''' other value): each one when the text needs it.
    ''' </summary>
    Public Enum ScrollBarVisibility
        Never = 0
        Both = 1
        Auto = 2
        Automatic = 3
        ShowAsNeeded = 4
    End Enum

    ''' <summary>
    ''' How the document is edited. This stand-in has one way: its HTML in a text box.
    ''' </summary>
    Public Enum EditorModes
        TextBox
    End Enum

    ''' <summary>
    ''' Options kept for the document; this stand-in does not use them.
    ''' </summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class EditorOptions
        Public Property ConvertFileUrlsToLocalPaths As Boolean
        Public Property CustomDOCTYPE As String
        Public Property FooterTagNavigatorFont As Font
        Public Property FooterTagNavigatorTextColor As Color
        Public ReadOnly Property FTPSettingsForRemoteResources As New FtpSettings
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class FtpSettings
        Public Property Host As String
        Public Property Password As String
        Public Property RemoteFolderPath As String
        Public Property UrlOfTheRemoteFolderPath As String
        Public Property UserName As String
    End Class

    ''' <summary>
    ''' Spell check settings, kept; this stand-in does no spell checking of its own.
    ''' </summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class SpellCheckOptions
        Public Property CurlyUnderlineImageFilePath As String
        Public Property DictionaryFilePath As String
        Public Property FireInlineSpellCheckingOnKeyStroke As Boolean
        Public Property UserDictionaryFilePath As String
        Public Property WaitAlertMessage As String
    End Class

End Namespace
