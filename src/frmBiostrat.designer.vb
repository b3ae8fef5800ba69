<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBiostrat
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents cmdColorPalette2 As Button
	Friend WithEvents chkSaveAsDefaultBiostrat As CheckBox
	Friend WithEvents Label2 As Label
	Friend WithEvents txtBiostratTextColor As TextBox
	Friend WithEvents optSecondaryComments As RadioButton
	Friend WithEvents optPrimaryTops As RadioButton
	Public WithEvents cmdViewDataFile As Button
	Public WithEvents txtHeader As TextBox
	Public WithEvents txtSourceFile As TextBox
	Public WithEvents txtXCoord As TextBox
	Public WithEvents Label1 As Label
	Public WithEvents cmdBrowse As Button
	Public WithEvents Label6 As Label
	Public WithEvents Label7 As Label
	Public WithEvents cmdLastX As Button
	Public WithEvents txtBiostratColumnWidth As TextBox
	Public WithEvents txtTextSize As TextBox
	Public WithEvents Label9 As Label
	Public WithEvents Label10 As Label
	Public WithEvents cmdDrawBiostrat As Button
	Public WithEvents cmdOK As Button
	Public WithEvents txtHeaderTextSize As TextBox
	Public WithEvents Label11 As Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBiostrat))
		cmdColorPalette2 = New Button
		chkSaveAsDefaultBiostrat = New CheckBox
		Label2 = New Label
		txtBiostratTextColor = New TextBox
		optSecondaryComments = New RadioButton
		optPrimaryTops = New RadioButton
		cmdViewDataFile = New Button
		txtHeader = New TextBox
		txtSourceFile = New TextBox
		txtXCoord = New TextBox
		Label1 = New Label
		cmdBrowse = New Button
		Label6 = New Label
		Label7 = New Label
		cmdLastX = New Button
		txtBiostratColumnWidth = New TextBox
		txtTextSize = New TextBox
		Label9 = New Label
		Label10 = New Label
		cmdDrawBiostrat = New Button
		cmdOK = New Button
		txtHeaderTextSize = New TextBox
		Label11 = New Label
		OpenFileDialog1 = New OpenFileDialog
		Me.SuspendLayout()
		'
		'cmdColorPalette2
		'
		cmdColorPalette2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		cmdColorPalette2.BackColor = System.Drawing.Color.Transparent
		cmdColorPalette2.BackgroundImage = CType(resources.GetObject("cmdColorPalette2.BackgroundImage"), System.Drawing.Image)
		cmdColorPalette2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		cmdColorPalette2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmdColorPalette2.Location = New System.Drawing.Point(641, 257)
		cmdColorPalette2.Margin = New Padding(0, 0, 0, 6)
		cmdColorPalette2.Name = "cmdColorPalette2"
		cmdColorPalette2.Size = New System.Drawing.Size(22, 10)
		cmdColorPalette2.TabIndex = 71
		cmdColorPalette2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		cmdColorPalette2.UseVisualStyleBackColor = False
		'
		'chkSaveAsDefaultBiostrat
		'
		chkSaveAsDefaultBiostrat.AutoSize = True
		chkSaveAsDefaultBiostrat.Checked = True
		chkSaveAsDefaultBiostrat.CheckState = System.Windows.Forms.CheckState.Checked
		chkSaveAsDefaultBiostrat.Location = New System.Drawing.Point(191, 309)
		chkSaveAsDefaultBiostrat.Name = "chkSaveAsDefaultBiostrat"
		chkSaveAsDefaultBiostrat.Size = New System.Drawing.Size(140, 17)
		chkSaveAsDefaultBiostrat.TabIndex = 70
		chkSaveAsDefaultBiostrat.Text = "Save as Default Biostrat"
		chkSaveAsDefaultBiostrat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		chkSaveAsDefaultBiostrat.UseVisualStyleBackColor = True
		'
		'Label2
		'
		Label2.AutoSize = True
		Label2.Location = New System.Drawing.Point(476, 257)
		Label2.Name = "Label2"
		Label2.Size = New System.Drawing.Size(67, 13)
		Label2.TabIndex = 69
		Label2.Text = "   Text Color:"
		Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtBiostratTextColor
		'
		txtBiostratTextColor.Location = New System.Drawing.Point(571, 253)
		txtBiostratTextColor.Name = "txtBiostratTextColor"
		txtBiostratTextColor.Size = New System.Drawing.Size(61, 20)
		txtBiostratTextColor.TabIndex = 68
		txtBiostratTextColor.Text = "5"
		'
		'optSecondaryComments
		'
		optSecondaryComments.AutoSize = True
		optSecondaryComments.FlatStyle = System.Windows.Forms.FlatStyle.System
		optSecondaryComments.Location = New System.Drawing.Point(94, 199)
		optSecondaryComments.Name = "optSecondaryComments"
		optSecondaryComments.Size = New System.Drawing.Size(134, 18)
		optSecondaryComments.TabIndex = 67
		optSecondaryComments.TabStop = True
		optSecondaryComments.Text = "Secondary Comments"
		optSecondaryComments.UseVisualStyleBackColor = True
		'
		'optPrimaryTops
		'
		optPrimaryTops.AutoSize = True
		optPrimaryTops.Checked = True
		optPrimaryTops.FlatStyle = System.Windows.Forms.FlatStyle.System
		optPrimaryTops.Location = New System.Drawing.Point(94, 162)
		optPrimaryTops.Name = "optPrimaryTops"
		optPrimaryTops.Size = New System.Drawing.Size(153, 18)
		optPrimaryTops.TabIndex = 66
		optPrimaryTops.TabStop = True
		optPrimaryTops.Text = "Primary Tops && Comments"
		optPrimaryTops.UseVisualStyleBackColor = True
		'
		'cmdViewDataFile
		'
		cmdViewDataFile.BackColor = System.Drawing.SystemColors.Control
		cmdViewDataFile.Cursor = System.Windows.Forms.Cursors.Default
		cmdViewDataFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmdViewDataFile.ForeColor = System.Drawing.SystemColors.ControlText
		cmdViewDataFile.Image = CType(resources.GetObject("cmdViewDataFile.Image"), System.Drawing.Image)
		cmdViewDataFile.Location = New System.Drawing.Point(597, 75)
		cmdViewDataFile.Name = "cmdViewDataFile"
		cmdViewDataFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmdViewDataFile.Size = New System.Drawing.Size(36, 30)
		cmdViewDataFile.TabIndex = 49
		cmdViewDataFile.UseVisualStyleBackColor = False
		'
		'txtHeader
		'
		txtHeader.AcceptsReturn = True
		txtHeader.BackColor = System.Drawing.SystemColors.Window
		txtHeader.Cursor = System.Windows.Forms.Cursors.IBeam
		txtHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txtHeader.ForeColor = System.Drawing.SystemColors.WindowText
		txtHeader.Location = New System.Drawing.Point(112, 38)
		txtHeader.MaxLength = 0
		txtHeader.Name = "txtHeader"
		txtHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
		txtHeader.Size = New System.Drawing.Size(210, 21)
		txtHeader.TabIndex = 50
		'
		'txtSourceFile
		'
		txtSourceFile.AcceptsReturn = True
		txtSourceFile.BackColor = System.Drawing.SystemColors.Window
		txtSourceFile.Cursor = System.Windows.Forms.Cursors.IBeam
		txtSourceFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txtSourceFile.ForeColor = System.Drawing.SystemColors.WindowText
		txtSourceFile.Location = New System.Drawing.Point(112, 78)
		txtSourceFile.MaxLength = 0
		txtSourceFile.Name = "txtSourceFile"
		txtSourceFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		txtSourceFile.Size = New System.Drawing.Size(414, 21)
		txtSourceFile.TabIndex = 51
		'
		'txtXCoord
		'
		txtXCoord.AcceptsReturn = True
		txtXCoord.BackColor = System.Drawing.SystemColors.Window
		txtXCoord.Cursor = System.Windows.Forms.Cursors.IBeam
		txtXCoord.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txtXCoord.ForeColor = System.Drawing.SystemColors.WindowText
		txtXCoord.Location = New System.Drawing.Point(407, 32)
		txtXCoord.MaxLength = 0
		txtXCoord.Name = "txtXCoord"
		txtXCoord.RightToLeft = System.Windows.Forms.RightToLeft.No
		txtXCoord.Size = New System.Drawing.Size(50, 21)
		txtXCoord.TabIndex = 52
		'
		'Label1
		'
		Label1.BackColor = System.Drawing.SystemColors.Control
		Label1.Cursor = System.Windows.Forms.Cursors.Default
		Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Label1.Location = New System.Drawing.Point(375, 35)
		Label1.Name = "Label1"
		Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label1.Size = New System.Drawing.Size(26, 21)
		Label1.TabIndex = 53
		Label1.Text = "X Coord:"
		Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'cmdBrowse
		'
		cmdBrowse.BackColor = System.Drawing.SystemColors.Control
		cmdBrowse.Cursor = System.Windows.Forms.Cursors.Default
		cmdBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmdBrowse.ForeColor = System.Drawing.SystemColors.ControlText
		cmdBrowse.Image = CType(resources.GetObject("cmdBrowse.Image"), System.Drawing.Image)
		cmdBrowse.Location = New System.Drawing.Point(542, 75)
		cmdBrowse.Name = "cmdBrowse"
		cmdBrowse.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmdBrowse.Size = New System.Drawing.Size(36, 30)
		cmdBrowse.TabIndex = 54
		cmdBrowse.UseVisualStyleBackColor = False
		'
		'Label6
		'
		Label6.BackColor = System.Drawing.SystemColors.Control
		Label6.Cursor = System.Windows.Forms.Cursors.Default
		Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Label6.Location = New System.Drawing.Point(12, 78)
		Label6.Name = "Label6"
		Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label6.Size = New System.Drawing.Size(90, 30)
		Label6.TabIndex = 55
		Label6.Text = "Source File:"
		Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label7
		'
		Label7.BackColor = System.Drawing.SystemColors.Control
		Label7.Cursor = System.Windows.Forms.Cursors.Default
		Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Label7.Location = New System.Drawing.Point(22, 38)
		Label7.Name = "Label7"
		Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label7.Size = New System.Drawing.Size(80, 30)
		Label7.TabIndex = 56
		Label7.Text = "Header:"
		Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'cmdLastX
		'
		cmdLastX.BackColor = System.Drawing.SystemColors.Control
		cmdLastX.Cursor = System.Windows.Forms.Cursors.Default
		cmdLastX.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmdLastX.ForeColor = System.Drawing.SystemColors.ControlText
		cmdLastX.Location = New System.Drawing.Point(463, 32)
		cmdLastX.Name = "cmdLastX"
		cmdLastX.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmdLastX.Size = New System.Drawing.Size(71, 24)
		cmdLastX.TabIndex = 57
		cmdLastX.Text = "Last X"
		cmdLastX.UseVisualStyleBackColor = False
		'
		'txtBiostratColumnWidth
		'
		txtBiostratColumnWidth.AcceptsReturn = True
		txtBiostratColumnWidth.BackColor = System.Drawing.SystemColors.Window
		txtBiostratColumnWidth.Cursor = System.Windows.Forms.Cursors.IBeam
		txtBiostratColumnWidth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txtBiostratColumnWidth.ForeColor = System.Drawing.SystemColors.WindowText
		txtBiostratColumnWidth.Location = New System.Drawing.Point(573, 145)
		txtBiostratColumnWidth.MaxLength = 0
		txtBiostratColumnWidth.Name = "txtBiostratColumnWidth"
		txtBiostratColumnWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
		txtBiostratColumnWidth.Size = New System.Drawing.Size(60, 21)
		txtBiostratColumnWidth.TabIndex = 58
		txtBiostratColumnWidth.Text = "4"
		'
		'txtTextSize
		'
		txtTextSize.AcceptsReturn = True
		txtTextSize.BackColor = System.Drawing.SystemColors.Window
		txtTextSize.Cursor = System.Windows.Forms.Cursors.IBeam
		txtTextSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txtTextSize.ForeColor = System.Drawing.SystemColors.WindowText
		txtTextSize.Location = New System.Drawing.Point(573, 181)
		txtTextSize.MaxLength = 0
		txtTextSize.Name = "txtTextSize"
		txtTextSize.RightToLeft = System.Windows.Forms.RightToLeft.No
		txtTextSize.Size = New System.Drawing.Size(60, 21)
		txtTextSize.TabIndex = 59
		txtTextSize.Text = ".11"
		'
		'Label9
		'
		Label9.BackColor = System.Drawing.SystemColors.Control
		Label9.Cursor = System.Windows.Forms.Cursors.Default
		Label9.FlatStyle = System.Windows.Forms.FlatStyle.System
		Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Label9.Location = New System.Drawing.Point(417, 149)
		Label9.Name = "Label9"
		Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label9.Size = New System.Drawing.Size(150, 20)
		Label9.TabIndex = 60
		Label9.Text = "Column Width (inches):"
		Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label10
		'
		Label10.BackColor = System.Drawing.SystemColors.Control
		Label10.Cursor = System.Windows.Forms.Cursors.Default
		Label10.FlatStyle = System.Windows.Forms.FlatStyle.System
		Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Label10.Location = New System.Drawing.Point(417, 187)
		Label10.Name = "Label10"
		Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label10.Size = New System.Drawing.Size(150, 20)
		Label10.TabIndex = 61
		Label10.Text = "Body Text Size: "
		Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cmdDrawBiostrat
		'
		cmdDrawBiostrat.BackColor = System.Drawing.SystemColors.Control
		cmdDrawBiostrat.Cursor = System.Windows.Forms.Cursors.Default
		cmdDrawBiostrat.FlatStyle = System.Windows.Forms.FlatStyle.System
		cmdDrawBiostrat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmdDrawBiostrat.ForeColor = System.Drawing.SystemColors.ControlText
		cmdDrawBiostrat.Location = New System.Drawing.Point(542, 32)
		cmdDrawBiostrat.Name = "cmdDrawBiostrat"
		cmdDrawBiostrat.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmdDrawBiostrat.Size = New System.Drawing.Size(121, 24)
		cmdDrawBiostrat.TabIndex = 62
		cmdDrawBiostrat.Text = "Draw Biostrat Now"
		cmdDrawBiostrat.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		cmdOK.BackColor = System.Drawing.SystemColors.Control
		cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
		cmdOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		cmdOK.Location = New System.Drawing.Point(479, 302)
		cmdOK.Name = "cmdOK"
		cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		cmdOK.Size = New System.Drawing.Size(151, 32)
		cmdOK.TabIndex = 63
		cmdOK.Text = "Apply && Close"
		cmdOK.UseVisualStyleBackColor = False
		'
		'txtHeaderTextSize
		'
		txtHeaderTextSize.AcceptsReturn = True
		txtHeaderTextSize.BackColor = System.Drawing.SystemColors.Window
		txtHeaderTextSize.Cursor = System.Windows.Forms.Cursors.IBeam
		txtHeaderTextSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txtHeaderTextSize.ForeColor = System.Drawing.SystemColors.WindowText
		txtHeaderTextSize.Location = New System.Drawing.Point(573, 217)
		txtHeaderTextSize.MaxLength = 0
		txtHeaderTextSize.Name = "txtHeaderTextSize"
		txtHeaderTextSize.RightToLeft = System.Windows.Forms.RightToLeft.No
		txtHeaderTextSize.Size = New System.Drawing.Size(60, 21)
		txtHeaderTextSize.TabIndex = 64
		txtHeaderTextSize.Text = ".15"
		'
		'Label11
		'
		Label11.BackColor = System.Drawing.SystemColors.Control
		Label11.Cursor = System.Windows.Forms.Cursors.Default
		Label11.FlatStyle = System.Windows.Forms.FlatStyle.System
		Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Label11.Location = New System.Drawing.Point(432, 221)
		Label11.Name = "Label11"
		Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label11.Size = New System.Drawing.Size(135, 25)
		Label11.TabIndex = 65
		Label11.Text = "Header Text Size:"
		Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'OpenFileDialog1
		'
		OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'frmBiostrat
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		ClientSize = New System.Drawing.Size(800, 450)
		Me.Controls.Add(cmdColorPalette2)
		Me.Controls.Add(chkSaveAsDefaultBiostrat)
		Me.Controls.Add(Label2)
		Me.Controls.Add(txtBiostratTextColor)
		Me.Controls.Add(optSecondaryComments)
		Me.Controls.Add(optPrimaryTops)
		Me.Controls.Add(cmdViewDataFile)
		Me.Controls.Add(txtHeader)
		Me.Controls.Add(txtSourceFile)
		Me.Controls.Add(txtXCoord)
		Me.Controls.Add(Label1)
		Me.Controls.Add(cmdBrowse)
		Me.Controls.Add(Label6)
		Me.Controls.Add(Label7)
		Me.Controls.Add(cmdLastX)
		Me.Controls.Add(txtBiostratColumnWidth)
		Me.Controls.Add(txtTextSize)
		Me.Controls.Add(Label9)
		Me.Controls.Add(Label10)
		Me.Controls.Add(cmdDrawBiostrat)
		Me.Controls.Add(cmdOK)
		Me.Controls.Add(txtHeaderTextSize)
		Me.Controls.Add(Label11)
		Me.Name = "frmBiostrat"
		Me.Text = "Biostrat"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
