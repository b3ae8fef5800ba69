<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHeaders
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents chkSaveAsDefaultHeader As System.Windows.Forms.CheckBox
	Public WithEvents cmdBWWellInfo As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents txtBigWellHeader As System.Windows.Forms.TextBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents txtSourceFile As System.Windows.Forms.TextBox
	Public WithEvents cmdViewDataFile As System.Windows.Forms.Button
	Public WithEvents cmdBrowse As System.Windows.Forms.Button
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents fraHeaderDetail As System.Windows.Forms.GroupBox
	Friend WithEvents optHeaderManual As System.Windows.Forms.RadioButton
	Friend WithEvents optHeaderAuto As System.Windows.Forms.RadioButton
	Public WithEvents txtWellHeaderInfo8 As System.Windows.Forms.TextBox
	Public WithEvents txtWellHeaderInfo1 As System.Windows.Forms.TextBox
	Public WithEvents cmdLoadHeaderInfo As System.Windows.Forms.Button
	Public WithEvents txtWellHeaderInfo2 As System.Windows.Forms.TextBox
	Public WithEvents txtWellHeaderInfo3 As System.Windows.Forms.TextBox
	Public WithEvents txtWellHeaderInfo4 As System.Windows.Forms.TextBox
	Public WithEvents txtWellHeaderInfo5 As System.Windows.Forms.TextBox
	Public WithEvents txtWellHeaderInfo6 As System.Windows.Forms.TextBox
	Public WithEvents txtWellHeaderInfo7 As System.Windows.Forms.TextBox
	Public WithEvents txtFontSize As System.Windows.Forms.TextBox
	Public WithEvents lblFontSize As System.Windows.Forms.Label
	Public WithEvents lblCompanyLogo As System.Windows.Forms.Label
	Public WithEvents txtMainHeaderTxtSize As System.Windows.Forms.TextBox
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents chkIncludeLogo As System.Windows.Forms.CheckBox
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHeaders))
		Me.chkSaveAsDefaultHeader = New System.Windows.Forms.CheckBox
		Me.cmdBWWellInfo = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.txtBigWellHeader = New System.Windows.Forms.TextBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.txtSourceFile = New System.Windows.Forms.TextBox
		Me.cmdViewDataFile = New System.Windows.Forms.Button
		Me.cmdBrowse = New System.Windows.Forms.Button
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.fraHeaderDetail = New System.Windows.Forms.GroupBox
		Me.optHeaderManual = New System.Windows.Forms.RadioButton
		Me.optHeaderAuto = New System.Windows.Forms.RadioButton
		Me.txtWellHeaderInfo8 = New System.Windows.Forms.TextBox
		Me.txtWellHeaderInfo1 = New System.Windows.Forms.TextBox
		Me.cmdLoadHeaderInfo = New System.Windows.Forms.Button
		Me.txtWellHeaderInfo2 = New System.Windows.Forms.TextBox
		Me.txtWellHeaderInfo3 = New System.Windows.Forms.TextBox
		Me.txtWellHeaderInfo4 = New System.Windows.Forms.TextBox
		Me.txtWellHeaderInfo5 = New System.Windows.Forms.TextBox
		Me.txtWellHeaderInfo6 = New System.Windows.Forms.TextBox
		Me.txtWellHeaderInfo7 = New System.Windows.Forms.TextBox
		Me.txtFontSize = New System.Windows.Forms.TextBox
		Me.lblFontSize = New System.Windows.Forms.Label
		Me.lblCompanyLogo = New System.Windows.Forms.Label
		Me.txtMainHeaderTxtSize = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.chkIncludeLogo = New System.Windows.Forms.CheckBox
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.fraHeaderDetail.SuspendLayout()
		Me.SuspendLayout()
		'
		'chkSaveAsDefaultHeader
		'
		Me.chkSaveAsDefaultHeader.AutoSize = True
		Me.chkSaveAsDefaultHeader.Checked = True
		Me.chkSaveAsDefaultHeader.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkSaveAsDefaultHeader.Location = New System.Drawing.Point(316, 820)
		Me.chkSaveAsDefaultHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.chkSaveAsDefaultHeader.Name = "chkSaveAsDefaultHeader"
		Me.chkSaveAsDefaultHeader.Size = New System.Drawing.Size(255, 24)
		Me.chkSaveAsDefaultHeader.TabIndex = 44
		Me.chkSaveAsDefaultHeader.Text = "Save as Default Header format"
		Me.chkSaveAsDefaultHeader.UseVisualStyleBackColor = True
		'
		'cmdBWWellInfo
		'
		Me.cmdBWWellInfo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBWWellInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBWWellInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdBWWellInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdBWWellInfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBWWellInfo.Location = New System.Drawing.Point(846, 603)
		Me.cmdBWWellInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdBWWellInfo.Name = "cmdBWWellInfo"
		Me.cmdBWWellInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBWWellInfo.Size = New System.Drawing.Size(300, 77)
		Me.cmdBWWellInfo.TabIndex = 31
		Me.cmdBWWellInfo.Text = "Draw Well Header Info Now"
		Me.cmdBWWellInfo.UseVisualStyleBackColor = False
		Me.cmdBWWellInfo.Visible = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(846, 689)
		Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(300, 77)
		Me.cmdOK.TabIndex = 30
		Me.cmdOK.Text = "Apply && Close"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'txtBigWellHeader
		'
		Me.txtBigWellHeader.AcceptsReturn = True
		Me.txtBigWellHeader.BackColor = System.Drawing.SystemColors.Window
		Me.txtBigWellHeader.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtBigWellHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtBigWellHeader.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtBigWellHeader.Location = New System.Drawing.Point(39, 158)
		Me.txtBigWellHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtBigWellHeader.MaxLength = 0
		Me.txtBigWellHeader.Name = "txtBigWellHeader"
		Me.txtBigWellHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtBigWellHeader.Size = New System.Drawing.Size(757, 27)
		Me.txtBigWellHeader.TabIndex = 32
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(82, 123)
		Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(202, 31)
		Me.Label12.TabIndex = 33
		Me.Label12.Text = "Main Chart Header"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(57, 28)
		Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(135, 31)
		Me.Label6.TabIndex = 34
		Me.Label6.Text = "Source File:"
		'
		'txtSourceFile
		'
		Me.txtSourceFile.AcceptsReturn = True
		Me.txtSourceFile.BackColor = System.Drawing.SystemColors.Window
		Me.txtSourceFile.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSourceFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSourceFile.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSourceFile.Location = New System.Drawing.Point(39, 63)
		Me.txtSourceFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtSourceFile.MaxLength = 0
		Me.txtSourceFile.Name = "txtSourceFile"
		Me.txtSourceFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSourceFile.Size = New System.Drawing.Size(822, 27)
		Me.txtSourceFile.TabIndex = 35
		'
		'cmdViewDataFile
		'
		Me.cmdViewDataFile.BackColor = System.Drawing.SystemColors.Control
		Me.cmdViewDataFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdViewDataFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdViewDataFile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdViewDataFile.Image = CType(resources.GetObject("cmdViewDataFile.Image"), System.Drawing.Image)
		Me.cmdViewDataFile.Location = New System.Drawing.Point(956, 63)
		Me.cmdViewDataFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdViewDataFile.Name = "cmdViewDataFile"
		Me.cmdViewDataFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdViewDataFile.Size = New System.Drawing.Size(48, 37)
		Me.cmdViewDataFile.TabIndex = 36
		Me.cmdViewDataFile.UseVisualStyleBackColor = False
		'
		'cmdBrowse
		'
		Me.cmdBrowse.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBrowse.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdBrowse.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBrowse.Image = CType(resources.GetObject("cmdBrowse.Image"), System.Drawing.Image)
		Me.cmdBrowse.Location = New System.Drawing.Point(891, 63)
		Me.cmdBrowse.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdBrowse.Name = "cmdBrowse"
		Me.cmdBrowse.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBrowse.Size = New System.Drawing.Size(56, 37)
		Me.cmdBrowse.TabIndex = 37
		Me.cmdBrowse.UseVisualStyleBackColor = False
		'
		'Image1
		'
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Enabled = False
		Me.Image1.Location = New System.Drawing.Point(831, 283)
		Me.Image1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(338, 178)
		Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1.TabIndex = 38
		Me.Image1.TabStop = False
		Me.Image1.Visible = False
		'
		'fraHeaderDetail
		'
		Me.fraHeaderDetail.BackColor = System.Drawing.SystemColors.Control
		Me.fraHeaderDetail.Controls.Add(Me.optHeaderManual)
		Me.fraHeaderDetail.Controls.Add(Me.optHeaderAuto)
		Me.fraHeaderDetail.Controls.Add(Me.txtWellHeaderInfo8)
		Me.fraHeaderDetail.Controls.Add(Me.txtWellHeaderInfo1)
		Me.fraHeaderDetail.Controls.Add(Me.cmdLoadHeaderInfo)
		Me.fraHeaderDetail.Controls.Add(Me.txtWellHeaderInfo2)
		Me.fraHeaderDetail.Controls.Add(Me.txtWellHeaderInfo3)
		Me.fraHeaderDetail.Controls.Add(Me.txtWellHeaderInfo4)
		Me.fraHeaderDetail.Controls.Add(Me.txtWellHeaderInfo5)
		Me.fraHeaderDetail.Controls.Add(Me.txtWellHeaderInfo6)
		Me.fraHeaderDetail.Controls.Add(Me.txtWellHeaderInfo7)
		Me.fraHeaderDetail.Controls.Add(Me.txtFontSize)
		Me.fraHeaderDetail.Controls.Add(Me.lblFontSize)
		Me.fraHeaderDetail.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.fraHeaderDetail.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraHeaderDetail.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraHeaderDetail.Location = New System.Drawing.Point(64, 238)
		Me.fraHeaderDetail.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.fraHeaderDetail.Name = "fraHeaderDetail"
		Me.fraHeaderDetail.Padding = New System.Windows.Forms.Padding(0)
		Me.fraHeaderDetail.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraHeaderDetail.Size = New System.Drawing.Size(682, 551)
		Me.fraHeaderDetail.TabIndex = 39
		Me.fraHeaderDetail.TabStop = False
		Me.fraHeaderDetail.Text = "Detailed Header Information"
		'
		'optHeaderManual
		'
		Me.optHeaderManual.AutoSize = True
		Me.optHeaderManual.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.optHeaderManual.Location = New System.Drawing.Point(366, 131)
		Me.optHeaderManual.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.optHeaderManual.Name = "optHeaderManual"
		Me.optHeaderManual.Size = New System.Drawing.Size(128, 23)
		Me.optHeaderManual.TabIndex = 14
		Me.optHeaderManual.Text = "Manual load"
		Me.optHeaderManual.UseVisualStyleBackColor = True
		'
		'optHeaderAuto
		'
		Me.optHeaderAuto.AutoSize = True
		Me.optHeaderAuto.Checked = True
		Me.optHeaderAuto.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.optHeaderAuto.Location = New System.Drawing.Point(159, 131)
		Me.optHeaderAuto.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.optHeaderAuto.Name = "optHeaderAuto"
		Me.optHeaderAuto.Size = New System.Drawing.Size(110, 23)
		Me.optHeaderAuto.TabIndex = 13
		Me.optHeaderAuto.TabStop = True
		Me.optHeaderAuto.Text = "Auto load"
		Me.optHeaderAuto.UseVisualStyleBackColor = True
		'
		'txtWellHeaderInfo8
		'
		Me.txtWellHeaderInfo8.AcceptsReturn = True
		Me.txtWellHeaderInfo8.BackColor = System.Drawing.SystemColors.Window
		Me.txtWellHeaderInfo8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtWellHeaderInfo8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtWellHeaderInfo8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWellHeaderInfo8.Location = New System.Drawing.Point(51, 472)
		Me.txtWellHeaderInfo8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtWellHeaderInfo8.MaxLength = 0
		Me.txtWellHeaderInfo8.Multiline = True
		Me.txtWellHeaderInfo8.Name = "txtWellHeaderInfo8"
		Me.txtWellHeaderInfo8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWellHeaderInfo8.Size = New System.Drawing.Size(572, 33)
		Me.txtWellHeaderInfo8.TabIndex = 0
		'
		'txtWellHeaderInfo1
		'
		Me.txtWellHeaderInfo1.AcceptsReturn = True
		Me.txtWellHeaderInfo1.BackColor = System.Drawing.SystemColors.Window
		Me.txtWellHeaderInfo1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtWellHeaderInfo1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtWellHeaderInfo1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWellHeaderInfo1.Location = New System.Drawing.Point(51, 192)
		Me.txtWellHeaderInfo1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtWellHeaderInfo1.MaxLength = 0
		Me.txtWellHeaderInfo1.Multiline = True
		Me.txtWellHeaderInfo1.Name = "txtWellHeaderInfo1"
		Me.txtWellHeaderInfo1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWellHeaderInfo1.Size = New System.Drawing.Size(572, 33)
		Me.txtWellHeaderInfo1.TabIndex = 1
		'
		'cmdLoadHeaderInfo
		'
		Me.cmdLoadHeaderInfo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLoadHeaderInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdLoadHeaderInfo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdLoadHeaderInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdLoadHeaderInfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLoadHeaderInfo.Location = New System.Drawing.Point(350, 54)
		Me.cmdLoadHeaderInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdLoadHeaderInfo.Name = "cmdLoadHeaderInfo"
		Me.cmdLoadHeaderInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdLoadHeaderInfo.Size = New System.Drawing.Size(225, 46)
		Me.cmdLoadHeaderInfo.TabIndex = 2
		Me.cmdLoadHeaderInfo.Text = "Load Header Info"
		Me.cmdLoadHeaderInfo.UseVisualStyleBackColor = False
		'
		'txtWellHeaderInfo2
		'
		Me.txtWellHeaderInfo2.AcceptsReturn = True
		Me.txtWellHeaderInfo2.BackColor = System.Drawing.SystemColors.Window
		Me.txtWellHeaderInfo2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtWellHeaderInfo2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtWellHeaderInfo2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWellHeaderInfo2.Location = New System.Drawing.Point(51, 232)
		Me.txtWellHeaderInfo2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtWellHeaderInfo2.MaxLength = 0
		Me.txtWellHeaderInfo2.Multiline = True
		Me.txtWellHeaderInfo2.Name = "txtWellHeaderInfo2"
		Me.txtWellHeaderInfo2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWellHeaderInfo2.Size = New System.Drawing.Size(572, 33)
		Me.txtWellHeaderInfo2.TabIndex = 3
		'
		'txtWellHeaderInfo3
		'
		Me.txtWellHeaderInfo3.AcceptsReturn = True
		Me.txtWellHeaderInfo3.BackColor = System.Drawing.SystemColors.Window
		Me.txtWellHeaderInfo3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtWellHeaderInfo3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtWellHeaderInfo3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWellHeaderInfo3.Location = New System.Drawing.Point(51, 272)
		Me.txtWellHeaderInfo3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtWellHeaderInfo3.MaxLength = 0
		Me.txtWellHeaderInfo3.Multiline = True
		Me.txtWellHeaderInfo3.Name = "txtWellHeaderInfo3"
		Me.txtWellHeaderInfo3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWellHeaderInfo3.Size = New System.Drawing.Size(572, 33)
		Me.txtWellHeaderInfo3.TabIndex = 4
		'
		'txtWellHeaderInfo4
		'
		Me.txtWellHeaderInfo4.AcceptsReturn = True
		Me.txtWellHeaderInfo4.BackColor = System.Drawing.SystemColors.Window
		Me.txtWellHeaderInfo4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtWellHeaderInfo4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtWellHeaderInfo4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWellHeaderInfo4.Location = New System.Drawing.Point(51, 312)
		Me.txtWellHeaderInfo4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtWellHeaderInfo4.MaxLength = 0
		Me.txtWellHeaderInfo4.Multiline = True
		Me.txtWellHeaderInfo4.Name = "txtWellHeaderInfo4"
		Me.txtWellHeaderInfo4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWellHeaderInfo4.Size = New System.Drawing.Size(572, 33)
		Me.txtWellHeaderInfo4.TabIndex = 5
		'
		'txtWellHeaderInfo5
		'
		Me.txtWellHeaderInfo5.AcceptsReturn = True
		Me.txtWellHeaderInfo5.BackColor = System.Drawing.SystemColors.Window
		Me.txtWellHeaderInfo5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtWellHeaderInfo5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtWellHeaderInfo5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWellHeaderInfo5.Location = New System.Drawing.Point(51, 352)
		Me.txtWellHeaderInfo5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtWellHeaderInfo5.MaxLength = 0
		Me.txtWellHeaderInfo5.Multiline = True
		Me.txtWellHeaderInfo5.Name = "txtWellHeaderInfo5"
		Me.txtWellHeaderInfo5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWellHeaderInfo5.Size = New System.Drawing.Size(572, 33)
		Me.txtWellHeaderInfo5.TabIndex = 6
		'
		'txtWellHeaderInfo6
		'
		Me.txtWellHeaderInfo6.AcceptsReturn = True
		Me.txtWellHeaderInfo6.BackColor = System.Drawing.SystemColors.Window
		Me.txtWellHeaderInfo6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtWellHeaderInfo6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtWellHeaderInfo6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWellHeaderInfo6.Location = New System.Drawing.Point(51, 392)
		Me.txtWellHeaderInfo6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtWellHeaderInfo6.MaxLength = 0
		Me.txtWellHeaderInfo6.Multiline = True
		Me.txtWellHeaderInfo6.Name = "txtWellHeaderInfo6"
		Me.txtWellHeaderInfo6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWellHeaderInfo6.Size = New System.Drawing.Size(572, 33)
		Me.txtWellHeaderInfo6.TabIndex = 7
		'
		'txtWellHeaderInfo7
		'
		Me.txtWellHeaderInfo7.AcceptsReturn = True
		Me.txtWellHeaderInfo7.BackColor = System.Drawing.SystemColors.Window
		Me.txtWellHeaderInfo7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtWellHeaderInfo7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtWellHeaderInfo7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWellHeaderInfo7.Location = New System.Drawing.Point(51, 432)
		Me.txtWellHeaderInfo7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtWellHeaderInfo7.MaxLength = 0
		Me.txtWellHeaderInfo7.Multiline = True
		Me.txtWellHeaderInfo7.Name = "txtWellHeaderInfo7"
		Me.txtWellHeaderInfo7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWellHeaderInfo7.Size = New System.Drawing.Size(572, 33)
		Me.txtWellHeaderInfo7.TabIndex = 8
		'
		'txtFontSize
		'
		Me.txtFontSize.AcceptsReturn = True
		Me.txtFontSize.BackColor = System.Drawing.SystemColors.Window
		Me.txtFontSize.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtFontSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFontSize.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtFontSize.Location = New System.Drawing.Point(252, 54)
		Me.txtFontSize.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtFontSize.MaxLength = 0
		Me.txtFontSize.Name = "txtFontSize"
		Me.txtFontSize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFontSize.Size = New System.Drawing.Size(80, 27)
		Me.txtFontSize.TabIndex = 9
		Me.txtFontSize.Text = ".1"
		'
		'lblFontSize
		'
		Me.lblFontSize.BackColor = System.Drawing.SystemColors.Control
		Me.lblFontSize.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFontSize.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.lblFontSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFontSize.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFontSize.Location = New System.Drawing.Point(102, 62)
		Me.lblFontSize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblFontSize.Name = "lblFontSize"
		Me.lblFontSize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFontSize.Size = New System.Drawing.Size(135, 31)
		Me.lblFontSize.TabIndex = 10
		Me.lblFontSize.Text = "Text Size:"
		Me.lblFontSize.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblCompanyLogo
		'
		Me.lblCompanyLogo.BackColor = System.Drawing.SystemColors.Control
		Me.lblCompanyLogo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCompanyLogo.Enabled = False
		Me.lblCompanyLogo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.lblCompanyLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCompanyLogo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCompanyLogo.Location = New System.Drawing.Point(882, 237)
		Me.lblCompanyLogo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblCompanyLogo.Name = "lblCompanyLogo"
		Me.lblCompanyLogo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCompanyLogo.Size = New System.Drawing.Size(232, 31)
		Me.lblCompanyLogo.TabIndex = 40
		Me.lblCompanyLogo.Text = "Your Company Logo"
		Me.lblCompanyLogo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lblCompanyLogo.Visible = False
		'
		'txtMainHeaderTxtSize
		'
		Me.txtMainHeaderTxtSize.AcceptsReturn = True
		Me.txtMainHeaderTxtSize.BackColor = System.Drawing.SystemColors.Window
		Me.txtMainHeaderTxtSize.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMainHeaderTxtSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMainHeaderTxtSize.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMainHeaderTxtSize.Location = New System.Drawing.Point(1064, 165)
		Me.txtMainHeaderTxtSize.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtMainHeaderTxtSize.MaxLength = 0
		Me.txtMainHeaderTxtSize.Name = "txtMainHeaderTxtSize"
		Me.txtMainHeaderTxtSize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMainHeaderTxtSize.Size = New System.Drawing.Size(80, 27)
		Me.txtMainHeaderTxtSize.TabIndex = 41
		Me.txtMainHeaderTxtSize.Text = ".2"
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(822, 165)
		Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(232, 31)
		Me.Label13.TabIndex = 42
		Me.Label13.Text = "Main Header Text Size:"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'chkIncludeLogo
		'
		Me.chkIncludeLogo.BackColor = System.Drawing.SystemColors.Control
		Me.chkIncludeLogo.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkIncludeLogo.Enabled = False
		Me.chkIncludeLogo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.chkIncludeLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkIncludeLogo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkIncludeLogo.Location = New System.Drawing.Point(868, 491)
		Me.chkIncludeLogo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.chkIncludeLogo.Name = "chkIncludeLogo"
		Me.chkIncludeLogo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkIncludeLogo.Size = New System.Drawing.Size(282, 42)
		Me.chkIncludeLogo.TabIndex = 43
		Me.chkIncludeLogo.Text = "Include Company Logo"
		Me.chkIncludeLogo.UseVisualStyleBackColor = False
		Me.chkIncludeLogo.Visible = False
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'frmHeaders
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1258, 915)
		Me.Controls.Add(Me.chkSaveAsDefaultHeader)
		Me.Controls.Add(Me.cmdBWWellInfo)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.txtBigWellHeader)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.txtSourceFile)
		Me.Controls.Add(Me.cmdViewDataFile)
		Me.Controls.Add(Me.cmdBrowse)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.fraHeaderDetail)
		Me.Controls.Add(Me.lblCompanyLogo)
		Me.Controls.Add(Me.txtMainHeaderTxtSize)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.chkIncludeLogo)
		Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.Name = "frmHeaders"
		Me.Text = "Headers"
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.fraHeaderDetail.ResumeLayout(False)
		Me.fraHeaderDetail.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
