''' <summary>
''' On load, the form checks network access by requesting a fixed web page. If that request fails,
''' it shows Label1 and hides the browser. In either case it then points WebBrowser1 at a contact
''' info page. When the browser's document title becomes "Thank You", it disables Form1.Timer5 and
''' closes this form. Resize_Form and HandleGroupBoxChildren rescale control positions, sizes and
''' fonts from a 1280x800 layout to the form's current size, sharing the field x as loop index.
''' </summary>
Public Class contacinfo
   ''' <summary>
   ''' Class-level loop index used by Resize_Form; its current value is passed to
   ''' HandleGroupBoxChildren to pick the container whose children are scaled.
   ''' </summary>
   Dim x As Integer

   ''' <summary>
   ''' Returns True only when a complete response arrives; any exception, such as a name lookup
   ''' failure, timeout or HTTP error status, yields False. GetResponse blocks the caller until it
   ''' succeeds or fails.
   ''' </summary>
   Private Function IsConnectionAvailable() As Boolean
      Dim objUrl As New System.Uri("http://www.google.com/")
      ' Compose a request for the  URL.		
      Dim objWebReq As System.Net.WebRequest
      objWebReq = System.Net.WebRequest.Create(objUrl)
      Dim objResp As System.Net.WebResponse
      Try

         ' Get a response from the site, if the site is down, this statement fails.
         objResp = objWebReq.GetResponse()
         ' Releases the resources of the response.
         objResp.Close()
         objWebReq = Nothing
         Return True
      Catch ex As Exception
         ' Any error, return false. 
         objWebReq = Nothing
         Return False
      End Try

   End Function
   Private Sub Resize_Form()


      ' Scaling is skipped only when the primary screen is exactly 1280x800, but the ratios below
      ' use the form's own Width and Height, not the screen's.
      If Screen.PrimaryScreen.Bounds.Height <> 800 Or Screen.PrimaryScreen.Bounds.Width <> 1280 Then


         With Me
            For x = 0 To .Controls.Count - 1

               If TypeOf (.Controls(x)) Is ComboBox Then
                  ' ComboBoxes have Left, Top and Width scaled but keep their Height; e.g. Left
                  ' 640 on a form 1024 wide becomes 640 / 1280 * 1024 = 512.
                  .Controls(x).Left = .Controls(x).Left / 1280 * Me.Width
                  .Controls(x).Top = .Controls(x).Top / 800 * Me.Height
                  .Controls(x).Width = .Controls(x).Width / 1280 * Me.Width
               ElseIf TypeOf (.Controls(x)) Is ListBox Or TypeOf (.Controls(x)) Is TrackBar Then
                  .Controls(x).Left = .Controls(x).Left / 1280 * Me.Width
                  .Controls(x).Top = .Controls(x).Top / 800 * Me.Height
                  .Controls(x).Width = .Controls(x).Width / 1280 * Me.Width
                  ' List boxes and track bars lose a further 10 pixels after scaling, e.g. height
                  ' 400 on a form 600 tall gives 400 / 800 * 600 - 10 = 290.
                  .Controls(x).Height = (.Controls(x).Height / 800 * Me.Height) - 10
               ElseIf TypeOf (.Controls(x)) Is Panel Then
                  .Controls(x).Left = .Controls(x).Left / 1280 * Me.Width
                  .Controls(x).Top = .Controls(x).Top / 800 * Me.Height
                  .Controls(x).Width = .Controls(x).Width / 1280 * Me.Width
                  .Controls(x).Height = .Controls(x).Height / 800 * Me.Height
                  ' Panels and GroupBoxes also get their child controls scaled; TabControl
                  ' children are left as they are.
                  HandleGroupBoxChildren(x)
               ElseIf TypeOf (.Controls(x)) Is TabControl Then
                  .Controls(x).Left = .Controls(x).Left / 1280 * Me.Width
                  .Controls(x).Top = .Controls(x).Top / 800 * Me.Height
                  .Controls(x).Width = .Controls(x).Width / 1280 * Me.Width
                  .Controls(x).Height = .Controls(x).Height / 800 * Me.Height
               ElseIf TypeOf (.Controls(x)) Is GroupBox Then
                  .Controls(x).Left = .Controls(x).Left / 1280 * Me.Width
                  .Controls(x).Top = .Controls(x).Top / 800 * Me.Height
                  .Controls(x).Width = .Controls(x).Width / 1280 * Me.Width
                  .Controls(x).Height = .Controls(x).Height / 800 * Me.Height
                  HandleGroupBoxChildren(x)
               Else
                  .Controls(x).Left = .Controls(x).Left / 1280 * Me.Width
                  .Controls(x).Top = .Controls(x).Top / 800 * Me.Height
                  .Controls(x).Width = .Controls(x).Width / 1280 * Me.Width
                  .Controls(x).Height = .Controls(x).Height / 800 * Me.Height
               End If

               ' Font size follows the width ratio alone, e.g. 12 pt on a 1024-wide form becomes
               ' 9.6 pt. It is applied after the position branch for every control type.
               .Controls(x).Font = New Font(.Controls(x).Font.Name, .Controls(x).Font.Size / 1280 * Me.Width)

            Next
         End With


      End If


   End Sub
   ''' <summary>
   ''' Scales the direct children of Me.Controls(i_i), and the children of any GroupBox among them,
   ''' against the same 1280x800 base.
   ''' </summary>
   Private Sub HandleGroupBoxChildren(ByVal i_i As Integer)
      With Me
         For Each c As Control In .Controls(i_i).Controls
            If TypeOf (c) Is GroupBox Then


               c.Left = c.Left / 1280 * Me.Width
               c.Top = c.Top / 800 * Me.Height
               c.Width = c.Width / 1280 * Me.Width
               c.Height = c.Height / 800 * Me.Height
               c.Font = New Font(c.Font.Name, c.Font.Size / 1280 * Me.Width)

               For Each b As Control In c.Controls
                  b.Left = b.Left / 1280 * Me.Width
                  b.Top = b.Top / 800 * Me.Height
                  b.Width = b.Width / 1280 * Me.Width
                  ' A ListBox named "Listbox2" loses 20 pixels after scaling and keeps its font;
                  ' every other grandchild gets its height and font scaled.
                  If TypeOf (b) Is ListBox And b.Name = "Listbox2" Then
                     b.Height = (b.Height / 800 * Me.Height) - 20
                  Else
                     b.Height = (b.Height / 800 * Me.Height)
                     b.Font = New Font(b.Font.Name, b.Font.Size / 1280 * Me.Width)
                  End If
                  If TypeOf (b) Is PictureBox Then
                     b.BackgroundImageLayout = ImageLayout.Stretch
                  End If
               Next
            Else
               c.Left = c.Left / 1280 * Me.Width
               c.Top = c.Top / 800 * Me.Height
               c.Width = c.Width / 1280 * Me.Width
               If TypeOf (c) Is ListBox Then
                  c.Font = New Font(c.Font.Name, c.Font.Size / 1280 * Me.Width)
                  ' Direct ListBox children are sized to fit their items rather than scaled, e.g.
                  ' 5 items of height 13 give 5 * 13 + 2 = 67.
                  c.Height = CType(c, ListBox).Items.Count * CType(c, ListBox).ItemHeight + 2
               Else


                  c.Height = c.Height / 800 * Me.Height

                  c.Font = New Font(c.Font.Name, c.Font.Size / 1280 * Me.Width)
               End If
               If TypeOf (c) Is PictureBox Then
                  c.BackgroundImageLayout = ImageLayout.Stretch
               End If
            End If
         Next
      End With

   End Sub
   Private Sub contacinfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


      Dim myresult As Boolean
      ' The probe runs synchronously inside Load, so the form is not shown until it finishes.
      myresult = IsConnectionAvailable()

      If myresult = False Then
         Label1.Visible = True
         WebBrowser1.Visible = False
      End If
      ' The URL is set whatever the probe returned, so a hidden browser still attempts navigation.
      WebBrowser1.Url = New Uri("http://www.contact-demo.example/democontactinfo.html")
   End Sub

   Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

   End Sub

   Private Sub WebBrowser1_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebBrowser1.DocumentTitleChanged


      Dim myval As String


      myval = WebBrowser1.DocumentTitle

      Select Case myval

         Case "Thank You"
            ' Uses Form1's default instance; the timer is disabled before this form closes.
            Form1.Timer5.Enabled = False
            Me.Close()
      End Select

   End Sub


End Class
