''' <summary>
''' Declares the help form class, which adds no members or event handlers.
''' </summary>
Public Class frmHelp

End Class
