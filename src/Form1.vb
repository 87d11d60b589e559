''' <summary>
''' Empty form class that declares no controls, fields or event handlers.
''' </summary>
Public Class Form1

End Class
