<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Finding_Desing
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Finding_Desing))
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.ofd = New System.Windows.Forms.OpenFileDialog
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.Downloadbox = New System.Windows.Forms.ListBox
		Me.CheckBox2 = New System.Windows.Forms.CheckBox
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
		Me.MenuItem1 = New System.Windows.Forms.MenuItem
		Me.MenuItem2 = New System.Windows.Forms.MenuItem
		Me.MenuItem3 = New System.Windows.Forms.MenuItem
		Me.CheckBox1 = New System.Windows.Forms.CheckBox
		Me.ListBox2 = New System.Windows.Forms.ListBox
		Me.ListBox1 = New System.Windows.Forms.ListBox
		Me.btnStop = New System.Windows.Forms.Button
		Me.TrackBar1 = New System.Windows.Forms.TrackBar
		Me.Button5 = New System.Windows.Forms.Button
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.SlateBlue
		Me.Label4.Font = New System.Drawing.Font("Matisse ITC", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Aqua
		Me.Label4.Location = New System.Drawing.Point(214, 4)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(168, 64)
		Me.Label4.TabIndex = 85
		Me.Label4.Text = "DrariRo"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.SlateBlue
		Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.White
		Me.Label5.Location = New System.Drawing.Point(574, 20)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(24, 23)
		Me.Label5.TabIndex = 84
		Me.Label5.Text = "%"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.SlateBlue
		Me.Label7.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.White
		Me.Label7.Location = New System.Drawing.Point(534, 20)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(40, 16)
		Me.Label7.TabIndex = 83
		Me.Label7.Text = "0.00"
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.Color.SlateBlue
		Me.Label16.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.Color.White
		Me.Label16.Location = New System.Drawing.Point(454, 20)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(72, 23)
		Me.Label16.TabIndex = 82
		Me.Label16.Text = "Accuracy:"
		'
		'PictureBox1
		'
		Me.PictureBox1.BackColor = System.Drawing.Color.OrangeRed
		Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.PictureBox1.Location = New System.Drawing.Point(374, 108)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(200, 192)
		Me.PictureBox1.TabIndex = 77
		Me.PictureBox1.TabStop = False
		'
		'Timer2
		'
		Me.Timer2.Interval = 240
		'
		'Downloadbox
		'
		Me.Downloadbox.BackColor = System.Drawing.Color.OrangeRed
		Me.Downloadbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Downloadbox.FormattingEnabled = True
		Me.Downloadbox.Location = New System.Drawing.Point(53, 395)
		Me.Downloadbox.Name = "Downloadbox"
		Me.Downloadbox.Size = New System.Drawing.Size(113, 119)
		Me.Downloadbox.TabIndex = 89
		'
		'CheckBox2
		'
		Me.CheckBox2.Font = New System.Drawing.Font("MV Boli", 9.0!)
		Me.CheckBox2.Location = New System.Drawing.Point(326, 316)
		Me.CheckBox2.Name = "CheckBox2"
		Me.CheckBox2.Size = New System.Drawing.Size(168, 24)
		Me.CheckBox2.TabIndex = 73
		Me.CheckBox2.Text = "Play "
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3})
		'
		'MenuItem1
		'
		Me.MenuItem1.Index = 0
		Me.MenuItem1.Text = "Instructions"
		'
		'MenuItem2
		'
		Me.MenuItem2.Index = 1
		Me.MenuItem2.Text = "Theory"
		'
		'MenuItem3
		'
		Me.MenuItem3.Index = 2
		Me.MenuItem3.Text = "About"
		'
		'CheckBox1
		'
		Me.CheckBox1.Location = New System.Drawing.Point(23, 166)
		Me.CheckBox1.Name = "CheckBox1"
		Me.CheckBox1.Size = New System.Drawing.Size(112, 24)
		Me.CheckBox1.TabIndex = 72
		Me.CheckBox1.Text = "Count"
		'
		'ListBox2
		'
		Me.ListBox2.BackColor = System.Drawing.Color.OrangeRed
		Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListBox2.Font = New System.Drawing.Font("OpenSymbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListBox2.ItemHeight = 20
		Me.ListBox2.Location = New System.Drawing.Point(326, 348)
		Me.ListBox2.Name = "ListBox2"
		Me.ListBox2.Size = New System.Drawing.Size(168, 122)
		Me.ListBox2.TabIndex = 71
		'
		'ListBox1
		'
		Me.ListBox1.BackColor = System.Drawing.Color.OrangeRed
		Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ListBox1.Font = New System.Drawing.Font("OpenSymbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListBox1.ForeColor = System.Drawing.Color.Black
		Me.ListBox1.ItemHeight = 20
		Me.ListBox1.Location = New System.Drawing.Point(23, 196)
		Me.ListBox1.Name = "ListBox1"
		Me.ListBox1.Size = New System.Drawing.Size(184, 162)
		Me.ListBox1.TabIndex = 70
		'
		'btnStop
		'
		Me.btnStop.BackColor = System.Drawing.Color.Yellow
		Me.btnStop.Location = New System.Drawing.Point(118, 20)
		Me.btnStop.Name = "btnStop"
		Me.btnStop.Size = New System.Drawing.Size(88, 48)
		Me.btnStop.TabIndex = 64
		Me.btnStop.Text = "Stop"
		Me.btnStop.UseVisualStyleBackColor = False
		'
		'TrackBar1
		'
		Me.TrackBar1.AutoSize = False
		Me.TrackBar1.Location = New System.Drawing.Point(50, 116)
		Me.TrackBar1.Maximum = 100
		Me.TrackBar1.Name = "TrackBar1"
		Me.TrackBar1.Size = New System.Drawing.Size(136, 24)
		Me.TrackBar1.TabIndex = 65
		Me.TrackBar1.Value = 50
		'
		'Button5
		'
		Me.Button5.BackColor = System.Drawing.Color.Yellow
		Me.Button5.Location = New System.Drawing.Point(30, 20)
		Me.Button5.Name = "Button5"
		Me.Button5.Size = New System.Drawing.Size(80, 48)
		Me.Button5.TabIndex = 66
		Me.Button5.Text = "First Beat"
		Me.Button5.UseVisualStyleBackColor = False
		'
		'Finding_Desing
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.SlateBlue
		Me.ClientSize = New System.Drawing.Size(608, 518)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.Downloadbox)
		Me.Controls.Add(Me.CheckBox2)
		Me.Controls.Add(Me.CheckBox1)
		Me.Controls.Add(Me.ListBox2)
		Me.Controls.Add(Me.ListBox1)
		Me.Controls.Add(Me.btnStop)
		Me.Controls.Add(Me.TrackBar1)
		Me.Controls.Add(Me.Button5)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Menu = Me.MainMenu1
		Me.Name = "Finding_Desing"
		Me.Text = "Finding_Desing"
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents Timer2 As System.Windows.Forms.Timer
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents Downloadbox As System.Windows.Forms.ListBox
	Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
	Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
	Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
	Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
	Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
	Friend WithEvents btnStop As System.Windows.Forms.Button
	Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
	Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
