Partial Class MainForm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Designer variable used to keep track of non-visual components.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	
	''' <summary>
	''' Disposes resources used by the form.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	''' <summary>
	''' This method is required for Windows Forms designer support.
	''' Do not change the method contents inside the source code editor. The Forms designer might
	''' not be able to load this method if it was changed manually.
	''' </summary>
	Private Sub InitializeComponent()
		Dim label As System.Windows.Forms.Label
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
		Me.bxWidth = New System.Windows.Forms.TextBox()
		Me.label1 = New System.Windows.Forms.Label()
		Me.label2 = New System.Windows.Forms.Label()
		Me.bxwFov = New System.Windows.Forms.TextBox()
		Me.testbx1 = New System.Windows.Forms.TextBox()
		Me.label3 = New System.Windows.Forms.Label()
		Me.pictureBox1 = New System.Windows.Forms.PictureBox()
		Me.pictureBox2 = New System.Windows.Forms.PictureBox()
		Me.button1 = New System.Windows.Forms.Button()
		Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.button2 = New System.Windows.Forms.Button()
		Me.textBox1 = New System.Windows.Forms.TextBox()
		Me.bxHeight = New System.Windows.Forms.TextBox()
		Me.label4 = New System.Windows.Forms.Label()
		Me.label5 = New System.Windows.Forms.Label()
		Me.label6 = New System.Windows.Forms.Label()
		Me.label7 = New System.Windows.Forms.Label()
		Me.awide = New System.Windows.Forms.TextBox()
		Me.ahigh = New System.Windows.Forms.TextBox()
		Me.label8 = New System.Windows.Forms.Label()
		label = New System.Windows.Forms.Label()
		CType(Me.pictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.pictureBox2,System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'label
		'
		label.Location = New System.Drawing.Point(93, 167)
		label.Name = "label"
		label.Size = New System.Drawing.Size(79, 26)
		label.TabIndex = 0
		label.Text = "FOV"
		label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'bxWidth
		'
		Me.bxWidth.Location = New System.Drawing.Point(87, 94)
		Me.bxWidth.Name = "bxWidth"
		Me.bxWidth.Size = New System.Drawing.Size(85, 22)
		Me.bxWidth.TabIndex = 0
		'
		'label1
		'
		Me.label1.Location = New System.Drawing.Point(31, 127)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(50, 25)
		Me.label1.TabIndex = 2
		Me.label1.Text = "Height"
		Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'label2
		'
		Me.label2.Location = New System.Drawing.Point(31, 93)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(50, 25)
		Me.label2.TabIndex = 3
		Me.label2.Text = "Width"
		Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'bxwFov
		'
		Me.bxwFov.Location = New System.Drawing.Point(93, 196)
		Me.bxwFov.Name = "bxwFov"
		Me.bxwFov.Size = New System.Drawing.Size(36, 22)
		Me.bxwFov.TabIndex = 4
		Me.bxwFov.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'testbx1
		'
		Me.testbx1.BackColor = System.Drawing.SystemColors.Control
		Me.testbx1.Enabled = false
		Me.testbx1.ForeColor = System.Drawing.Color.Black
		Me.testbx1.Location = New System.Drawing.Point(135, 196)
		Me.testbx1.Name = "testbx1"
		Me.testbx1.Size = New System.Drawing.Size(37, 22)
		Me.testbx1.TabIndex = 7
		Me.testbx1.TabStop = false
		Me.testbx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'label3
		'
		Me.label3.Location = New System.Drawing.Point(31, 64)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(141, 25)
		Me.label3.TabIndex = 7
		Me.label3.Text = "Screen Resolution"
		Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'pictureBox1
		'
		Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"),System.Drawing.Image)
		Me.pictureBox1.Location = New System.Drawing.Point(376, 144)
		Me.pictureBox1.Name = "pictureBox1"
		Me.pictureBox1.Size = New System.Drawing.Size(206, 115)
		Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.pictureBox1.TabIndex = 9
		Me.pictureBox1.TabStop = false
		'
		'pictureBox2
		'
		Me.pictureBox2.Image = CType(resources.GetObject("pictureBox2.Image"),System.Drawing.Image)
		Me.pictureBox2.Location = New System.Drawing.Point(376, 12)
		Me.pictureBox2.Name = "pictureBox2"
		Me.pictureBox2.Size = New System.Drawing.Size(206, 115)
		Me.pictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.pictureBox2.TabIndex = 10
		Me.pictureBox2.TabStop = false
		'
		'button1
		'
		Me.button1.Location = New System.Drawing.Point(269, 17)
		Me.button1.Name = "button1"
		Me.button1.Size = New System.Drawing.Size(101, 32)
		Me.button1.TabIndex = 11
		Me.button1.TabStop = false
		Me.button1.Text = "Select Profile"
		Me.button1.UseVisualStyleBackColor = true
		AddHandler Me.button1.Click, AddressOf Me.Button1Click
		'
		'openFileDialog1
		'
		Me.openFileDialog1.FileName = "openFileDialog1"
		'
		'button2
		'
		Me.button2.Location = New System.Drawing.Point(269, 227)
		Me.button2.Name = "button2"
		Me.button2.Size = New System.Drawing.Size(101, 32)
		Me.button2.TabIndex = 5
		Me.button2.Text = "Change FOV"
		Me.button2.UseVisualStyleBackColor = true
		AddHandler Me.button2.Click, AddressOf Me.Button2Click
		'
		'textBox1
		'
		Me.textBox1.Location = New System.Drawing.Point(12, 22)
		Me.textBox1.Name = "textBox1"
		Me.textBox1.Size = New System.Drawing.Size(251, 22)
		Me.textBox1.TabIndex = 14
		Me.textBox1.TabStop = false
		'
		'bxHeight
		'
		Me.bxHeight.Location = New System.Drawing.Point(87, 128)
		Me.bxHeight.Name = "bxHeight"
		Me.bxHeight.Size = New System.Drawing.Size(85, 22)
		Me.bxHeight.TabIndex = 1
		'
		'label4
		'
		Me.label4.Location = New System.Drawing.Point(257, 110)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(89, 25)
		Me.label4.TabIndex = 16
		Me.label4.Text = "Aspect Ratio"
		Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'label5
		'
		Me.label5.Location = New System.Drawing.Point(178, 196)
		Me.label5.Name = "label5"
		Me.label5.Size = New System.Drawing.Size(59, 22)
		Me.label5.TabIndex = 17
		Me.label5.Text = "Vertical"
		Me.label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'label6
		'
		Me.label6.Location = New System.Drawing.Point(12, 197)
		Me.label6.Name = "label6"
		Me.label6.Size = New System.Drawing.Size(79, 20)
		Me.label6.TabIndex = 18
		Me.label6.Text = "Horizontal"
		Me.label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'label7
		'
		Me.label7.Location = New System.Drawing.Point(12, 240)
		Me.label7.Name = "label7"
		Me.label7.Size = New System.Drawing.Size(102, 22)
		Me.label7.TabIndex = 19
		Me.label7.Text = "By: Sample Author"
		Me.label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'awide
		'
		Me.awide.Location = New System.Drawing.Point(183, 112)
		Me.awide.Name = "awide"
		Me.awide.Size = New System.Drawing.Size(31, 22)
		Me.awide.TabIndex = 2
		'
		'ahigh
		'
		Me.ahigh.Location = New System.Drawing.Point(220, 112)
		Me.ahigh.Name = "ahigh"
		Me.ahigh.Size = New System.Drawing.Size(31, 22)
		Me.ahigh.TabIndex = 3
		'
		'label8
		'
		Me.label8.Location = New System.Drawing.Point(212, 110)
		Me.label8.Name = "label8"
		Me.label8.Size = New System.Drawing.Size(13, 25)
		Me.label8.TabIndex = 22
		Me.label8.Text = ":"
		Me.label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 16!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(594, 271)
		Me.Controls.Add(Me.ahigh)
		Me.Controls.Add(Me.awide)
		Me.Controls.Add(Me.label7)
		Me.Controls.Add(Me.label6)
		Me.Controls.Add(Me.label5)
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.textBox1)
		Me.Controls.Add(Me.button2)
		Me.Controls.Add(Me.button1)
		Me.Controls.Add(Me.pictureBox2)
		Me.Controls.Add(Me.pictureBox1)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.testbx1)
		Me.Controls.Add(label)
		Me.Controls.Add(Me.bxwFov)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.label1)
		Me.Controls.Add(Me.bxHeight)
		Me.Controls.Add(Me.bxWidth)
		Me.Controls.Add(Me.label8)
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.MaximizeBox = false
		Me.Name = "MainForm"
		Me.Text = "Arma FOV Changer"
		AddHandler Load, AddressOf Me.MainFormLoad
		CType(Me.pictureBox1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.pictureBox2,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private label1 As System.Windows.Forms.Label
	Public testbx1 As System.Windows.Forms.TextBox
	Private button2 As System.Windows.Forms.Button
	Public bxwFov As System.Windows.Forms.TextBox
	Public bxHeight As System.Windows.Forms.TextBox
	Public bxWidth As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private label3 As System.Windows.Forms.Label
	Private pictureBox1 As System.Windows.Forms.PictureBox
	Private pictureBox2 As System.Windows.Forms.PictureBox
	Public button1 As System.Windows.Forms.Button
	Private openFileDialog1 As System.Windows.Forms.OpenFileDialog
	Public textBox1 As System.Windows.Forms.TextBox
	Private label4 As System.Windows.Forms.Label
	Private label5 As System.Windows.Forms.Label
	Private label6 As System.Windows.Forms.Label
	Private label7 As System.Windows.Forms.Label
	Public awide As System.Windows.Forms.TextBox
	Public ahigh As System.Windows.Forms.TextBox
	Private label8 As System.Windows.Forms.Label
End Class
