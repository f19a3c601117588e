''' <summary>
''' Reacts to ListBox1 selection changes through a handler that takes no action.
''' </summary>
Public Class Finding_Desing

    ''' <summary>
    ''' The Handles clause wires this to ListBox1, so it runs on every selected-index change.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
