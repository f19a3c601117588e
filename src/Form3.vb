''' <summary>
''' Declares Form3 with no members of its own in this part.
''' </summary>
Public Class Form3

End Class
