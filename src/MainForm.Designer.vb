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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
		Me.tbSourceFiles = New System.Windows.Forms.TextBox
		Me.buttonOpenSourceFolder = New System.Windows.Forms.Button
		Me.label1 = New System.Windows.Forms.Label
		Me.pictureBox1 = New System.Windows.Forms.PictureBox
		Me.tabControl1 = New System.Windows.Forms.TabControl
		Me.tabLogo = New System.Windows.Forms.TabPage
		Me.button2 = New System.Windows.Forms.Button
		Me.button1 = New System.Windows.Forms.Button
		Me.groupBox3 = New System.Windows.Forms.GroupBox
		Me.btLoadOverlay = New System.Windows.Forms.Button
		Me.picOverlayLayer = New System.Windows.Forms.PictureBox
		Me.groupBox4 = New System.Windows.Forms.GroupBox
		Me.tbOffset = New System.Windows.Forms.MaskedTextBox
		Me.tbHeight = New System.Windows.Forms.MaskedTextBox
		Me.tbWidth = New System.Windows.Forms.MaskedTextBox
		Me.label4 = New System.Windows.Forms.Label
		Me.label6 = New System.Windows.Forms.Label
		Me.label5 = New System.Windows.Forms.Label
		Me.groupBox2 = New System.Windows.Forms.GroupBox
		Me.btLoadBG = New System.Windows.Forms.Button
		Me.picBGLayer = New System.Windows.Forms.PictureBox
		Me.btCreate = New System.Windows.Forms.Button
		Me.label3 = New System.Windows.Forms.Label
		Me.tbSavePath = New System.Windows.Forms.TextBox
		Me.label2 = New System.Windows.Forms.Label
		Me.tbSourceLogo = New System.Windows.Forms.TextBox
		Me.tabDtLogoPack = New System.Windows.Forms.TabPage
		Me.button4 = New System.Windows.Forms.Button
		Me.button3 = New System.Windows.Forms.Button
		Me.groupBox5 = New System.Windows.Forms.GroupBox
		Me.linkLabel1 = New System.Windows.Forms.LinkLabel
		Me.label15 = New System.Windows.Forms.Label
		Me.btDTCreate = New System.Windows.Forms.Button
		Me.label13 = New System.Windows.Forms.Label
		Me.tbDTOutput = New System.Windows.Forms.TextBox
		Me.label14 = New System.Windows.Forms.Label
		Me.tbDTSourceLogos = New System.Windows.Forms.TextBox
		Me.groupBox1 = New System.Windows.Forms.GroupBox
		Me.tbDTOffset = New System.Windows.Forms.MaskedTextBox
		Me.tbDTHeight = New System.Windows.Forms.MaskedTextBox
		Me.tbDTWidth = New System.Windows.Forms.MaskedTextBox
		Me.label10 = New System.Windows.Forms.Label
		Me.label11 = New System.Windows.Forms.Label
		Me.label12 = New System.Windows.Forms.Label
		Me.maskedTextBox1 = New System.Windows.Forms.MaskedTextBox
		Me.maskedTextBox2 = New System.Windows.Forms.MaskedTextBox
		Me.maskedTextBox3 = New System.Windows.Forms.MaskedTextBox
		Me.label7 = New System.Windows.Forms.Label
		Me.label8 = New System.Windows.Forms.Label
		Me.label9 = New System.Windows.Forms.Label
		Me.linkLabel2 = New System.Windows.Forms.LinkLabel
		CType(Me.pictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
		Me.tabControl1.SuspendLayout
		Me.tabLogo.SuspendLayout
		Me.groupBox3.SuspendLayout
		CType(Me.picOverlayLayer,System.ComponentModel.ISupportInitialize).BeginInit
		Me.groupBox4.SuspendLayout
		Me.groupBox2.SuspendLayout
		CType(Me.picBGLayer,System.ComponentModel.ISupportInitialize).BeginInit
		Me.tabDtLogoPack.SuspendLayout
		Me.groupBox5.SuspendLayout
		Me.groupBox1.SuspendLayout
		Me.SuspendLayout
		'
		'tbSourceFiles
		'
		Me.tbSourceFiles.Location = New System.Drawing.Point(87, 51)
		Me.tbSourceFiles.Name = "tbSourceFiles"
		Me.tbSourceFiles.Size = New System.Drawing.Size(248, 20)
		Me.tbSourceFiles.TabIndex = 1
		'
		'buttonOpenSourceFolder
		'
		Me.buttonOpenSourceFolder.Location = New System.Drawing.Point(341, 51)
		Me.buttonOpenSourceFolder.Name = "buttonOpenSourceFolder"
		Me.buttonOpenSourceFolder.Size = New System.Drawing.Size(26, 20)
		Me.buttonOpenSourceFolder.TabIndex = 2
		Me.buttonOpenSourceFolder.Text = "..."
		Me.buttonOpenSourceFolder.UseVisualStyleBackColor = true
		'
		'label1
		'
		Me.label1.AutoSize = true
		Me.label1.Location = New System.Drawing.Point(12, 54)
		Me.label1.Name = "label1"
		Me.label1.Size = New System.Drawing.Size(68, 13)
		Me.label1.TabIndex = 3
		Me.label1.Text = "Source path:"
		'
		'pictureBox1
		'
		Me.pictureBox1.BackgroundImage = CType(resources.GetObject("pictureBox1.BackgroundImage"),System.Drawing.Image)
		Me.pictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
		Me.pictureBox1.Location = New System.Drawing.Point(-6, -5)
		Me.pictureBox1.Name = "pictureBox1"
		Me.pictureBox1.Size = New System.Drawing.Size(593, 99)
		Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.pictureBox1.TabIndex = 6
		Me.pictureBox1.TabStop = false
		'
		'tabControl1
		'
		Me.tabControl1.Controls.Add(Me.tabLogo)
		Me.tabControl1.Controls.Add(Me.tabDtLogoPack)
		Me.tabControl1.Location = New System.Drawing.Point(12, 97)
		Me.tabControl1.Name = "tabControl1"
		Me.tabControl1.SelectedIndex = 0
		Me.tabControl1.Size = New System.Drawing.Size(557, 334)
		Me.tabControl1.TabIndex = 7
		'
		'tabLogo
		'
		Me.tabLogo.BackColor = System.Drawing.SystemColors.Control
		Me.tabLogo.Controls.Add(Me.button2)
		Me.tabLogo.Controls.Add(Me.button1)
		Me.tabLogo.Controls.Add(Me.groupBox3)
		Me.tabLogo.Controls.Add(Me.groupBox4)
		Me.tabLogo.Controls.Add(Me.groupBox2)
		Me.tabLogo.Controls.Add(Me.btCreate)
		Me.tabLogo.Controls.Add(Me.label3)
		Me.tabLogo.Controls.Add(Me.tbSavePath)
		Me.tabLogo.Controls.Add(Me.label2)
		Me.tabLogo.Controls.Add(Me.tbSourceLogo)
		Me.tabLogo.Location = New System.Drawing.Point(4, 22)
		Me.tabLogo.Name = "tabLogo"
		Me.tabLogo.Padding = New System.Windows.Forms.Padding(3)
		Me.tabLogo.Size = New System.Drawing.Size(549, 308)
		Me.tabLogo.TabIndex = 0
		Me.tabLogo.Text = "Create Logo"
		'
		'button2
		'
		Me.button2.Location = New System.Drawing.Point(387, 268)
		Me.button2.Name = "button2"
		Me.button2.Size = New System.Drawing.Size(20, 20)
		Me.button2.TabIndex = 6
		Me.button2.Text = "..."
		Me.button2.UseVisualStyleBackColor = true
		AddHandler Me.button2.Click, AddressOf Me.Button2Click
		'
		'button1
		'
		Me.button1.Location = New System.Drawing.Point(505, 26)
		Me.button1.Name = "button1"
		Me.button1.Size = New System.Drawing.Size(20, 20)
		Me.button1.TabIndex = 5
		Me.button1.Text = "..."
		Me.button1.UseVisualStyleBackColor = true
		AddHandler Me.button1.Click, AddressOf Me.Button1Click
		'
		'groupBox3
		'
		Me.groupBox3.Controls.Add(Me.btLoadOverlay)
		Me.groupBox3.Controls.Add(Me.picOverlayLayer)
		Me.groupBox3.Location = New System.Drawing.Point(195, 80)
		Me.groupBox3.Name = "groupBox3"
		Me.groupBox3.Size = New System.Drawing.Size(162, 161)
		Me.groupBox3.TabIndex = 2
		Me.groupBox3.TabStop = false
		Me.groupBox3.Text = "Overlay layer"
		'
		'btLoadOverlay
		'
		Me.btLoadOverlay.Location = New System.Drawing.Point(7, 130)
		Me.btLoadOverlay.Name = "btLoadOverlay"
		Me.btLoadOverlay.Size = New System.Drawing.Size(147, 24)
		Me.btLoadOverlay.TabIndex = 1
		Me.btLoadOverlay.Text = "Open image"
		Me.btLoadOverlay.UseVisualStyleBackColor = true
		AddHandler Me.btLoadOverlay.Click, AddressOf Me.BtLoadOverlayClick
		'
		'picOverlayLayer
		'
		Me.picOverlayLayer.Location = New System.Drawing.Point(31, 24)
		Me.picOverlayLayer.Name = "picOverlayLayer"
		Me.picOverlayLayer.Size = New System.Drawing.Size(100, 100)
		Me.picOverlayLayer.TabIndex = 0
		Me.picOverlayLayer.TabStop = false
		'
		'groupBox4
		'
		Me.groupBox4.Controls.Add(Me.tbOffset)
		Me.groupBox4.Controls.Add(Me.tbHeight)
		Me.groupBox4.Controls.Add(Me.tbWidth)
		Me.groupBox4.Controls.Add(Me.label4)
		Me.groupBox4.Controls.Add(Me.label6)
		Me.groupBox4.Controls.Add(Me.label5)
		Me.groupBox4.Location = New System.Drawing.Point(363, 80)
		Me.groupBox4.Name = "groupBox4"
		Me.groupBox4.Size = New System.Drawing.Size(162, 161)
		Me.groupBox4.TabIndex = 3
		Me.groupBox4.TabStop = false
		Me.groupBox4.Text = "Logo size"
		'
		'tbOffset
		'
		Me.tbOffset.Location = New System.Drawing.Point(95, 92)
		Me.tbOffset.Name = "tbOffset"
		Me.tbOffset.Size = New System.Drawing.Size(47, 20)
		Me.tbOffset.TabIndex = 12
		'
		'tbHeight
		'
		Me.tbHeight.Location = New System.Drawing.Point(95, 59)
		Me.tbHeight.Name = "tbHeight"
		Me.tbHeight.Size = New System.Drawing.Size(47, 20)
		Me.tbHeight.TabIndex = 11
		'
		'tbWidth
		'
		Me.tbWidth.Location = New System.Drawing.Point(95, 26)
		Me.tbWidth.Name = "tbWidth"
		Me.tbWidth.Size = New System.Drawing.Size(47, 20)
		Me.tbWidth.TabIndex = 10
		'
		'label4
		'
		Me.label4.AutoSize = true
		Me.label4.Location = New System.Drawing.Point(21, 29)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(38, 13)
		Me.label4.TabIndex = 9
		Me.label4.Text = "Width:"
		'
		'label6
		'
		Me.label6.AutoSize = true
		Me.label6.Location = New System.Drawing.Point(21, 95)
		Me.label6.Name = "label6"
		Me.label6.Size = New System.Drawing.Size(65, 13)
		Me.label6.TabIndex = 8
		Me.label6.Text = "Logo Offset:"
		'
		'label5
		'
		Me.label5.AutoSize = true
		Me.label5.Location = New System.Drawing.Point(21, 62)
		Me.label5.Name = "label5"
		Me.label5.Size = New System.Drawing.Size(41, 13)
		Me.label5.TabIndex = 7
		Me.label5.Text = "Height:"
		'
		'groupBox2
		'
		Me.groupBox2.BackColor = System.Drawing.SystemColors.Control
		Me.groupBox2.Controls.Add(Me.btLoadBG)
		Me.groupBox2.Controls.Add(Me.picBGLayer)
		Me.groupBox2.Location = New System.Drawing.Point(27, 80)
		Me.groupBox2.Name = "groupBox2"
		Me.groupBox2.Size = New System.Drawing.Size(162, 161)
		Me.groupBox2.TabIndex = 1
		Me.groupBox2.TabStop = false
		Me.groupBox2.Text = "Background layer"
		'
		'btLoadBG
		'
		Me.btLoadBG.Location = New System.Drawing.Point(7, 130)
		Me.btLoadBG.Name = "btLoadBG"
		Me.btLoadBG.Size = New System.Drawing.Size(147, 24)
		Me.btLoadBG.TabIndex = 1
		Me.btLoadBG.Text = "Open image"
		Me.btLoadBG.UseVisualStyleBackColor = true
		AddHandler Me.btLoadBG.Click, AddressOf Me.BtLoadBGClick
		'
		'picBGLayer
		'
		Me.picBGLayer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
		Me.picBGLayer.Location = New System.Drawing.Point(31, 24)
		Me.picBGLayer.Name = "picBGLayer"
		Me.picBGLayer.Size = New System.Drawing.Size(100, 100)
		Me.picBGLayer.TabIndex = 0
		Me.picBGLayer.TabStop = false
		'
		'btCreate
		'
		Me.btCreate.Location = New System.Drawing.Point(413, 257)
		Me.btCreate.Name = "btCreate"
		Me.btCreate.Size = New System.Drawing.Size(112, 40)
		Me.btCreate.TabIndex = 4
		Me.btCreate.Text = "Create logos"
		Me.btCreate.UseVisualStyleBackColor = true
		AddHandler Me.btCreate.Click, AddressOf Me.BtCreateClick
		'
		'label3
		'
		Me.label3.AutoSize = true
		Me.label3.Location = New System.Drawing.Point(27, 268)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(59, 13)
		Me.label3.TabIndex = 3
		Me.label3.Text = "Save path:"
		'
		'tbSavePath
		'
		Me.tbSavePath.Location = New System.Drawing.Point(106, 268)
		Me.tbSavePath.Name = "tbSavePath"
		Me.tbSavePath.Size = New System.Drawing.Size(275, 20)
		Me.tbSavePath.TabIndex = 2
		'
		'label2
		'
		Me.label2.AutoSize = true
		Me.label2.Location = New System.Drawing.Point(27, 29)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(73, 13)
		Me.label2.TabIndex = 1
		Me.label2.Text = "Sources path:"
		'
		'tbSourceLogo
		'
		Me.tbSourceLogo.Location = New System.Drawing.Point(106, 26)
		Me.tbSourceLogo.Name = "tbSourceLogo"
		Me.tbSourceLogo.Size = New System.Drawing.Size(393, 20)
		Me.tbSourceLogo.TabIndex = 0
		'
		'tabDtLogoPack
		'
		Me.tabDtLogoPack.Controls.Add(Me.button4)
		Me.tabDtLogoPack.Controls.Add(Me.button3)
		Me.tabDtLogoPack.Controls.Add(Me.groupBox5)
		Me.tabDtLogoPack.Controls.Add(Me.btDTCreate)
		Me.tabDtLogoPack.Controls.Add(Me.label13)
		Me.tabDtLogoPack.Controls.Add(Me.tbDTOutput)
		Me.tabDtLogoPack.Controls.Add(Me.label14)
		Me.tabDtLogoPack.Controls.Add(Me.tbDTSourceLogos)
		Me.tabDtLogoPack.Controls.Add(Me.groupBox1)
		Me.tabDtLogoPack.Location = New System.Drawing.Point(4, 22)
		Me.tabDtLogoPack.Name = "tabDtLogoPack"
		Me.tabDtLogoPack.Padding = New System.Windows.Forms.Padding(3)
		Me.tabDtLogoPack.Size = New System.Drawing.Size(549, 308)
		Me.tabDtLogoPack.TabIndex = 1
		Me.tabDtLogoPack.Text = "Deutsches Logo Pack"
		Me.tabDtLogoPack.UseVisualStyleBackColor = true
		'
		'button4
		'
		Me.button4.Location = New System.Drawing.Point(503, 19)
		Me.button4.Name = "button4"
		Me.button4.Size = New System.Drawing.Size(20, 20)
		Me.button4.TabIndex = 12
		Me.button4.Text = "..."
		Me.button4.UseVisualStyleBackColor = true
		AddHandler Me.button4.Click, AddressOf Me.Button4Click
		'
		'button3
		'
		Me.button3.Location = New System.Drawing.Point(385, 261)
		Me.button3.Name = "button3"
		Me.button3.Size = New System.Drawing.Size(20, 20)
		Me.button3.TabIndex = 11
		Me.button3.Text = "..."
		Me.button3.UseVisualStyleBackColor = true
		AddHandler Me.button3.Click, AddressOf Me.Button3Click
		'
		'groupBox5
		'
		Me.groupBox5.Controls.Add(Me.linkLabel1)
		Me.groupBox5.Controls.Add(Me.label15)
		Me.groupBox5.Location = New System.Drawing.Point(217, 62)
		Me.groupBox5.Name = "groupBox5"
		Me.groupBox5.Size = New System.Drawing.Size(306, 161)
		Me.groupBox5.TabIndex = 10
		Me.groupBox5.TabStop = false
		Me.groupBox5.Text = "Describtion"
		'
		'linkLabel1
		'
		Me.linkLabel1.AutoSize = true
		Me.linkLabel1.Location = New System.Drawing.Point(9, 82)
		Me.linkLabel1.Name = "linkLabel1"
		Me.linkLabel1.Size = New System.Drawing.Size(113, 13)
		Me.linkLabel1.TabIndex = 1
		Me.linkLabel1.TabStop = true
		Me.linkLabel1.Text = "Deutsches Logo Pack"
		AddHandler Me.linkLabel1.LinkClicked, AddressOf Me.LinkLabel1LinkClicked
		'
		'label15
		'
		Me.label15.AutoSize = true
		Me.label15.Location = New System.Drawing.Point(6, 24)
		Me.label15.Name = "label15"
		Me.label15.Size = New System.Drawing.Size(293, 39)
		Me.label15.TabIndex = 0
		Me.label15.Text = "This function is especially for the ""Deutsches Logo Pack""." & vbCrLf & " It creates al"& _ 
			"l different designs (simple, klassisch and modern)" & vbCrLf & " at once."
		'
		'btDTCreate
		'
		Me.btDTCreate.Location = New System.Drawing.Point(411, 250)
		Me.btDTCreate.Name = "btDTCreate"
		Me.btDTCreate.Size = New System.Drawing.Size(112, 40)
		Me.btDTCreate.TabIndex = 9
		Me.btDTCreate.Text = "Create logos"
		Me.btDTCreate.UseVisualStyleBackColor = true
		AddHandler Me.btDTCreate.Click, AddressOf Me.BtDTCreateClick
		'
		'label13
		'
		Me.label13.AutoSize = true
		Me.label13.Location = New System.Drawing.Point(25, 261)
		Me.label13.Name = "label13"
		Me.label13.Size = New System.Drawing.Size(59, 13)
		Me.label13.TabIndex = 8
		Me.label13.Text = "Save path:"
		'
		'tbDTOutput
		'
		Me.tbDTOutput.Location = New System.Drawing.Point(104, 261)
		Me.tbDTOutput.Name = "tbDTOutput"
		Me.tbDTOutput.Size = New System.Drawing.Size(275, 20)
		Me.tbDTOutput.TabIndex = 7
		'
		'label14
		'
		Me.label14.AutoSize = true
		Me.label14.Location = New System.Drawing.Point(25, 22)
		Me.label14.Name = "label14"
		Me.label14.Size = New System.Drawing.Size(73, 13)
		Me.label14.TabIndex = 6
		Me.label14.Text = "Sources path:"
		'
		'tbDTSourceLogos
		'
		Me.tbDTSourceLogos.Location = New System.Drawing.Point(104, 19)
		Me.tbDTSourceLogos.Name = "tbDTSourceLogos"
		Me.tbDTSourceLogos.Size = New System.Drawing.Size(393, 20)
		Me.tbDTSourceLogos.TabIndex = 5
		'
		'groupBox1
		'
		Me.groupBox1.Controls.Add(Me.tbDTOffset)
		Me.groupBox1.Controls.Add(Me.tbDTHeight)
		Me.groupBox1.Controls.Add(Me.tbDTWidth)
		Me.groupBox1.Controls.Add(Me.label10)
		Me.groupBox1.Controls.Add(Me.label11)
		Me.groupBox1.Controls.Add(Me.label12)
		Me.groupBox1.Location = New System.Drawing.Point(25, 62)
		Me.groupBox1.Name = "groupBox1"
		Me.groupBox1.Size = New System.Drawing.Size(162, 161)
		Me.groupBox1.TabIndex = 4
		Me.groupBox1.TabStop = false
		Me.groupBox1.Text = "Logo size"
		'
		'tbDTOffset
		'
		Me.tbDTOffset.Location = New System.Drawing.Point(95, 92)
		Me.tbDTOffset.Name = "tbDTOffset"
		Me.tbDTOffset.Size = New System.Drawing.Size(47, 20)
		Me.tbDTOffset.TabIndex = 12
		'
		'tbDTHeight
		'
		Me.tbDTHeight.Location = New System.Drawing.Point(95, 59)
		Me.tbDTHeight.Name = "tbDTHeight"
		Me.tbDTHeight.Size = New System.Drawing.Size(47, 20)
		Me.tbDTHeight.TabIndex = 11
		'
		'tbDTWidth
		'
		Me.tbDTWidth.Location = New System.Drawing.Point(95, 26)
		Me.tbDTWidth.Name = "tbDTWidth"
		Me.tbDTWidth.Size = New System.Drawing.Size(47, 20)
		Me.tbDTWidth.TabIndex = 10
		'
		'label10
		'
		Me.label10.AutoSize = true
		Me.label10.Location = New System.Drawing.Point(21, 29)
		Me.label10.Name = "label10"
		Me.label10.Size = New System.Drawing.Size(38, 13)
		Me.label10.TabIndex = 9
		Me.label10.Text = "Width:"
		'
		'label11
		'
		Me.label11.AutoSize = true
		Me.label11.Location = New System.Drawing.Point(21, 95)
		Me.label11.Name = "label11"
		Me.label11.Size = New System.Drawing.Size(65, 13)
		Me.label11.TabIndex = 8
		Me.label11.Text = "Logo Offset:"
		'
		'label12
		'
		Me.label12.AutoSize = true
		Me.label12.Location = New System.Drawing.Point(21, 62)
		Me.label12.Name = "label12"
		Me.label12.Size = New System.Drawing.Size(41, 13)
		Me.label12.TabIndex = 7
		Me.label12.Text = "Height:"
		'
		'maskedTextBox1
		'
		Me.maskedTextBox1.Location = New System.Drawing.Point(95, 92)
		Me.maskedTextBox1.Name = "maskedTextBox1"
		Me.maskedTextBox1.Size = New System.Drawing.Size(47, 20)
		Me.maskedTextBox1.TabIndex = 12
		'
		'maskedTextBox2
		'
		Me.maskedTextBox2.Location = New System.Drawing.Point(95, 59)
		Me.maskedTextBox2.Name = "maskedTextBox2"
		Me.maskedTextBox2.Size = New System.Drawing.Size(47, 20)
		Me.maskedTextBox2.TabIndex = 11
		'
		'maskedTextBox3
		'
		Me.maskedTextBox3.Location = New System.Drawing.Point(95, 26)
		Me.maskedTextBox3.Name = "maskedTextBox3"
		Me.maskedTextBox3.Size = New System.Drawing.Size(47, 20)
		Me.maskedTextBox3.TabIndex = 10
		'
		'label7
		'
		Me.label7.AutoSize = true
		Me.label7.Location = New System.Drawing.Point(21, 29)
		Me.label7.Name = "label7"
		Me.label7.Size = New System.Drawing.Size(38, 13)
		Me.label7.TabIndex = 9
		Me.label7.Text = "Width:"
		'
		'label8
		'
		Me.label8.AutoSize = true
		Me.label8.Location = New System.Drawing.Point(21, 95)
		Me.label8.Name = "label8"
		Me.label8.Size = New System.Drawing.Size(65, 13)
		Me.label8.TabIndex = 8
		Me.label8.Text = "Logo Offset:"
		'
		'label9
		'
		Me.label9.AutoSize = true
		Me.label9.Location = New System.Drawing.Point(21, 62)
		Me.label9.Name = "label9"
		Me.label9.Size = New System.Drawing.Size(41, 13)
		Me.label9.TabIndex = 7
		Me.label9.Text = "Height:"
		'
		'linkLabel2
		'
		Me.linkLabel2.AutoSize = true
		Me.linkLabel2.Location = New System.Drawing.Point(388, 434)
		Me.linkLabel2.Name = "linkLabel2"
		Me.linkLabel2.Size = New System.Drawing.Size(181, 13)
		Me.linkLabel2.TabIndex = 8
		Me.linkLabel2.TabStop = true
		Me.linkLabel2.Text = "Instruction can be found in the Wiki !"
		AddHandler Me.linkLabel2.LinkClicked, AddressOf Me.LinkLabel2LinkClicked
		'
		'MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(581, 451)
		Me.Controls.Add(Me.linkLabel2)
		Me.Controls.Add(Me.tabControl1)
		Me.Controls.Add(Me.pictureBox1)
		Me.Controls.Add(Me.label1)
		Me.Controls.Add(Me.buttonOpenSourceFolder)
		Me.Controls.Add(Me.tbSourceFiles)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "MainForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "MPLogoCreator v1.0"
		AddHandler Load, AddressOf Me.MainFormLoad
		CType(Me.pictureBox1,System.ComponentModel.ISupportInitialize).EndInit
		Me.tabControl1.ResumeLayout(false)
		Me.tabLogo.ResumeLayout(false)
		Me.tabLogo.PerformLayout
		Me.groupBox3.ResumeLayout(false)
		CType(Me.picOverlayLayer,System.ComponentModel.ISupportInitialize).EndInit
		Me.groupBox4.ResumeLayout(false)
		Me.groupBox4.PerformLayout
		Me.groupBox2.ResumeLayout(false)
		CType(Me.picBGLayer,System.ComponentModel.ISupportInitialize).EndInit
		Me.tabDtLogoPack.ResumeLayout(false)
		Me.tabDtLogoPack.PerformLayout
		Me.groupBox5.ResumeLayout(false)
		Me.groupBox5.PerformLayout
		Me.groupBox1.ResumeLayout(false)
		Me.groupBox1.PerformLayout
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private button3 As System.Windows.Forms.Button
	Private button4 As System.Windows.Forms.Button
	Private button2 As System.Windows.Forms.Button
	Private button1 As System.Windows.Forms.Button
	Private linkLabel2 As System.Windows.Forms.LinkLabel
	Private linkLabel1 As System.Windows.Forms.LinkLabel
	Private label15 As System.Windows.Forms.Label
	Private groupBox5 As System.Windows.Forms.GroupBox
	Private label9 As System.Windows.Forms.Label
	Private label8 As System.Windows.Forms.Label
	Private label7 As System.Windows.Forms.Label
	Private maskedTextBox3 As System.Windows.Forms.MaskedTextBox
	Private maskedTextBox2 As System.Windows.Forms.MaskedTextBox
	Private maskedTextBox1 As System.Windows.Forms.MaskedTextBox
	Private label12 As System.Windows.Forms.Label
	Private label11 As System.Windows.Forms.Label
	Private label10 As System.Windows.Forms.Label
	Private tbDTWidth As System.Windows.Forms.MaskedTextBox
	Private tbDTHeight As System.Windows.Forms.MaskedTextBox
	Private tbDTOffset As System.Windows.Forms.MaskedTextBox
	Private groupBox1 As System.Windows.Forms.GroupBox
	Private tbDTSourceLogos As System.Windows.Forms.TextBox
	Private label14 As System.Windows.Forms.Label
	Private tbDTOutput As System.Windows.Forms.TextBox
	Private label13 As System.Windows.Forms.Label
	Private btDTCreate As System.Windows.Forms.Button
	Private btCreate As System.Windows.Forms.Button
	Private btLoadOverlay As System.Windows.Forms.Button
	Private picOverlayLayer As System.Windows.Forms.PictureBox
	Private btLoadBG As System.Windows.Forms.Button
	Private picBGLayer As System.Windows.Forms.PictureBox
	Private tbWidth As System.Windows.Forms.MaskedTextBox
	Private tbOffset As System.Windows.Forms.MaskedTextBox
	Private tbHeight As System.Windows.Forms.MaskedTextBox
	Private label5 As System.Windows.Forms.Label
	Private label6 As System.Windows.Forms.Label
	Private label4 As System.Windows.Forms.Label
	Private groupBox2 As System.Windows.Forms.GroupBox
	Private groupBox3 As System.Windows.Forms.GroupBox
	Private groupBox4 As System.Windows.Forms.GroupBox
	Private tbSourceLogo As System.Windows.Forms.TextBox
	Private label2 As System.Windows.Forms.Label
	Private tbSavePath As System.Windows.Forms.TextBox
	Private label3 As System.Windows.Forms.Label
	Private tabLogo As System.Windows.Forms.TabPage
	Private tabDtLogoPack As System.Windows.Forms.TabPage
	Private WithEvents tabControl1 As System.Windows.Forms.TabControl
	Private pictureBox1 As System.Windows.Forms.PictureBox
	Private buttonOpenSourceFolder As System.Windows.Forms.Button
	Private label1 As System.Windows.Forms.Label
	Private tbSourceFiles As System.Windows.Forms.TextBox
End Class
