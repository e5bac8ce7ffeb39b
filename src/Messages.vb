''' <summary>
''' Holds a shared, writable message text that the main form displays.
''' </summary>
Public Class Messages
    Public Shared MyFirstMessage As String = "My first message"
End Class
