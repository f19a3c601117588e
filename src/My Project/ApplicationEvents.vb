Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The licence check runs before Form1 is created; the program ends when it fails.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If dreamKey.runDreamKey() = False Then
                e.Cancel = True
            End If
        End Sub
    End Class
End Namespace
