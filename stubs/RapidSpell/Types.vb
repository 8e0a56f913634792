' Stands in for Keyoti RapidSpell: its enumerations, the licence key holder and the event arguments
' of a finished check.
Namespace Keyoti.RapidSpell

    ''' <summary>
    ''' Language of the user interface and of the word parsing. This stand-in knows English only.
    ''' </summary>
    Public Enum LanguageType
        English
    End Enum

    Public Enum SuggestionsMethodType
        ''' <summary>
        ''' Dictionary words one edit away (two when none is one away), looked up in the word set.
        ''' </summary>
        HashingSuggestions
    End Enum

    Public Enum UnderlineStyle
        ''' <summary>
        ''' A zigzag line under the word.
        ''' </summary>
        Squiggle
    End Enum

    ''' <summary>
    ''' Holds the licence key the program gives. The stand-in keeps it and checks nothing.
    ''' </summary>
    Public Class ComClientInteropSupport
        Public Property Key As String
    End Class

End Namespace

Namespace Keyoti.RapidSpell.[Event]

    ''' <summary>
    ''' Passed when a dialog check ends, whether it ran to the end or was closed.
    ''' </summary>
    Public Class SpellCheckEventArgs
        Inherits EventArgs
    End Class

End Namespace
