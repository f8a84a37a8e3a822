''' <summary>
''' Custom-quality dialog with no code of its own; Module1 fills its five lists for the current
''' format, and the OK button closes it through its DialogResult.
''' </summary>
Public Class Form2

End Class
