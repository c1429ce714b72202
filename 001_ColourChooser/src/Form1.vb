''' <summary>
''' Declares the Form1 class, which adds no members or behavior of its own.
''' </summary>
Public Class Form1
End Class
