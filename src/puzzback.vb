''' <summary>
''' The backdrop that covers the screen behind the puzzle while it turns off a sounding alarm;
''' the puzzle closes it.
''' </summary>
Public Class puzzback
End Class
