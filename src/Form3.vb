''' <summary>
''' Opened by Help ▸ test; nothing says what it holds, so it is a plain empty form.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form
End Class
