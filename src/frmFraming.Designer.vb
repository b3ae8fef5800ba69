<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFraming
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
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents tabIndividualFrame As System.Windows.Forms.TabPage
	Friend WithEvents chkSaveI_FrameAsDefault As System.Windows.Forms.CheckBox
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Public WithEvents chkIncludeLogo As System.Windows.Forms.CheckBox
	Friend WithEvents lblDefinitionfile_I As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Friend WithEvents cmdQuitSaveIndividual As System.Windows.Forms.Button
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents txtTier1HeaderBox As System.Windows.Forms.TextBox
	Public WithEvents txtTier2HeaderBox As System.Windows.Forms.TextBox
	Public WithEvents txtTier3HeaderBox As System.Windows.Forms.TextBox
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtGridColor As System.Windows.Forms.TextBox
	Public WithEvents cmdBackGrid As System.Windows.Forms.Button
	Public WithEvents chkIncludeBackGrid As System.Windows.Forms.CheckBox
	Public WithEvents txtGridSpacing As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents tabOverAllFrame As System.Windows.Forms.TabPage
	Friend WithEvents chkSaveO_FrameAsDefault As System.Windows.Forms.CheckBox
	Friend WithEvents lblDefinitionFile_O As System.Windows.Forms.Label
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents chkIncludeLogo2 As System.Windows.Forms.CheckBox
	Friend WithEvents cmdQuitSaveOverall As System.Windows.Forms.Button
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents txtOverallTopMarg As System.Windows.Forms.TextBox
	Public WithEvents txtOverallLeftMarg As System.Windows.Forms.TextBox
	Public WithEvents txtOverallRightMarg As System.Windows.Forms.TextBox
	Public WithEvents txtOverallBottomMarg As System.Windows.Forms.TextBox
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents txtOverallLineWeight As System.Windows.Forms.TextBox
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents Label23 As System.Windows.Forms.Label
	Public WithEvents txtOverallLineColor As System.Windows.Forms.TextBox
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents txtOverallTitle As System.Windows.Forms.TextBox
	Public WithEvents txtOverallTitleTextHeight As System.Windows.Forms.TextBox
	Public WithEvents txtOverallTitleTextColor As System.Windows.Forms.TextBox
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents cmdDrawOverall As System.Windows.Forms.Button
	Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabIndividualFrame = New System.Windows.Forms.TabPage()
        Me.chkSaveI_FrameAsDefault = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkIncludeLogo = New System.Windows.Forms.CheckBox()
        Me.lblDefinitionfile_I = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.cmdQuitSaveIndividual = New System.Windows.Forms.Button()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.txtTier1HeaderBox = New System.Windows.Forms.TextBox()
        Me.txtTier2HeaderBox = New System.Windows.Forms.TextBox()
        Me.txtTier3HeaderBox = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGridColor = New System.Windows.Forms.TextBox()
        Me.cmdBackGrid = New System.Windows.Forms.Button()
        Me.chkIncludeBackGrid = New System.Windows.Forms.CheckBox()
        Me.txtGridSpacing = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tabOverAllFrame = New System.Windows.Forms.TabPage()
        Me.chkSaveO_FrameAsDefault = New System.Windows.Forms.CheckBox()
        Me.lblDefinitionFile_O = New System.Windows.Forms.Label()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.chkIncludeLogo2 = New System.Windows.Forms.CheckBox()
        Me.cmdQuitSaveOverall = New System.Windows.Forms.Button()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.txtOverallTopMarg = New System.Windows.Forms.TextBox()
        Me.txtOverallLeftMarg = New System.Windows.Forms.TextBox()
        Me.txtOverallRightMarg = New System.Windows.Forms.TextBox()
        Me.txtOverallBottomMarg = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.txtOverallLineWeight = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtOverallLineColor = New System.Windows.Forms.TextBox()
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me.txtOverallTitle = New System.Windows.Forms.TextBox()
        Me.txtOverallTitleTextHeight = New System.Windows.Forms.TextBox()
        Me.txtOverallTitleTextColor = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmdDrawOverall = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.tabIndividualFrame.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabOverAllFrame.SuspendLayout()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabIndividualFrame)
        Me.TabControl1.Controls.Add(Me.tabOverAllFrame)
        Me.TabControl1.Location = New System.Drawing.Point(21, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(769, 376)
        Me.TabControl1.TabIndex = 9
        '
        'tabIndividualFrame
        '
        Me.tabIndividualFrame.BackColor = System.Drawing.SystemColors.Control
        Me.tabIndividualFrame.Controls.Add(Me.chkSaveI_FrameAsDefault)
        Me.tabIndividualFrame.Controls.Add(Me.GroupBox2)
        Me.tabIndividualFrame.Controls.Add(Me.lblDefinitionfile_I)
        Me.tabIndividualFrame.Controls.Add(Me.Image1)
        Me.tabIndividualFrame.Controls.Add(Me.cmdQuitSaveIndividual)
        Me.tabIndividualFrame.Controls.Add(Me.Frame4)
        Me.tabIndividualFrame.Controls.Add(Me.GroupBox1)
        Me.tabIndividualFrame.Location = New System.Drawing.Point(4, 22)
        Me.tabIndividualFrame.Name = "tabIndividualFrame"
        Me.tabIndividualFrame.Padding = New System.Windows.Forms.Padding(3)
        Me.tabIndividualFrame.Size = New System.Drawing.Size(761, 350)
        Me.tabIndividualFrame.TabIndex = 0
        Me.tabIndividualFrame.Text = "Individual Frame"
        '
        'chkSaveI_FrameAsDefault
        '
        Me.chkSaveI_FrameAsDefault.AutoSize = True
        Me.chkSaveI_FrameAsDefault.Checked = True
        Me.chkSaveI_FrameAsDefault.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveI_FrameAsDefault.Location = New System.Drawing.Point(378, 289)
        Me.chkSaveI_FrameAsDefault.Name = "chkSaveI_FrameAsDefault"
        Me.chkSaveI_FrameAsDefault.Size = New System.Drawing.Size(159, 17)
        Me.chkSaveI_FrameAsDefault.TabIndex = 33
        Me.chkSaveI_FrameAsDefault.Text = "Save this I-Frame as Default"
        Me.chkSaveI_FrameAsDefault.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkIncludeLogo)
        Me.GroupBox2.Location = New System.Drawing.Point(277, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(285, 78)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Company Logo"
        '
        'chkIncludeLogo
        '
        Me.chkIncludeLogo.BackColor = System.Drawing.SystemColors.Control
        Me.chkIncludeLogo.Checked = True
        Me.chkIncludeLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkIncludeLogo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIncludeLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncludeLogo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIncludeLogo.Location = New System.Drawing.Point(22, 33)
        Me.chkIncludeLogo.Name = "chkIncludeLogo"
        Me.chkIncludeLogo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIncludeLogo.Size = New System.Drawing.Size(188, 27)
        Me.chkIncludeLogo.TabIndex = 31
        Me.chkIncludeLogo.Text = "Include Company Logo"
        Me.chkIncludeLogo.UseVisualStyleBackColor = False
        '
        'lblDefinitionfile_I
        '
        Me.lblDefinitionfile_I.AutoSize = True
        Me.lblDefinitionfile_I.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefinitionfile_I.Location = New System.Drawing.Point(6, 331)
        Me.lblDefinitionfile_I.Name = "lblDefinitionfile_I"
        Me.lblDefinitionfile_I.Size = New System.Drawing.Size(56, 10)
        Me.lblDefinitionfile_I.TabIndex = 31
        Me.lblDefinitionfile_I.Text = "Definition File:"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(49, 160)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(158, 78)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 28
        Me.Image1.TabStop = False
        '
        'cmdQuitSaveIndividual
        '
        Me.cmdQuitSaveIndividual.Location = New System.Drawing.Point(612, 271)
        Me.cmdQuitSaveIndividual.Name = "cmdQuitSaveIndividual"
        Me.cmdQuitSaveIndividual.Size = New System.Drawing.Size(107, 55)
        Me.cmdQuitSaveIndividual.TabIndex = 27
        Me.cmdQuitSaveIndividual.Text = "OK"
        Me.cmdQuitSaveIndividual.UseVisualStyleBackColor = True
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.txtTier1HeaderBox)
        Me.Frame4.Controls.Add(Me.txtTier2HeaderBox)
        Me.Frame4.Controls.Add(Me.txtTier3HeaderBox)
        Me.Frame4.Controls.Add(Me.Label15)
        Me.Frame4.Controls.Add(Me.Label16)
        Me.Frame4.Controls.Add(Me.Label17)
        Me.Frame4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(392, 15)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(350, 135)
        Me.Frame4.TabIndex = 5
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Header Boxes"
        '
        'txtTier1HeaderBox
        '
        Me.txtTier1HeaderBox.AcceptsReturn = True
        Me.txtTier1HeaderBox.BackColor = System.Drawing.SystemColors.Window
        Me.txtTier1HeaderBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTier1HeaderBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTier1HeaderBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTier1HeaderBox.Location = New System.Drawing.Point(220, 86)
        Me.txtTier1HeaderBox.MaxLength = 0
        Me.txtTier1HeaderBox.Name = "txtTier1HeaderBox"
        Me.txtTier1HeaderBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTier1HeaderBox.Size = New System.Drawing.Size(70, 21)
        Me.txtTier1HeaderBox.TabIndex = 0
        Me.txtTier1HeaderBox.Text = "3"
        '
        'txtTier2HeaderBox
        '
        Me.txtTier2HeaderBox.AcceptsReturn = True
        Me.txtTier2HeaderBox.BackColor = System.Drawing.SystemColors.Window
        Me.txtTier2HeaderBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTier2HeaderBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTier2HeaderBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTier2HeaderBox.Location = New System.Drawing.Point(220, 56)
        Me.txtTier2HeaderBox.MaxLength = 0
        Me.txtTier2HeaderBox.Name = "txtTier2HeaderBox"
        Me.txtTier2HeaderBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTier2HeaderBox.Size = New System.Drawing.Size(70, 21)
        Me.txtTier2HeaderBox.TabIndex = 1
        Me.txtTier2HeaderBox.Text = "3"
        '
        'txtTier3HeaderBox
        '
        Me.txtTier3HeaderBox.AcceptsReturn = True
        Me.txtTier3HeaderBox.BackColor = System.Drawing.SystemColors.Window
        Me.txtTier3HeaderBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTier3HeaderBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTier3HeaderBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTier3HeaderBox.Location = New System.Drawing.Point(220, 22)
        Me.txtTier3HeaderBox.MaxLength = 0
        Me.txtTier3HeaderBox.Name = "txtTier3HeaderBox"
        Me.txtTier3HeaderBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTier3HeaderBox.Size = New System.Drawing.Size(70, 21)
        Me.txtTier3HeaderBox.TabIndex = 2
        Me.txtTier3HeaderBox.Text = "1.5"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(50, 91)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(155, 20)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Tier1 Header Box Height:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(50, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(155, 20)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Tier2 Header Box Height:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(50, 27)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(155, 20)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Tier3 Header Box Height:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtGridColor)
        Me.GroupBox1.Controls.Add(Me.cmdBackGrid)
        Me.GroupBox1.Controls.Add(Me.chkIncludeBackGrid)
        Me.GroupBox1.Controls.Add(Me.txtGridSpacing)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(5, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(350, 140)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grid"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 14)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Grid Color:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGridColor
        '
        Me.txtGridColor.Location = New System.Drawing.Point(124, 101)
        Me.txtGridColor.Name = "txtGridColor"
        Me.txtGridColor.Size = New System.Drawing.Size(31, 20)
        Me.txtGridColor.TabIndex = 4
        Me.txtGridColor.Text = "242"
        '
        'cmdBackGrid
        '
        Me.cmdBackGrid.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBackGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBackGrid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdBackGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBackGrid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBackGrid.Location = New System.Drawing.Point(239, 91)
        Me.cmdBackGrid.Name = "cmdBackGrid"
        Me.cmdBackGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBackGrid.Size = New System.Drawing.Size(90, 30)
        Me.cmdBackGrid.TabIndex = 0
        Me.cmdBackGrid.Text = "Draw Now"
        Me.cmdBackGrid.UseVisualStyleBackColor = False
        '
        'chkIncludeBackGrid
        '
        Me.chkIncludeBackGrid.BackColor = System.Drawing.SystemColors.Control
        Me.chkIncludeBackGrid.Checked = True
        Me.chkIncludeBackGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeBackGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkIncludeBackGrid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIncludeBackGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncludeBackGrid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIncludeBackGrid.Location = New System.Drawing.Point(28, 19)
        Me.chkIncludeBackGrid.Name = "chkIncludeBackGrid"
        Me.chkIncludeBackGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIncludeBackGrid.Size = New System.Drawing.Size(195, 30)
        Me.chkIncludeBackGrid.TabIndex = 1
        Me.chkIncludeBackGrid.Text = "Include background grid"
        Me.chkIncludeBackGrid.UseVisualStyleBackColor = False
        '
        'txtGridSpacing
        '
        Me.txtGridSpacing.AcceptsReturn = True
        Me.txtGridSpacing.BackColor = System.Drawing.SystemColors.Window
        Me.txtGridSpacing.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGridSpacing.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGridSpacing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGridSpacing.Location = New System.Drawing.Point(124, 62)
        Me.txtGridSpacing.MaxLength = 0
        Me.txtGridSpacing.Name = "txtGridSpacing"
        Me.txtGridSpacing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGridSpacing.Size = New System.Drawing.Size(35, 20)
        Me.txtGridSpacing.TabIndex = 2
        Me.txtGridSpacing.Text = "8"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(21, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(95, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Grid Spacing:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tabOverAllFrame
        '
        Me.tabOverAllFrame.BackColor = System.Drawing.SystemColors.Control
        Me.tabOverAllFrame.Controls.Add(Me.chkSaveO_FrameAsDefault)
        Me.tabOverAllFrame.Controls.Add(Me.lblDefinitionFile_O)
        Me.tabOverAllFrame.Controls.Add(Me.Image2)
        Me.tabOverAllFrame.Controls.Add(Me.chkIncludeLogo2)
        Me.tabOverAllFrame.Controls.Add(Me.cmdQuitSaveOverall)
        Me.tabOverAllFrame.Controls.Add(Me.Frame5)
        Me.tabOverAllFrame.Controls.Add(Me.Frame6)
        Me.tabOverAllFrame.Controls.Add(Me.Frame7)
        Me.tabOverAllFrame.Controls.Add(Me.cmdDrawOverall)
        Me.tabOverAllFrame.Location = New System.Drawing.Point(4, 22)
        Me.tabOverAllFrame.Name = "tabOverAllFrame"
        Me.tabOverAllFrame.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOverAllFrame.Size = New System.Drawing.Size(761, 350)
        Me.tabOverAllFrame.TabIndex = 1
        Me.tabOverAllFrame.Text = "Overall Frame"
        '
        'chkSaveO_FrameAsDefault
        '
        Me.chkSaveO_FrameAsDefault.AutoSize = True
        Me.chkSaveO_FrameAsDefault.Checked = True
        Me.chkSaveO_FrameAsDefault.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveO_FrameAsDefault.Location = New System.Drawing.Point(219, 295)
        Me.chkSaveO_FrameAsDefault.Name = "chkSaveO_FrameAsDefault"
        Me.chkSaveO_FrameAsDefault.Size = New System.Drawing.Size(164, 17)
        Me.chkSaveO_FrameAsDefault.TabIndex = 35
        Me.chkSaveO_FrameAsDefault.Text = "Save this O-Frame as Default"
        Me.chkSaveO_FrameAsDefault.UseVisualStyleBackColor = True
        '
        'lblDefinitionFile_O
        '
        Me.lblDefinitionFile_O.AutoSize = True
        Me.lblDefinitionFile_O.Location = New System.Drawing.Point(6, 326)
        Me.lblDefinitionFile_O.Name = "lblDefinitionFile_O"
        Me.lblDefinitionFile_O.Size = New System.Drawing.Size(39, 13)
        Me.lblDefinitionFile_O.TabIndex = 34
        Me.lblDefinitionFile_O.Text = "Label1"
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(392, 143)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(158, 81)
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image2.TabIndex = 31
        Me.Image2.TabStop = False
        '
        'chkIncludeLogo2
        '
        Me.chkIncludeLogo2.BackColor = System.Drawing.SystemColors.Control
        Me.chkIncludeLogo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkIncludeLogo2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkIncludeLogo2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncludeLogo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIncludeLogo2.Location = New System.Drawing.Point(575, 155)
        Me.chkIncludeLogo2.Name = "chkIncludeLogo2"
        Me.chkIncludeLogo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIncludeLogo2.Size = New System.Drawing.Size(127, 52)
        Me.chkIncludeLogo2.TabIndex = 33
        Me.chkIncludeLogo2.Text = "Include Company Logo"
        Me.chkIncludeLogo2.UseVisualStyleBackColor = False
        '
        'cmdQuitSaveOverall
        '
        Me.cmdQuitSaveOverall.Location = New System.Drawing.Point(646, 282)
        Me.cmdQuitSaveOverall.Name = "cmdQuitSaveOverall"
        Me.cmdQuitSaveOverall.Size = New System.Drawing.Size(92, 44)
        Me.cmdQuitSaveOverall.TabIndex = 27
        Me.cmdQuitSaveOverall.Text = "OK"
        Me.cmdQuitSaveOverall.UseVisualStyleBackColor = True
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.txtOverallTopMarg)
        Me.Frame5.Controls.Add(Me.txtOverallLeftMarg)
        Me.Frame5.Controls.Add(Me.txtOverallRightMarg)
        Me.Frame5.Controls.Add(Me.txtOverallBottomMarg)
        Me.Frame5.Controls.Add(Me.Label18)
        Me.Frame5.Controls.Add(Me.Label19)
        Me.Frame5.Controls.Add(Me.Label20)
        Me.Frame5.Controls.Add(Me.Label21)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(379, 23)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(320, 90)
        Me.Frame5.TabIndex = 5
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Margins"
        '
        'txtOverallTopMarg
        '
        Me.txtOverallTopMarg.AcceptsReturn = True
        Me.txtOverallTopMarg.BackColor = System.Drawing.SystemColors.Window
        Me.txtOverallTopMarg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOverallTopMarg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOverallTopMarg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOverallTopMarg.Location = New System.Drawing.Point(13, 50)
        Me.txtOverallTopMarg.MaxLength = 0
        Me.txtOverallTopMarg.Name = "txtOverallTopMarg"
        Me.txtOverallTopMarg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOverallTopMarg.Size = New System.Drawing.Size(60, 21)
        Me.txtOverallTopMarg.TabIndex = 0
        '
        'txtOverallLeftMarg
        '
        Me.txtOverallLeftMarg.AcceptsReturn = True
        Me.txtOverallLeftMarg.BackColor = System.Drawing.SystemColors.Window
        Me.txtOverallLeftMarg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOverallLeftMarg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOverallLeftMarg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOverallLeftMarg.Location = New System.Drawing.Point(93, 50)
        Me.txtOverallLeftMarg.MaxLength = 0
        Me.txtOverallLeftMarg.Name = "txtOverallLeftMarg"
        Me.txtOverallLeftMarg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOverallLeftMarg.Size = New System.Drawing.Size(60, 21)
        Me.txtOverallLeftMarg.TabIndex = 1
        '
        'txtOverallRightMarg
        '
        Me.txtOverallRightMarg.AcceptsReturn = True
        Me.txtOverallRightMarg.BackColor = System.Drawing.SystemColors.Window
        Me.txtOverallRightMarg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOverallRightMarg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOverallRightMarg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOverallRightMarg.Location = New System.Drawing.Point(173, 50)
        Me.txtOverallRightMarg.MaxLength = 0
        Me.txtOverallRightMarg.Name = "txtOverallRightMarg"
        Me.txtOverallRightMarg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOverallRightMarg.Size = New System.Drawing.Size(60, 21)
        Me.txtOverallRightMarg.TabIndex = 2
        '
        'txtOverallBottomMarg
        '
        Me.txtOverallBottomMarg.AcceptsReturn = True
        Me.txtOverallBottomMarg.BackColor = System.Drawing.SystemColors.Window
        Me.txtOverallBottomMarg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOverallBottomMarg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOverallBottomMarg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOverallBottomMarg.Location = New System.Drawing.Point(253, 50)
        Me.txtOverallBottomMarg.MaxLength = 0
        Me.txtOverallBottomMarg.Name = "txtOverallBottomMarg"
        Me.txtOverallBottomMarg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOverallBottomMarg.Size = New System.Drawing.Size(61, 21)
        Me.txtOverallBottomMarg.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(18, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(55, 20)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Top"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(95, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(55, 20)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Left"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(171, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(62, 20)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Right"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(253, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(55, 20)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Bottom"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.txtOverallLineWeight)
        Me.Frame6.Controls.Add(Me.Label22)
        Me.Frame6.Controls.Add(Me.Label23)
        Me.Frame6.Controls.Add(Me.txtOverallLineColor)
        Me.Frame6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(25, 170)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(320, 90)
        Me.Frame6.TabIndex = 6
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Line"
        '
        'txtOverallLineWeight
        '
        Me.txtOverallLineWeight.AcceptsReturn = True
        Me.txtOverallLineWeight.BackColor = System.Drawing.SystemColors.Window
        Me.txtOverallLineWeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOverallLineWeight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOverallLineWeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOverallLineWeight.Location = New System.Drawing.Point(83, 30)
        Me.txtOverallLineWeight.MaxLength = 0
        Me.txtOverallLineWeight.Name = "txtOverallLineWeight"
        Me.txtOverallLineWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOverallLineWeight.Size = New System.Drawing.Size(51, 21)
        Me.txtOverallLineWeight.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(23, 35)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(55, 20)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Weight:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(178, 35)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(55, 20)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Color:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtOverallLineColor
        '
        Me.txtOverallLineColor.AcceptsReturn = True
        Me.txtOverallLineColor.BackColor = System.Drawing.SystemColors.Window
        Me.txtOverallLineColor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOverallLineColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOverallLineColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOverallLineColor.Location = New System.Drawing.Point(243, 30)
        Me.txtOverallLineColor.MaxLength = 0
        Me.txtOverallLineColor.Name = "txtOverallLineColor"
        Me.txtOverallLineColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOverallLineColor.Size = New System.Drawing.Size(51, 21)
        Me.txtOverallLineColor.TabIndex = 5
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.txtOverallTitle)
        Me.Frame7.Controls.Add(Me.txtOverallTitleTextHeight)
        Me.Frame7.Controls.Add(Me.txtOverallTitleTextColor)
        Me.Frame7.Controls.Add(Me.Label24)
        Me.Frame7.Controls.Add(Me.Label25)
        Me.Frame7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(25, 18)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(320, 110)
        Me.Frame7.TabIndex = 7
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Title"
        '
        'txtOverallTitle
        '
        Me.txtOverallTitle.AcceptsReturn = True
        Me.txtOverallTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtOverallTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOverallTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOverallTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOverallTitle.Location = New System.Drawing.Point(13, 25)
        Me.txtOverallTitle.MaxLength = 0
        Me.txtOverallTitle.Name = "txtOverallTitle"
        Me.txtOverallTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOverallTitle.Size = New System.Drawing.Size(300, 21)
        Me.txtOverallTitle.TabIndex = 0
        '
        'txtOverallTitleTextHeight
        '
        Me.txtOverallTitleTextHeight.AcceptsReturn = True
        Me.txtOverallTitleTextHeight.BackColor = System.Drawing.SystemColors.Window
        Me.txtOverallTitleTextHeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOverallTitleTextHeight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOverallTitleTextHeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOverallTitleTextHeight.Location = New System.Drawing.Point(83, 70)
        Me.txtOverallTitleTextHeight.MaxLength = 0
        Me.txtOverallTitleTextHeight.Name = "txtOverallTitleTextHeight"
        Me.txtOverallTitleTextHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOverallTitleTextHeight.Size = New System.Drawing.Size(51, 21)
        Me.txtOverallTitleTextHeight.TabIndex = 1
        '
        'txtOverallTitleTextColor
        '
        Me.txtOverallTitleTextColor.AcceptsReturn = True
        Me.txtOverallTitleTextColor.BackColor = System.Drawing.SystemColors.Window
        Me.txtOverallTitleTextColor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOverallTitleTextColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOverallTitleTextColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOverallTitleTextColor.Location = New System.Drawing.Point(243, 70)
        Me.txtOverallTitleTextColor.MaxLength = 0
        Me.txtOverallTitleTextColor.Name = "txtOverallTitleTextColor"
        Me.txtOverallTitleTextColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOverallTitleTextColor.Size = New System.Drawing.Size(51, 21)
        Me.txtOverallTitleTextColor.TabIndex = 2
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(178, 75)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(55, 20)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Color:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(23, 73)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(55, 20)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Height:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdDrawOverall
        '
        Me.cmdDrawOverall.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDrawOverall.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDrawOverall.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDrawOverall.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDrawOverall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDrawOverall.Location = New System.Drawing.Point(489, 282)
        Me.cmdDrawOverall.Name = "cmdDrawOverall"
        Me.cmdDrawOverall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDrawOverall.Size = New System.Drawing.Size(100, 44)
        Me.cmdDrawOverall.TabIndex = 8
        Me.cmdDrawOverall.Text = "Draw Now"
        Me.cmdDrawOverall.UseVisualStyleBackColor = False
        '
        'frmFraming
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(808, 437)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmFraming"
        Me.Text = "Framing"
        Me.TabControl1.ResumeLayout(False)
        Me.tabIndividualFrame.ResumeLayout(False)
        Me.tabIndividualFrame.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabOverAllFrame.ResumeLayout(False)
        Me.tabOverAllFrame.PerformLayout()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
