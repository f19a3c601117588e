''' <summary>
''' Opened by Form1's MenuItem1_Click.
''' </summary>
Public Class Form5
    Inherits System.Windows.Forms.Form
End Class
