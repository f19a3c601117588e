''' <summary>
''' Opened by Form1's MenuItem3_Click.
''' </summary>
Public Class Form7
    Inherits System.Windows.Forms.Form
End Class
