Imports System.Globalization
Imports System.Threading

''' <summary>
''' Runs each test under en-US, whose formats the controls' own messages and parsing assume.
''' </summary>
Public MustInherit Class ControlTest
    Implements IDisposable

    Private ReadOnly culSaved As CultureInfo

    Protected Sub New()
        culSaved = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = culSaved
    End Sub

End Class
