''' <summary>
''' Shows a form that fills the primary screen and proportionally rescales its controls from a
''' 1280×800 design layout. On load it sizes itself to the screen and then runs Resize_Form, which
''' scales top-level controls and hands panels and group boxes to HandleGroupBoxChildren for their
''' children. It then makes a blocking request to google.com; if that fails, Label1 is shown and
''' WebBrowser1 is hidden. Closing the form sets Label14 on the default Form1 instance to "closed"
''' so the other form can see that it went away.
''' </summary>
Public Class web

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub

    Private Sub web_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.Label14.Text = "closed"
    End Sub

    Private Sub web_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The designer's 915×560 maximum would hold the form below the screen size that
        ' Resize_Form scales to, so it is lifted first.
        Me.MaximumSize = Size.Empty
        ' Setting Bounds also puts the form at the screen origin, and Resize_Form must run after
        ' this because its scale factors come from Me.Width and Me.Height.
        Me.Width = Screen.PrimaryScreen.Bounds.Width
        Me.Height = Screen.PrimaryScreen.Bounds.Height
        Me.Bounds = Screen.PrimaryScreen.Bounds

        Resize_Form()

        ' GetResponse is synchronous, so the form's load waits until the request answers or times
        ' out before it appears.
        Dim CheckInternet As Boolean = IsConnectionAvailable()
        If CheckInternet = False Then
            Label1.Visible = True
            WebBrowser1.Visible = False
        End If


    End Sub
    Private Function IsConnectionAvailable() As Boolean
        ' Check for web connectivity 
        Dim objWebReq As System.Net.WebRequest
        Dim objResp As System.Net.WebResponse
        Dim objURL As New Uri("http://www.google.com/")
        ' Any exception from GetResponse counts as offline, including a DNS failure, a timeout or
        ' an HTTP error status.
        objWebReq = System.Net.WebRequest.Create(objURL)
        Try
            objResp = objWebReq.GetResponse
            objResp.Close()
            objWebReq = Nothing
            Return True
        Catch ex As Exception
            objWebReq = Nothing
            Return False
        End Try
    End Function
    Private Sub Resize_Form()
        ' At exactly 1280×800 nothing is touched. Since the form now has the screen's size, every
        ' other resolution scales each control by Me.Width/1280 horizontally and Me.Height/800
        ' vertically.
        If Screen.PrimaryScreen.Bounds.Height = 800 And Screen.PrimaryScreen.Bounds.Width = 1280 Then
            'nothing:native resolution
        Else
            With Me
                For i As Integer = 0 To .Controls.Count - 1
                    If TypeOf .Controls(i) Is ComboBox Then
                        ' VB's / gives a Double, and the result is rounded back to an integer on
                        ' assignment. For example, Left 640 on a 1920-wide form becomes
                        ' 640/1280*1920 = 960.
                        .Controls(i).Left = (.Controls(i).Left / 1280) * Me.Width
                        .Controls(i).Top = (.Controls(i).Top / 800) * Me.Height
                        .Controls(i).Width = (.Controls(i).Width / 1280) * Me.Width


                    ElseIf TypeOf .Controls(i) Is ListBox Or TypeOf .Controls(i) Is TrackBar Then
                        .Controls(i).Left = (.Controls(i).Left / 1280) * Me.Width
                        .Controls(i).Top = (.Controls(i).Top / 800) * Me.Height
                        .Controls(i).Width = (.Controls(i).Width / 1280) * Me.Width
                        ' List boxes and track bars lose a further 10 pixels of height after
                        ' scaling.
                        .Controls(i).Height = (.Controls(i).Height / 800) * Me.Height - 10

                    ElseIf TypeOf .Controls(i) Is System.Windows.Forms.Panel Then 'following code works for panels
                        .Controls(i).Left = (.Controls(i).Left / 1280) * Me.Width
                        .Controls(i).Top = (.Controls(i).Top / 800) * Me.Height
                        .Controls(i).Width = (.Controls(i).Width / 1280) * Me.Width
                        .Controls(i).Height = (.Controls(i).Height / 800) * Me.Height

                        ' A panel's index is passed so that its direct children are scaled too. A
                        ' TabControl's pages and their contents are not passed on.
                        HandleGroupBoxChildren(i)

                    ElseIf TypeOf .Controls(i) Is TabControl Then
                        .Controls(i).Left = (.Controls(i).Left / 1280) * Me.Width
                        .Controls(i).Top = (.Controls(i).Top / 800) * Me.Height
                        .Controls(i).Width = (.Controls(i).Width / 1280) * Me.Width
                        .Controls(i).Height = (.Controls(i).Height / 800) * Me.Height

                    ElseIf TypeOf .Controls(i) Is System.Windows.Forms.GroupBox Then
                        .Controls(i).Left = (.Controls(i).Left / 1280) * Me.Width
                        .Controls(i).Top = (.Controls(i).Top / 800) * Me.Height
                        .Controls(i).Width = (.Controls(i).Width / 1280) * Me.Width
                        .Controls(i).Height = (.Controls(i).Height / 800) * Me.Height

                        HandleGroupBoxChildren(i)

                    Else ' other controls
                        .Controls(i).Left = (.Controls(i).Left / 1280) * Me.Width
                        .Controls(i).Top = (.Controls(i).Top / 800) * Me.Height
                        .Controls(i).Width = (.Controls(i).Width / 1280) * Me.Width
                        .Controls(i).Height = (.Controls(i).Height / 800) * Me.Height

                    End If
                    ' Font size scales by the width ratio alone. For example, a 9-point font at
                    ' width 1920 becomes 13.5 points.
                    .Controls(i).Font = New Font(.Controls(i).Font.Name, (.Controls(i).Font.Size / 1280) * Me.Width)

                Next i
            End With
        End If

    End Sub
    ''' <summary>
    ''' i_i indexes Me.Controls. The method scales that container's direct children, and for any
    ''' child GroupBox it also scales that group box's own children, so it reaches two levels deep.
    ''' </summary>
    Private Sub HandleGroupBoxChildren(ByVal i_i As Integer)
        With Me

            For Each subcontrols As Control In .Controls(i_i).Controls
                If TypeOf (subcontrols) Is GroupBox Then
                    subcontrols.Left = (subcontrols.Left / 1280) * Me.Width
                    subcontrols.Top = (subcontrols.Top / 800) * Me.Height
                    subcontrols.Width = (subcontrols.Width / 1280) * Me.Width
                    subcontrols.Height = (subcontrols.Height / 800) * Me.Height

                    subcontrols.Font = New Font(subcontrols.Font.Name, (subcontrols.Font.Size / 1280) * Me.Width)

                    For Each subcontrol As Control In subcontrols.Controls
                        subcontrol.Left = (subcontrol.Left / 1280) * Me.Width
                        subcontrol.Top = (subcontrol.Top / 800) * Me.Height
                        subcontrol.Width = (subcontrol.Width / 1280) * Me.Width

                        ' A ListBox named "Listbox2" inside a nested group box loses 20 pixels
                        ' after scaling and keeps its original font. Every other grandchild gets a
                        ' scaled height and font.
                        If TypeOf (subcontrol) Is ListBox And subcontrol.Name = "Listbox2" Then
                            subcontrol.Height = (subcontrol.Height / 800) * Me.Height - 20
                        Else
                            subcontrol.Height = (subcontrol.Height / 800) * Me.Height
                            subcontrol.Font = New Font(subcontrol.Font.Name, (subcontrol.Font.Size / 1280) * Me.Width)
                        End If

                        If TypeOf (subcontrol) Is PictureBox Then
                            ' Stretching makes the background image follow the PictureBox's new
                            ' size.
                            subcontrol.BackgroundImageLayout = ImageLayout.Stretch
                        End If
                    Next
                Else 'all other subconrols
                    subcontrols.Left = (subcontrols.Left / 1280) * Me.Width
                    subcontrols.Top = (subcontrols.Top / 800) * Me.Height
                    subcontrols.Width = (subcontrols.Width / 1280) * Me.Width

                    If TypeOf (subcontrols) Is System.Windows.Forms.ListBox Then
                        subcontrols.Font = New Font(subcontrols.Font.Name, (subcontrols.Font.Size / 1280) * Me.Width)
                        ' A ListBox's height is set to fit its items rather than being scaled. For
                        ' example, 5 items of ItemHeight 13 give 5*13+2 = 67, and an empty list
                        ' gives 2. The font is set before the height is computed from ItemHeight.
                        subcontrols.Height = CType(subcontrols, System.Windows.Forms.ListBox).Items.Count() * CType(subcontrols, System.Windows.Forms.ListBox).ItemHeight + 2
                    Else

                        subcontrols.Height = (subcontrols.Height / 800) * Me.Height
                        subcontrols.Font = New Font(subcontrols.Font.Name, (subcontrols.Font.Size / 1280) * Me.Width)
                    End If

                    If TypeOf (subcontrols) Is PictureBox Then
                        subcontrols.BackgroundImageLayout = ImageLayout.Stretch

                    End If

                End If
            Next
        End With
    End Sub

End Class
