''' <summary>
''' Adds no members or event handlers of its own to Form5.
''' </summary>
Public Class Form5

End Class
