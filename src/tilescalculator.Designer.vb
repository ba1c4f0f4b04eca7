<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class tilescalculator
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public CmDialog1Save As System.Windows.Forms.SaveFileDialog
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tilescalculator))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._calcolo_2 = New System.Windows.Forms.Button
        Me._calcolo_1 = New System.Windows.Forms.Button
        Me._calcolo_0 = New System.Windows.Forms.Button
        Me.CmDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.larghezzaarea = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.bordertilesnumbermq = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.surfacetilesmq = New System.Windows.Forms.Label
        Me.bordertilesnumber = New System.Windows.Forms.Label
        Me.surfacetilesnumber = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.larghezzatiles = New System.Windows.Forms.ComboBox
        Me.lunghezzatiles = New System.Windows.Forms.ComboBox
        Me.spessorefuga = New System.Windows.Forms.ComboBox
        Me.lunghezzaarea = New System.Windows.Forms.TextBox
        Me.Line9 = New System.Windows.Forms.Label
        Me.Line8 = New System.Windows.Forms.Label
        Me.Line7 = New System.Windows.Forms.Label
        Me.Line6 = New System.Windows.Forms.Label
        Me.Line5 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.calcolo = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PrintForm2 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.menu0 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu01 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu0100 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu0101 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu02 = New System.Windows.Forms.ToolStripSeparator
        Me.menu03 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu04 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu05 = New System.Windows.Forms.ToolStripSeparator
        Me.menu06 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu07 = New System.Windows.Forms.ToolStripSeparator
        Me.menu08 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu080 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu081 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu082 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu083 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu084 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu085 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu09 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu010 = New System.Windows.Forms.ToolStripSeparator
        Me.menu011 = New System.Windows.Forms.ToolStripMenuItem
        Me.Label14 = New System.Windows.Forms.Label
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        '_calcolo_2
        '
        Me._calcolo_2.BackColor = System.Drawing.Color.Transparent
        Me._calcolo_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me._calcolo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._calcolo_2.ForeColor = System.Drawing.Color.Transparent
        Me._calcolo_2.Image = CType(resources.GetObject("_calcolo_2.Image"), System.Drawing.Image)
        Me.calcolo.SetIndex(Me._calcolo_2, CType(2, Short))
        Me._calcolo_2.Location = New System.Drawing.Point(169, 260)
        Me._calcolo_2.Name = "_calcolo_2"
        Me._calcolo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._calcolo_2.Size = New System.Drawing.Size(33, 40)
        Me._calcolo_2.TabIndex = 7
        Me._calcolo_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me._calcolo_2, "Calculate +10%")
        Me._calcolo_2.UseVisualStyleBackColor = False
        '
        '_calcolo_1
        '
        Me._calcolo_1.BackColor = System.Drawing.Color.Transparent
        Me._calcolo_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me._calcolo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._calcolo_1.ForeColor = System.Drawing.Color.Transparent
        Me._calcolo_1.Image = CType(resources.GetObject("_calcolo_1.Image"), System.Drawing.Image)
        Me.calcolo.SetIndex(Me._calcolo_1, CType(1, Short))
        Me._calcolo_1.Location = New System.Drawing.Point(103, 260)
        Me._calcolo_1.Name = "_calcolo_1"
        Me._calcolo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._calcolo_1.Size = New System.Drawing.Size(33, 40)
        Me._calcolo_1.TabIndex = 6
        Me._calcolo_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me._calcolo_1, "Calculate +5%")
        Me._calcolo_1.UseVisualStyleBackColor = False
        '
        '_calcolo_0
        '
        Me._calcolo_0.BackColor = System.Drawing.Color.Transparent
        Me._calcolo_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me._calcolo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._calcolo_0.ForeColor = System.Drawing.Color.Transparent
        Me._calcolo_0.Image = CType(resources.GetObject("_calcolo_0.Image"), System.Drawing.Image)
        Me.calcolo.SetIndex(Me._calcolo_0, CType(0, Short))
        Me._calcolo_0.Location = New System.Drawing.Point(37, 260)
        Me._calcolo_0.Name = "_calcolo_0"
        Me._calcolo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._calcolo_0.Size = New System.Drawing.Size(33, 40)
        Me._calcolo_0.TabIndex = 5
        Me._calcolo_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me._calcolo_0, "Calculate +0%")
        Me._calcolo_0.UseVisualStyleBackColor = False
        '
        'larghezzaarea
        '
        Me.larghezzaarea.AcceptsReturn = True
        Me.larghezzaarea.BackColor = System.Drawing.Color.White
        Me.larghezzaarea.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.larghezzaarea.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.larghezzaarea.Location = New System.Drawing.Point(153, 56)
        Me.larghezzaarea.MaxLength = 0
        Me.larghezzaarea.Name = "larghezzaarea"
        Me.larghezzaarea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.larghezzaarea.Size = New System.Drawing.Size(57, 20)
        Me.larghezzaarea.TabIndex = 1
        Me.larghezzaarea.Text = "0,00"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(442, 360)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(20, 25)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = "m2"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(442, 338)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(20, 25)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "n."
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(249, 356)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(135, 18)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Border Tiles :"
        '
        'bordertilesnumbermq
        '
        Me.bordertilesnumbermq.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bordertilesnumbermq.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.bordertilesnumbermq.Cursor = System.Windows.Forms.Cursors.Default
        Me.bordertilesnumbermq.ForeColor = System.Drawing.Color.Blue
        Me.bordertilesnumbermq.Location = New System.Drawing.Point(385, 358)
        Me.bordertilesnumbermq.Name = "bordertilesnumbermq"
        Me.bordertilesnumbermq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bordertilesnumbermq.Size = New System.Drawing.Size(55, 18)
        Me.bordertilesnumbermq.TabIndex = 27
        Me.bordertilesnumbermq.Text = "0"
        Me.bordertilesnumbermq.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(442, 315)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(20, 25)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "m2"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(442, 293)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(20, 25)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "n."
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(249, 311)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(135, 18)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Surface Tiles :"
        '
        'surfacetilesmq
        '
        Me.surfacetilesmq.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.surfacetilesmq.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.surfacetilesmq.Cursor = System.Windows.Forms.Cursors.Default
        Me.surfacetilesmq.ForeColor = System.Drawing.Color.Blue
        Me.surfacetilesmq.Location = New System.Drawing.Point(385, 310)
        Me.surfacetilesmq.Name = "surfacetilesmq"
        Me.surfacetilesmq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.surfacetilesmq.Size = New System.Drawing.Size(55, 18)
        Me.surfacetilesmq.TabIndex = 23
        Me.surfacetilesmq.Text = "0"
        Me.surfacetilesmq.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'bordertilesnumber
        '
        Me.bordertilesnumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.bordertilesnumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.bordertilesnumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.bordertilesnumber.ForeColor = System.Drawing.Color.Blue
        Me.bordertilesnumber.Location = New System.Drawing.Point(385, 338)
        Me.bordertilesnumber.Name = "bordertilesnumber"
        Me.bordertilesnumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bordertilesnumber.Size = New System.Drawing.Size(55, 18)
        Me.bordertilesnumber.TabIndex = 22
        Me.bordertilesnumber.Text = "0"
        Me.bordertilesnumber.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'surfacetilesnumber
        '
        Me.surfacetilesnumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.surfacetilesnumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.surfacetilesnumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.surfacetilesnumber.ForeColor = System.Drawing.Color.Blue
        Me.surfacetilesnumber.Location = New System.Drawing.Point(385, 290)
        Me.surfacetilesnumber.Name = "surfacetilesnumber"
        Me.surfacetilesnumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.surfacetilesnumber.Size = New System.Drawing.Size(55, 18)
        Me.surfacetilesnumber.TabIndex = 21
        Me.surfacetilesnumber.Text = "0"
        Me.surfacetilesnumber.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(249, 338)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(135, 18)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Border Tiles :"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(249, 293)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(135, 18)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Surface Tiles :"
        '
        'larghezzatiles
        '
        Me.larghezzatiles.BackColor = System.Drawing.SystemColors.Window
        Me.larghezzatiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.larghezzatiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.larghezzatiles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.larghezzatiles.Items.AddRange(New Object() {"2", "2,5", "5", "10", "13", "15", "20", "25", "30", "33", "35", "40", "45", "50", "60", "80", "90", "120", "150"})
        Me.larghezzatiles.Location = New System.Drawing.Point(153, 112)
        Me.larghezzatiles.Name = "larghezzatiles"
        Me.larghezzatiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.larghezzatiles.Size = New System.Drawing.Size(57, 22)
        Me.larghezzatiles.TabIndex = 4
        '
        'lunghezzatiles
        '
        Me.lunghezzatiles.BackColor = System.Drawing.SystemColors.Window
        Me.lunghezzatiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.lunghezzatiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lunghezzatiles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lunghezzatiles.Items.AddRange(New Object() {"2", "2,5", "5", "10", "13", "15", "20", "25", "30", "33", "35", "40", "45", "50", "60", "80", "90", "120", "150"})
        Me.lunghezzatiles.Location = New System.Drawing.Point(153, 164)
        Me.lunghezzatiles.Name = "lunghezzatiles"
        Me.lunghezzatiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lunghezzatiles.Size = New System.Drawing.Size(57, 22)
        Me.lunghezzatiles.TabIndex = 3
        '
        'spessorefuga
        '
        Me.spessorefuga.BackColor = System.Drawing.SystemColors.Window
        Me.spessorefuga.Cursor = System.Windows.Forms.Cursors.Default
        Me.spessorefuga.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.spessorefuga.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spessorefuga.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.spessorefuga.Location = New System.Drawing.Point(153, 205)
        Me.spessorefuga.Name = "spessorefuga"
        Me.spessorefuga.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spessorefuga.Size = New System.Drawing.Size(57, 22)
        Me.spessorefuga.TabIndex = 2
        '
        'lunghezzaarea
        '
        Me.lunghezzaarea.AcceptsReturn = True
        Me.lunghezzaarea.BackColor = System.Drawing.Color.White
        Me.lunghezzaarea.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lunghezzaarea.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lunghezzaarea.Location = New System.Drawing.Point(153, 35)
        Me.lunghezzaarea.MaxLength = 0
        Me.lunghezzaarea.Name = "lunghezzaarea"
        Me.lunghezzaarea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lunghezzaarea.Size = New System.Drawing.Size(57, 20)
        Me.lunghezzaarea.TabIndex = 0
        Me.lunghezzaarea.Text = "0,00"
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.Color.White
        Me.Line9.Location = New System.Drawing.Point(100, 106)
        Me.Line9.Name = "Line9"
        Me.Line9.Size = New System.Drawing.Size(1, 84)
        Me.Line9.TabIndex = 50
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.Color.White
        Me.Line8.Location = New System.Drawing.Point(18, 102)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(80, 1)
        Me.Line8.TabIndex = 51
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.Color.White
        Me.Line7.Location = New System.Drawing.Point(60, 95)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(1, 4)
        Me.Line7.TabIndex = 52
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.Color.White
        Me.Line6.Location = New System.Drawing.Point(60, 97)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(44, 1)
        Me.Line6.TabIndex = 53
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.White
        Me.Line5.Location = New System.Drawing.Point(100, 151)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(10, 1)
        Me.Line5.TabIndex = 54
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.White
        Me.Line4.ForeColor = System.Drawing.Color.White
        Me.Line4.Location = New System.Drawing.Point(60, 194)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(1, 11)
        Me.Line4.TabIndex = 55
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(18, 192)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(80, 1)
        Me.Line1.TabIndex = 56
        '
        'Image3
        '
        Me.Image3.BackColor = System.Drawing.Color.White
        Me.Image3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(18, 104)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(80, 86)
        Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image3.TabIndex = 57
        Me.Image3.TabStop = False
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(203, 283)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(27, 16)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "+10%"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(137, 270)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(27, 16)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "+5%"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(71, 260)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(27, 16)
        Me.Label25.TabIndex = 31
        Me.Label25.Text = "+0%"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.White
        Me.Line2.ForeColor = System.Drawing.Color.White
        Me.Line2.Location = New System.Drawing.Point(27, 246)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(200, 1)
        Me.Line2.TabIndex = 59
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(210, 115)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(25, 18)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "cm"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(110, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(117, 18)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Tiles Width :"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(210, 166)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(25, 18)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "cm"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(110, 143)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(117, 18)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Tiles Lenght :"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(210, 207)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(25, 18)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "mm"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(210, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(25, 18)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "m"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(210, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(25, 18)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "m"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(24, 209)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(117, 18)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Joint Width :"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(47, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(100, 18)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Surface Width :"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(47, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(100, 18)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Surface Lenght :"
        '
        'calcolo
        '
        '
        'PrintForm1
        '
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'PrintForm2
        '
        Me.PrintForm2.Form = Me
        Me.PrintForm2.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm2.PrinterSettings = CType(resources.GetObject("PrintForm2.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm2.PrintFileName = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(303, 262)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 14)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Producets Result:"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu0})
        Me.ToolStrip1.Location = New System.Drawing.Point(150, 324)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(74, 25)
        Me.ToolStrip1.TabIndex = 62
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'menu0
        '
        Me.menu0.BackColor = System.Drawing.Color.Transparent
        Me.menu0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.menu0.Checked = True
        Me.menu0.CheckOnClick = True
        Me.menu0.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.menu0.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu01, Me.menu02, Me.menu03, Me.menu04, Me.menu05, Me.menu06, Me.menu07, Me.menu08, Me.menu09, Me.menu010, Me.menu011})
        Me.menu0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menu0.ForeColor = System.Drawing.Color.Yellow
        Me.menu0.Image = CType(resources.GetObject("menu0.Image"), System.Drawing.Image)
        Me.menu0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu0.Name = "menu0"
        Me.menu0.Size = New System.Drawing.Size(71, 25)
        Me.menu0.Text = "Opzioni"
        '
        'menu01
        '
        Me.menu01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu0100, Me.menu0101})
        Me.menu01.Image = CType(resources.GetObject("menu01.Image"), System.Drawing.Image)
        Me.menu01.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu01.Name = "menu01"
        Me.menu01.Size = New System.Drawing.Size(169, 22)
        Me.menu01.Text = "Sistema di misura"
        '
        'menu0100
        '
        Me.menu0100.Checked = True
        Me.menu0100.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu0100.Name = "menu0100"
        Me.menu0100.Size = New System.Drawing.Size(162, 22)
        Me.menu0100.Text = "Metrico (m)"
        '
        'menu0101
        '
        Me.menu0101.Name = "menu0101"
        Me.menu0101.Size = New System.Drawing.Size(162, 22)
        Me.menu0101.Text = "Anglosassone (ft)"
        '
        'menu02
        '
        Me.menu02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.menu02.Name = "menu02"
        Me.menu02.Size = New System.Drawing.Size(166, 6)
        '
        'menu03
        '
        Me.menu03.Image = CType(resources.GetObject("menu03.Image"), System.Drawing.Image)
        Me.menu03.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu03.Name = "menu03"
        Me.menu03.Size = New System.Drawing.Size(169, 22)
        Me.menu03.Text = "Esporta in clipboard"
        '
        'menu04
        '
        Me.menu04.Image = CType(resources.GetObject("menu04.Image"), System.Drawing.Image)
        Me.menu04.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu04.Name = "menu04"
        Me.menu04.Size = New System.Drawing.Size(169, 22)
        Me.menu04.Text = "Memorizza file .TXT"
        '
        'menu05
        '
        Me.menu05.Name = "menu05"
        Me.menu05.Size = New System.Drawing.Size(166, 6)
        '
        'menu06
        '
        Me.menu06.Image = CType(resources.GetObject("menu06.Image"), System.Drawing.Image)
        Me.menu06.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu06.Name = "menu06"
        Me.menu06.Size = New System.Drawing.Size(169, 22)
        Me.menu06.Text = "Stampa"
        '
        'menu07
        '
        Me.menu07.Name = "menu07"
        Me.menu07.Size = New System.Drawing.Size(166, 6)
        '
        'menu08
        '
        Me.menu08.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu080, Me.menu081, Me.menu082, Me.menu083, Me.menu084, Me.menu085})
        Me.menu08.Name = "menu08"
        Me.menu08.Size = New System.Drawing.Size(169, 22)
        Me.menu08.Text = "Lingue"
        '
        'menu080
        '
        Me.menu080.Checked = True
        Me.menu080.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu080.Image = CType(resources.GetObject("menu080.Image"), System.Drawing.Image)
        Me.menu080.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu080.Name = "menu080"
        Me.menu080.Size = New System.Drawing.Size(168, 22)
        Me.menu080.Text = "Italiano"
        '
        'menu081
        '
        Me.menu081.Image = CType(resources.GetObject("menu081.Image"), System.Drawing.Image)
        Me.menu081.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu081.Name = "menu081"
        Me.menu081.Size = New System.Drawing.Size(168, 22)
        Me.menu081.Text = "Français"
        '
        'menu082
        '
        Me.menu082.ForeColor = System.Drawing.Color.Black
        Me.menu082.Image = CType(resources.GetObject("menu082.Image"), System.Drawing.Image)
        Me.menu082.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu082.Name = "menu082"
        Me.menu082.Size = New System.Drawing.Size(168, 22)
        Me.menu082.Text = "English - American"
        '
        'menu083
        '
        Me.menu083.Image = CType(resources.GetObject("menu083.Image"), System.Drawing.Image)
        Me.menu083.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu083.Name = "menu083"
        Me.menu083.Size = New System.Drawing.Size(168, 22)
        Me.menu083.Text = "Deutsch"
        '
        'menu084
        '
        Me.menu084.Image = CType(resources.GetObject("menu084.Image"), System.Drawing.Image)
        Me.menu084.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu084.Name = "menu084"
        Me.menu084.Size = New System.Drawing.Size(168, 22)
        Me.menu084.Text = "Español"
        '
        'menu085
        '
        Me.menu085.Image = CType(resources.GetObject("menu085.Image"), System.Drawing.Image)
        Me.menu085.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu085.Name = "menu085"
        Me.menu085.Size = New System.Drawing.Size(168, 22)
        Me.menu085.Text = "Português"
        '
        'menu09
        '
        Me.menu09.Image = CType(resources.GetObject("menu09.Image"), System.Drawing.Image)
        Me.menu09.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.menu09.Name = "menu09"
        Me.menu09.Size = New System.Drawing.Size(169, 22)
        Me.menu09.Text = "Copyright"
        '
        'menu010
        '
        Me.menu010.Name = "menu010"
        Me.menu010.Size = New System.Drawing.Size(166, 6)
        '
        'menu011
        '
        Me.menu011.Image = CType(resources.GetObject("menu011.Image"), System.Drawing.Image)
        Me.menu011.Name = "menu011"
        Me.menu011.Size = New System.Drawing.Size(169, 22)
        Me.menu011.Text = "Uscita"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(83, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 14)
        Me.Label14.TabIndex = 63
        Me.Label14.Text = "Tiles Calculator"
        '
        'tilescalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(473, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.larghezzaarea)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me._calcolo_2)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me._calcolo_1)
        Me.Controls.Add(Me.bordertilesnumbermq)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me._calcolo_0)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.larghezzatiles)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lunghezzatiles)
        Me.Controls.Add(Me.surfacetilesmq)
        Me.Controls.Add(Me.bordertilesnumber)
        Me.Controls.Add(Me.spessorefuga)
        Me.Controls.Add(Me.surfacetilesnumber)
        Me.Controls.Add(Me.lunghezzaarea)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 49)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "tilescalculator"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tiles Calculator - TORTADOR DATA"
        Me.TransparencyKey = System.Drawing.Color.Red
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calcolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents larghezzaarea As System.Windows.Forms.TextBox
    Public WithEvents _calcolo_2 As System.Windows.Forms.Button
    Public WithEvents _calcolo_1 As System.Windows.Forms.Button
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents bordertilesnumbermq As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents surfacetilesmq As System.Windows.Forms.Label
    Public WithEvents bordertilesnumber As System.Windows.Forms.Label
    Public WithEvents surfacetilesnumber As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents _calcolo_0 As System.Windows.Forms.Button
    Public WithEvents larghezzatiles As System.Windows.Forms.ComboBox
    Public WithEvents lunghezzatiles As System.Windows.Forms.ComboBox
    Public WithEvents spessorefuga As System.Windows.Forms.ComboBox
    Public WithEvents lunghezzaarea As System.Windows.Forms.TextBox
    Public WithEvents Line9 As System.Windows.Forms.Label
    Public WithEvents Line8 As System.Windows.Forms.Label
    Public WithEvents Line7 As System.Windows.Forms.Label
    Public WithEvents Line6 As System.Windows.Forms.Label
    Public WithEvents Line5 As System.Windows.Forms.Label
    Public WithEvents Line4 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents calcolo As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PrintForm2 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Public WithEvents menu0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu01 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu0100 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu0101 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu02 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents menu03 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu04 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu05 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents menu06 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu07 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents menu08 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu080 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu081 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu082 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu083 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu084 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu085 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu09 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu010 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents menu011 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
#End Region 
End Class
