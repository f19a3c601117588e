Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RichTextBox1.Font = New System.Drawing.Font("Tempus Sans ITC", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(0, -240)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(704, 792)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = "" & Global.Microsoft.VisualBasic.ChrW(10) & "Salsa Music Timing" & Global.Microsoft.VisualBasic.ChrW(10) & "If you have learned the basic Salsa step, you are now well acquai" & _
            "nted with the ""one two three... five six seven..."". There are a total of eight co" & _
            "unts for the salsa basic, two of which are pauses(on four and eight). The reason" & _
            " for this is that in Salsa music most phrases are 8 beats long, which are divided" & _
            " in two bars of 4 beats. A phrase in music could be thought of as a sentence. It " & _
            "contains a developed ""idea""" & Global.Microsoft.VisualBasic.ChrW(10) & "Example:" & _
            Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "As" & _
            " can be noted from this sample, the music phrase is a complete musical idea. The" & _
            " tension that is built in the first four beats in the beginning, is resolved in t" & _
            "he last four. This is also called a ""call and response"" pattern. The first bar ma" & _
            "kes the call and the second responds. If we just kept the first four beats of the" & _
            " last sample, we would have an incomplete phrase, since their is no resolution or" & _
            " response." & Global.Microsoft.VisualBasic.ChrW(10) & "So in this case, we have a phrase that is eight beats long. Another way " & _
            "to think of a phrase is to view it as a self contain musical pattern that can be " & _
            "repeated many times." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Another example:" & _
            Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "T" & _
            "he trick then lies in being able to hear these musical phrases." & _
            Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "How to find the ONE?" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Many people who are new to Salsa are able to do the basic step and basic pattern" & _
            "s without much trouble. What proves to be more challenging however, is doing thos" & _
            "e patterns on beat, which for many is the hardest part about learning Salsa. Anyb" & _
            "ody can memorize  dozens of patterns, but dancing on time is what separates compl" & _
            "ete beginners from more advanced dancers. How then do you learn to dance to the b" & _
            "eat of the music? It turns out, that there are a couple of tricks one can learn t" & _
            "o distinguish where the one starts. Once you have learned simple ""tricks"", you  w" & _
            "ill be able to start building your Salsa beat intuition." & Global.Microsoft.VisualBasic.ChrW(10) & "Once you are able to find the musical phrases in the music, whi" & _
            "ch are especially easy  to hear with the piano, you then need to predict when the" & _
            " next musical phrase will start, or when the phrase starts all over again. The beat" & _
            " where it starts all over again is the ONE. Many times it's where the music is th" & _
            "e loudest, since many musical instruments come together at that beat." & Global.Microsoft.VisualBasic.ChrW(10) & "Listen again an try to predict the ONE." & _
            Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "When you are dancing on ""the o" & _
            "ne""(or for that matter vocalizing 1,2,3..5,6,7..), you should feel a connection t" & _
            "o the music." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Tips for getting better" & _
            " at Salsa Timing" & Global.Microsoft.VisualBasic.ChrW(10) & "1) When listening to Salsa music, vocalize either out loud or in yo" & _
            "ur head each count, meaning 1, 2,3..5,6,7.." & Global.Microsoft.VisualBasic.ChrW(10) & "2) Practice listening to different piano ph" & _
            "rases(montunos) to develop intuition to predict changes in the music. Changes in t" & _
            "he music will most of the time occur on ONE." & _
            Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(16, 432)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(136, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Button2"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(10, 24)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(704, 558)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form2"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
