Imports System.Reflection

''' <summary>
''' Drives the program's forms as a user would: raises control events, reads private state and
''' answers the message boxes that the handlers show, recording their texts.
''' </summary>
Module Driver

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, Members).GetValue(target)
    End Function

    ''' <summary>Raises an event through the control's protected On... method.</summary>
    Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onMethod, Members).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>Runs the action and returns the texts of the message boxes it showed.</summary>
    Function Messages(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim closer As New Timer With {.Interval = 20}
        AddHandler closer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If box.GetType().Name = "MessageBoxForm" Then
                        seen.Add(CStr(Field(box, "msgbox_text")))
                        box.Close()
                    End If
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>A Form1 created and shown as the program shows it once the licence check passes.</summary>
    Function OpenForm1() As Form1
        Dim main As New Form1
        main.Show()
        Application.DoEvents()
        Return main
    End Function
End Module
