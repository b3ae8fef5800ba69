<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLabelColumn
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(disposing As Boolean)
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
    Friend WithEvents chkSaveAsDefaultLabelBox As System.Windows.Forms.CheckBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents txtLabelColumnHeader As System.Windows.Forms.TextBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents txtLabelColumnWidth As System.Windows.Forms.TextBox
    Public WithEvents lblColumnWidth As System.Windows.Forms.Label
    Public WithEvents txtHeaderHt As System.Windows.Forms.TextBox
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents chkRotateHeader As System.Windows.Forms.CheckBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbLineWeights As System.Windows.Forms.ComboBox
    Friend WithEvents dgvLabelGrid As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Public WithEvents cmdClearGrid As System.Windows.Forms.Button
    Public WithEvents cmdAutoColor As System.Windows.Forms.Button
    Public WithEvents cmdInsertRow As System.Windows.Forms.Button
    Public WithEvents cmdDeleteRow As System.Windows.Forms.Button
    Public WithEvents cmdRowCopy As System.Windows.Forms.Button
    Public WithEvents cmdRowPaste As System.Windows.Forms.Button
    Public WithEvents cmdViewColorLookup As System.Windows.Forms.Button
    Public WithEvents chkBoxes As System.Windows.Forms.CheckBox
    Public WithEvents fraLoadFromBWfile As System.Windows.Forms.GroupBox
    Friend WithEvents txtUserLabel As System.Windows.Forms.TextBox
    Friend WithEvents optStage As System.Windows.Forms.RadioButton
    Friend WithEvents optMa As System.Windows.Forms.RadioButton
    Friend WithEvents optFormation As System.Windows.Forms.RadioButton
    Friend WithEvents optSubzone As System.Windows.Forms.RadioButton
    Friend WithEvents optLoadZone As System.Windows.Forms.RadioButton
    Friend WithEvents optLoadAge As System.Windows.Forms.RadioButton
    Friend WithEvents optPeriod As System.Windows.Forms.RadioButton
    Public WithEvents cmdLoadBWfile As System.Windows.Forms.Button
    Public WithEvents txtBW_AgeZoneSource As System.Windows.Forms.TextBox
    Public WithEvents cmdBW_AgeZoneSourcefile As System.Windows.Forms.Button
    Public WithEvents cmdViewBugWareFile As System.Windows.Forms.Button
    Public WithEvents chkAutoLoad As System.Windows.Forms.CheckBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdLastX As System.Windows.Forms.Button
    Public WithEvents cmdLabelColumn As System.Windows.Forms.Button
    Public WithEvents txtXCoord As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
#End Region
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLabelColumn))
        Me.chkSaveAsDefaultLabelBox = New System.Windows.Forms.CheckBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.txtLabelColumnHeader = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtLabelColumnWidth = New System.Windows.Forms.TextBox()
        Me.lblColumnWidth = New System.Windows.Forms.Label()
        Me.txtHeaderHt = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.chkRotateHeader = New System.Windows.Forms.CheckBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbLineWeights = New System.Windows.Forms.ComboBox()
        Me.dgvLabelGrid = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmdClearGrid = New System.Windows.Forms.Button()
        Me.cmdAutoColor = New System.Windows.Forms.Button()
        Me.cmdInsertRow = New System.Windows.Forms.Button()
        Me.cmdDeleteRow = New System.Windows.Forms.Button()
        Me.cmdRowCopy = New System.Windows.Forms.Button()
        Me.cmdRowPaste = New System.Windows.Forms.Button()
        Me.cmdViewColorLookup = New System.Windows.Forms.Button()
        Me.chkBoxes = New System.Windows.Forms.CheckBox()
        Me.fraLoadFromBWfile = New System.Windows.Forms.GroupBox()
        Me.txtUserLabel = New System.Windows.Forms.TextBox()
        Me.optStage = New System.Windows.Forms.RadioButton()
        Me.optMa = New System.Windows.Forms.RadioButton()
        Me.optFormation = New System.Windows.Forms.RadioButton()
        Me.optSubzone = New System.Windows.Forms.RadioButton()
        Me.optLoadZone = New System.Windows.Forms.RadioButton()
        Me.optLoadAge = New System.Windows.Forms.RadioButton()
        Me.optPeriod = New System.Windows.Forms.RadioButton()
        Me.cmdLoadBWfile = New System.Windows.Forms.Button()
        Me.txtBW_AgeZoneSource = New System.Windows.Forms.TextBox()
        Me.cmdBW_AgeZoneSourcefile = New System.Windows.Forms.Button()
        Me.cmdViewBugWareFile = New System.Windows.Forms.Button()
        Me.chkAutoLoad = New System.Windows.Forms.CheckBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdLastX = New System.Windows.Forms.Button()
        Me.cmdLabelColumn = New System.Windows.Forms.Button()
        Me.txtXCoord = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.dgvLabelGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.fraLoadFromBWfile.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMenuItem
        '
        ToolStripMenuItem.Name = "PasteColumn"
        ToolStripMenuItem.Size = New System.Drawing.Size(192, 32)
        ToolStripMenuItem.Text = "Paste Column"
        AddHandler ToolStripMenuItem.Click, AddressOf Me.PasteColumn_Click
        '
        'chkSaveAsDefaultLabelBox
        '
        Me.chkSaveAsDefaultLabelBox.AutoSize = True
        Me.chkSaveAsDefaultLabelBox.Checked = True
        Me.chkSaveAsDefaultLabelBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveAsDefaultLabelBox.Enabled = False
        Me.chkSaveAsDefaultLabelBox.Location = New System.Drawing.Point(556, 971)
        Me.chkSaveAsDefaultLabelBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSaveAsDefaultLabelBox.Name = "chkSaveAsDefaultLabelBox"
        Me.chkSaveAsDefaultLabelBox.Size = New System.Drawing.Size(214, 24)
        Me.chkSaveAsDefaultLabelBox.TabIndex = 44
        Me.chkSaveAsDefaultLabelBox.Text = "Save as Default label box"
        Me.chkSaveAsDefaultLabelBox.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.chkSaveAsDefaultLabelBox.UseVisualStyleBackColor = True
        Me.chkSaveAsDefaultLabelBox.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtLabelColumnHeader)
        Me.Frame1.Controls.Add(Me.Label17)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.txtLabelColumnWidth)
        Me.Frame1.Controls.Add(Me.lblColumnWidth)
        Me.Frame1.Controls.Add(Me.txtHeaderHt)
        Me.Frame1.Controls.Add(Me.Label18)
        Me.Frame1.Controls.Add(Me.Label19)
        Me.Frame1.Controls.Add(Me.chkRotateHeader)
        Me.Frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(18, 18)
        Me.Frame1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(975, 162)
        Me.Frame1.TabIndex = 42
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Column"
        '
        'txtLabelColumnHeader
        '
        Me.txtLabelColumnHeader.AcceptsReturn = True
        Me.txtLabelColumnHeader.BackColor = System.Drawing.SystemColors.Window
        Me.txtLabelColumnHeader.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLabelColumnHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabelColumnHeader.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLabelColumnHeader.Location = New System.Drawing.Point(124, 31)
        Me.txtLabelColumnHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLabelColumnHeader.MaxLength = 0
        Me.txtLabelColumnHeader.Name = "txtLabelColumnHeader"
        Me.txtLabelColumnHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLabelColumnHeader.Size = New System.Drawing.Size(403, 27)
        Me.txtLabelColumnHeader.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(34, 38)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(82, 29)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Header:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(524, 97)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(30, 31)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "in."
        '
        'txtLabelColumnWidth
        '
        Me.txtLabelColumnWidth.AcceptsReturn = True
        Me.txtLabelColumnWidth.BackColor = System.Drawing.SystemColors.Window
        Me.txtLabelColumnWidth.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLabelColumnWidth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabelColumnWidth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLabelColumnWidth.Location = New System.Drawing.Point(456, 92)
        Me.txtLabelColumnWidth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLabelColumnWidth.MaxLength = 0
        Me.txtLabelColumnWidth.Name = "txtLabelColumnWidth"
        Me.txtLabelColumnWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLabelColumnWidth.Size = New System.Drawing.Size(56, 27)
        Me.txtLabelColumnWidth.TabIndex = 3
        Me.txtLabelColumnWidth.Text = ".5"
        '
        'lblColumnWidth
        '
        Me.lblColumnWidth.BackColor = System.Drawing.SystemColors.Control
        Me.lblColumnWidth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblColumnWidth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblColumnWidth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumnWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColumnWidth.Location = New System.Drawing.Point(291, 100)
        Me.lblColumnWidth.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblColumnWidth.Name = "lblColumnWidth"
        Me.lblColumnWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblColumnWidth.Size = New System.Drawing.Size(158, 38)
        Me.lblColumnWidth.TabIndex = 4
        Me.lblColumnWidth.Text = "Column Width:"
        Me.lblColumnWidth.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtHeaderHt
        '
        Me.txtHeaderHt.AcceptsReturn = True
        Me.txtHeaderHt.BackColor = System.Drawing.SystemColors.Window
        Me.txtHeaderHt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHeaderHt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeaderHt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHeaderHt.Location = New System.Drawing.Point(170, 92)
        Me.txtHeaderHt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeaderHt.MaxLength = 0
        Me.txtHeaderHt.Name = "txtHeaderHt"
        Me.txtHeaderHt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHeaderHt.Size = New System.Drawing.Size(60, 27)
        Me.txtHeaderHt.TabIndex = 5
        Me.txtHeaderHt.Text = ".1"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(240, 100)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(42, 31)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "in."
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(27, 100)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(135, 38)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Header Text Height:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkRotateHeader
        '
        Me.chkRotateHeader.BackColor = System.Drawing.SystemColors.Control
        Me.chkRotateHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRotateHeader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRotateHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRotateHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRotateHeader.Location = New System.Drawing.Point(584, 91)
        Me.chkRotateHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkRotateHeader.Name = "chkRotateHeader"
        Me.chkRotateHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRotateHeader.Size = New System.Drawing.Size(206, 38)
        Me.chkRotateHeader.TabIndex = 8
        Me.chkRotateHeader.Text = "Rotate Header"
        Me.chkRotateHeader.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.cmbLineWeights)
        Me.Frame2.Controls.Add(Me.dgvLabelGrid)
        Me.Frame2.Controls.Add(Me.cmdClearGrid)
        Me.Frame2.Controls.Add(Me.cmdAutoColor)
        Me.Frame2.Controls.Add(Me.cmdInsertRow)
        Me.Frame2.Controls.Add(Me.cmdDeleteRow)
        Me.Frame2.Controls.Add(Me.cmdRowCopy)
        Me.Frame2.Controls.Add(Me.cmdRowPaste)
        Me.Frame2.Controls.Add(Me.cmdViewColorLookup)
        Me.Frame2.Controls.Add(Me.chkBoxes)
        Me.Frame2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(14, 425)
        Me.Frame2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(1260, 514)
        Me.Frame2.TabIndex = 43
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Labels"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Location = New System.Drawing.Point(416, 63)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 18)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Right-click on cell to set value"
        '
        'cmbLineWeights
        '
        Me.cmbLineWeights.FormattingEnabled = True
        Me.cmbLineWeights.Location = New System.Drawing.Point(1012, 48)
        Me.cmbLineWeights.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbLineWeights.Name = "cmbLineWeights"
        Me.cmbLineWeights.Size = New System.Drawing.Size(204, 26)
        Me.cmbLineWeights.TabIndex = 13
        '
        'dgvLabelGrid
        '
        Me.dgvLabelGrid.AllowDrop = True
        Me.dgvLabelGrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLabelGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvLabelGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLabelGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10})
        Me.dgvLabelGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgvLabelGrid.Location = New System.Drawing.Point(170, 114)
        Me.dgvLabelGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgvLabelGrid.Name = "dgvLabelGrid"
        Me.dgvLabelGrid.RowHeadersWidth = 20
        Me.dgvLabelGrid.RowTemplate.Height = 24
        Me.dgvLabelGrid.Size = New System.Drawing.Size(1071, 374)
        Me.dgvLabelGrid.TabIndex = 12
        '
        'Column1
        '
        Me.Column1.HeaderText = "Top Depth"
        Me.Column1.MinimumWidth = 8
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = "Base Depth"
        Me.Column2.MinimumWidth = 8
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.HeaderText = "Label"
        Me.Column3.MinimumWidth = 8
        Me.Column3.Name = "Column3"
        Me.Column3.ToolTipText = "Label Text"
        Me.Column3.Width = 120
        '
        'Column4
        '
        Me.Column4.HeaderText = "Bkgr. Color"
        Me.Column4.MinimumWidth = 8
        Me.Column4.Name = "Column4"
        Me.Column4.ToolTipText = "Background color"
        Me.Column4.Width = 50
        '
        'Column5
        '
        Me.Column5.HeaderText = "Hatch"
        Me.Column5.MinimumWidth = 8
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 60
        '
        'Column6
        '
        Me.Column6.HeaderText = "Text Color"
        Me.Column6.MinimumWidth = 8
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 50
        '
        'Column7
        '
        Me.Column7.HeaderText = "Lablel Text Size"
        Me.Column7.MinimumWidth = 8
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 50
        '
        'Column8
        '
        Me.Column8.HeaderText = "Top Line Style"
        Me.Column8.MinimumWidth = 8
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 70
        '
        'Column9
        '
        Me.Column9.HeaderText = "Base Line Style"
        Me.Column9.MinimumWidth = 8
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 70
        '
        'Column10
        '
        Me.Column10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Column10.HeaderText = "Rot."
        Me.Column10.MinimumWidth = 8
        Me.Column10.Name = "Column10"
        Me.Column10.ToolTipText = "Rotate Label"
        Me.Column10.Width = 36
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(193, 36)
        '
        'cmdClearGrid
        '
        Me.cmdClearGrid.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClearGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClearGrid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdClearGrid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearGrid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClearGrid.Location = New System.Drawing.Point(18, 98)
        Me.cmdClearGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdClearGrid.Name = "cmdClearGrid"
        Me.cmdClearGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClearGrid.Size = New System.Drawing.Size(112, 42)
        Me.cmdClearGrid.TabIndex = 1
        Me.cmdClearGrid.Text = "Clear "
        Me.cmdClearGrid.UseVisualStyleBackColor = False
        '
        'cmdAutoColor
        '
        Me.cmdAutoColor.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAutoColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAutoColor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAutoColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAutoColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAutoColor.Location = New System.Drawing.Point(18, 346)
        Me.cmdAutoColor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdAutoColor.Name = "cmdAutoColor"
        Me.cmdAutoColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAutoColor.Size = New System.Drawing.Size(112, 49)
        Me.cmdAutoColor.TabIndex = 2
        Me.cmdAutoColor.Text = "AutoColor"
        Me.cmdAutoColor.UseVisualStyleBackColor = False
        '
        'cmdInsertRow
        '
        Me.cmdInsertRow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInsertRow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInsertRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInsertRow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInsertRow.Image = CType(resources.GetObject("cmdInsertRow.Image"), System.Drawing.Image)
        Me.cmdInsertRow.Location = New System.Drawing.Point(51, 149)
        Me.cmdInsertRow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdInsertRow.Name = "cmdInsertRow"
        Me.cmdInsertRow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInsertRow.Size = New System.Drawing.Size(52, 38)
        Me.cmdInsertRow.TabIndex = 4
        Me.cmdInsertRow.UseVisualStyleBackColor = False
        '
        'cmdDeleteRow
        '
        Me.cmdDeleteRow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteRow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteRow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteRow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteRow.Image = CType(resources.GetObject("cmdDeleteRow.Image"), System.Drawing.Image)
        Me.cmdDeleteRow.Location = New System.Drawing.Point(51, 197)
        Me.cmdDeleteRow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdDeleteRow.Name = "cmdDeleteRow"
        Me.cmdDeleteRow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteRow.Size = New System.Drawing.Size(52, 38)
        Me.cmdDeleteRow.TabIndex = 5
        Me.cmdDeleteRow.UseVisualStyleBackColor = False
        '
        'cmdRowCopy
        '
        Me.cmdRowCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRowCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRowCopy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdRowCopy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRowCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRowCopy.Location = New System.Drawing.Point(18, 245)
        Me.cmdRowCopy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdRowCopy.Name = "cmdRowCopy"
        Me.cmdRowCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRowCopy.Size = New System.Drawing.Size(112, 42)
        Me.cmdRowCopy.TabIndex = 6
        Me.cmdRowCopy.Text = "Copy"
        Me.cmdRowCopy.UseVisualStyleBackColor = False
        '
        'cmdRowPaste
        '
        Me.cmdRowPaste.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRowPaste.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRowPaste.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdRowPaste.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRowPaste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRowPaste.Location = New System.Drawing.Point(18, 295)
        Me.cmdRowPaste.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdRowPaste.Name = "cmdRowPaste"
        Me.cmdRowPaste.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRowPaste.Size = New System.Drawing.Size(112, 42)
        Me.cmdRowPaste.TabIndex = 7
        Me.cmdRowPaste.Text = "Paste"
        Me.cmdRowPaste.UseVisualStyleBackColor = False
        '
        'cmdViewColorLookup
        '
        Me.cmdViewColorLookup.BackColor = System.Drawing.SystemColors.Control
        Me.cmdViewColorLookup.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdViewColorLookup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewColorLookup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdViewColorLookup.Image = CType(resources.GetObject("cmdViewColorLookup.Image"), System.Drawing.Image)
        Me.cmdViewColorLookup.Location = New System.Drawing.Point(51, 420)
        Me.cmdViewColorLookup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdViewColorLookup.Name = "cmdViewColorLookup"
        Me.cmdViewColorLookup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdViewColorLookup.Size = New System.Drawing.Size(42, 40)
        Me.cmdViewColorLookup.TabIndex = 8
        Me.cmdViewColorLookup.UseVisualStyleBackColor = False
        '
        'chkBoxes
        '
        Me.chkBoxes.BackColor = System.Drawing.SystemColors.Control
        Me.chkBoxes.Checked = True
        Me.chkBoxes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBoxes.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBoxes.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBoxes.Font = New System.Drawing.Font("Tahoma", 8.35!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBoxes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBoxes.Location = New System.Drawing.Point(64, 46)
        Me.chkBoxes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkBoxes.Name = "chkBoxes"
        Me.chkBoxes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBoxes.Size = New System.Drawing.Size(252, 46)
        Me.chkBoxes.TabIndex = 11
        Me.chkBoxes.Text = "Center label in a box"
        Me.chkBoxes.UseVisualStyleBackColor = False
        '
        'fraLoadFromBWfile
        '
        Me.fraLoadFromBWfile.BackColor = System.Drawing.SystemColors.Control
        Me.fraLoadFromBWfile.Controls.Add(Me.txtUserLabel)
        Me.fraLoadFromBWfile.Controls.Add(Me.optStage)
        Me.fraLoadFromBWfile.Controls.Add(Me.optMa)
        Me.fraLoadFromBWfile.Controls.Add(Me.optFormation)
        Me.fraLoadFromBWfile.Controls.Add(Me.optSubzone)
        Me.fraLoadFromBWfile.Controls.Add(Me.optLoadZone)
        Me.fraLoadFromBWfile.Controls.Add(Me.optLoadAge)
        Me.fraLoadFromBWfile.Controls.Add(Me.optPeriod)
        Me.fraLoadFromBWfile.Controls.Add(Me.cmdLoadBWfile)
        Me.fraLoadFromBWfile.Controls.Add(Me.txtBW_AgeZoneSource)
        Me.fraLoadFromBWfile.Controls.Add(Me.cmdBW_AgeZoneSourcefile)
        Me.fraLoadFromBWfile.Controls.Add(Me.cmdViewBugWareFile)
        Me.fraLoadFromBWfile.Controls.Add(Me.chkAutoLoad)
        Me.fraLoadFromBWfile.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraLoadFromBWfile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraLoadFromBWfile.Location = New System.Drawing.Point(14, 189)
        Me.fraLoadFromBWfile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.fraLoadFromBWfile.Name = "fraLoadFromBWfile"
        Me.fraLoadFromBWfile.Padding = New System.Windows.Forms.Padding(0)
        Me.fraLoadFromBWfile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraLoadFromBWfile.Size = New System.Drawing.Size(1260, 226)
        Me.fraLoadFromBWfile.TabIndex = 41
        Me.fraLoadFromBWfile.TabStop = False
        Me.fraLoadFromBWfile.Text = "Load from BugWare file"
        '
        'txtUserLabel
        '
        Me.txtUserLabel.Location = New System.Drawing.Point(1010, 51)
        Me.txtUserLabel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtUserLabel.Name = "txtUserLabel"
        Me.txtUserLabel.Size = New System.Drawing.Size(193, 26)
        Me.txtUserLabel.TabIndex = 18
        '
        'optStage
        '
        Me.optStage.AutoSize = True
        Me.optStage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optStage.Location = New System.Drawing.Point(177, 52)
        Me.optStage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.optStage.Name = "optStage"
        Me.optStage.Size = New System.Drawing.Size(86, 23)
        Me.optStage.TabIndex = 17
        Me.optStage.TabStop = True
        Me.optStage.Text = "Stage"
        Me.optStage.UseVisualStyleBackColor = True
        '
        'optMa
        '
        Me.optMa.AutoSize = True
        Me.optMa.Enabled = False
        Me.optMa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optMa.Location = New System.Drawing.Point(874, 51)
        Me.optMa.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.optMa.Name = "optMa"
        Me.optMa.Size = New System.Drawing.Size(66, 23)
        Me.optMa.TabIndex = 16
        Me.optMa.TabStop = True
        Me.optMa.Text = "Ma"
        Me.optMa.UseVisualStyleBackColor = True
        '
        'optFormation
        '
        Me.optFormation.AutoSize = True
        Me.optFormation.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optFormation.Location = New System.Drawing.Point(702, 51)
        Me.optFormation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.optFormation.Name = "optFormation"
        Me.optFormation.Size = New System.Drawing.Size(115, 23)
        Me.optFormation.TabIndex = 15
        Me.optFormation.TabStop = True
        Me.optFormation.Text = "Formation"
        Me.optFormation.UseVisualStyleBackColor = True
        '
        'optSubzone
        '
        Me.optSubzone.AutoSize = True
        Me.optSubzone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optSubzone.Location = New System.Drawing.Point(543, 51)
        Me.optSubzone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.optSubzone.Name = "optSubzone"
        Me.optSubzone.Size = New System.Drawing.Size(105, 23)
        Me.optSubzone.TabIndex = 14
        Me.optSubzone.TabStop = True
        Me.optSubzone.Text = "Subzone"
        Me.optSubzone.UseVisualStyleBackColor = True
        '
        'optLoadZone
        '
        Me.optLoadZone.AutoSize = True
        Me.optLoadZone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optLoadZone.Location = New System.Drawing.Point(418, 51)
        Me.optLoadZone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.optLoadZone.Name = "optLoadZone"
        Me.optLoadZone.Size = New System.Drawing.Size(79, 23)
        Me.optLoadZone.TabIndex = 13
        Me.optLoadZone.TabStop = True
        Me.optLoadZone.Text = "Zone"
        Me.optLoadZone.UseVisualStyleBackColor = True
        '
        'optLoadAge
        '
        Me.optLoadAge.AutoSize = True
        Me.optLoadAge.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optLoadAge.Location = New System.Drawing.Point(304, 51)
        Me.optLoadAge.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.optLoadAge.Name = "optLoadAge"
        Me.optLoadAge.Size = New System.Drawing.Size(73, 23)
        Me.optLoadAge.TabIndex = 12
        Me.optLoadAge.TabStop = True
        Me.optLoadAge.Text = "Age"
        Me.optLoadAge.UseVisualStyleBackColor = True
        '
        'optPeriod
        '
        Me.optPeriod.AutoSize = True
        Me.optPeriod.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optPeriod.Location = New System.Drawing.Point(39, 51)
        Me.optPeriod.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.optPeriod.Name = "optPeriod"
        Me.optPeriod.Size = New System.Drawing.Size(91, 23)
        Me.optPeriod.TabIndex = 11
        Me.optPeriod.TabStop = True
        Me.optPeriod.Text = "Period"
        Me.optPeriod.UseVisualStyleBackColor = True
        '
        'cmdLoadBWfile
        '
        Me.cmdLoadBWfile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLoadBWfile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLoadBWfile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdLoadBWfile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadBWfile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLoadBWfile.Location = New System.Drawing.Point(714, 157)
        Me.cmdLoadBWfile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdLoadBWfile.Name = "cmdLoadBWfile"
        Me.cmdLoadBWfile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLoadBWfile.Size = New System.Drawing.Size(165, 46)
        Me.cmdLoadBWfile.TabIndex = 0
        Me.cmdLoadBWfile.Text = "Load Grid Now"
        Me.cmdLoadBWfile.UseVisualStyleBackColor = False
        '
        'txtBW_AgeZoneSource
        '
        Me.txtBW_AgeZoneSource.AcceptsReturn = True
        Me.txtBW_AgeZoneSource.BackColor = System.Drawing.SystemColors.Window
        Me.txtBW_AgeZoneSource.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBW_AgeZoneSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBW_AgeZoneSource.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBW_AgeZoneSource.Location = New System.Drawing.Point(64, 111)
        Me.txtBW_AgeZoneSource.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtBW_AgeZoneSource.MaxLength = 0
        Me.txtBW_AgeZoneSource.Name = "txtBW_AgeZoneSource"
        Me.txtBW_AgeZoneSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBW_AgeZoneSource.Size = New System.Drawing.Size(913, 27)
        Me.txtBW_AgeZoneSource.TabIndex = 3
        '
        'cmdBW_AgeZoneSourcefile
        '
        Me.cmdBW_AgeZoneSourcefile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBW_AgeZoneSourcefile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBW_AgeZoneSourcefile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBW_AgeZoneSourcefile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBW_AgeZoneSourcefile.Image = CType(resources.GetObject("cmdBW_AgeZoneSourcefile.Image"), System.Drawing.Image)
        Me.cmdBW_AgeZoneSourcefile.Location = New System.Drawing.Point(1010, 111)
        Me.cmdBW_AgeZoneSourcefile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdBW_AgeZoneSourcefile.Name = "cmdBW_AgeZoneSourcefile"
        Me.cmdBW_AgeZoneSourcefile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBW_AgeZoneSourcefile.Size = New System.Drawing.Size(60, 46)
        Me.cmdBW_AgeZoneSourcefile.TabIndex = 4
        Me.cmdBW_AgeZoneSourcefile.UseVisualStyleBackColor = False
        '
        'cmdViewBugWareFile
        '
        Me.cmdViewBugWareFile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdViewBugWareFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdViewBugWareFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewBugWareFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdViewBugWareFile.Image = CType(resources.GetObject("cmdViewBugWareFile.Image"), System.Drawing.Image)
        Me.cmdViewBugWareFile.Location = New System.Drawing.Point(1100, 111)
        Me.cmdViewBugWareFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdViewBugWareFile.Name = "cmdViewBugWareFile"
        Me.cmdViewBugWareFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdViewBugWareFile.Size = New System.Drawing.Size(60, 46)
        Me.cmdViewBugWareFile.TabIndex = 6
        Me.cmdViewBugWareFile.UseVisualStyleBackColor = False
        '
        'chkAutoLoad
        '
        Me.chkAutoLoad.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoLoad.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAutoLoad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoLoad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoLoad.Location = New System.Drawing.Point(64, 158)
        Me.chkAutoLoad.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAutoLoad.Name = "chkAutoLoad"
        Me.chkAutoLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAutoLoad.Size = New System.Drawing.Size(324, 49)
        Me.chkAutoLoad.TabIndex = 10
        Me.chkAutoLoad.Text = "Auto-load labels at run time"
        Me.chkAutoLoad.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(1101, 971)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(172, 54)
        Me.cmdOK.TabIndex = 39
        Me.cmdOK.Text = "Apply && Close"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdLastX
        '
        Me.cmdLastX.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLastX.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLastX.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdLastX.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLastX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLastX.Location = New System.Drawing.Point(1050, 88)
        Me.cmdLastX.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdLastX.Name = "cmdLastX"
        Me.cmdLastX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLastX.Size = New System.Drawing.Size(84, 58)
        Me.cmdLastX.TabIndex = 38
        Me.cmdLastX.Text = "Last X"
        Me.cmdLastX.UseVisualStyleBackColor = False
        '
        'cmdLabelColumn
        '
        Me.cmdLabelColumn.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLabelColumn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLabelColumn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdLabelColumn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLabelColumn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLabelColumn.Location = New System.Drawing.Point(1143, 88)
        Me.cmdLabelColumn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdLabelColumn.Name = "cmdLabelColumn"
        Me.cmdLabelColumn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLabelColumn.Size = New System.Drawing.Size(130, 58)
        Me.cmdLabelColumn.TabIndex = 40
        Me.cmdLabelColumn.Text = "Draw Now"
        Me.cmdLabelColumn.UseVisualStyleBackColor = False
        '
        'txtXCoord
        '
        Me.txtXCoord.AcceptsReturn = True
        Me.txtXCoord.BackColor = System.Drawing.SystemColors.Window
        Me.txtXCoord.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtXCoord.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXCoord.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtXCoord.Location = New System.Drawing.Point(1162, 32)
        Me.txtXCoord.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtXCoord.MaxLength = 0
        Me.txtXCoord.Name = "txtXCoord"
        Me.txtXCoord.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtXCoord.Size = New System.Drawing.Size(73, 27)
        Me.txtXCoord.TabIndex = 36
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(1060, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(93, 26)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "X Coord:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmLabelColumn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1359, 1075)
        Me.Controls.Add(Me.chkSaveAsDefaultLabelBox)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.fraLoadFromBWfile)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdLastX)
        Me.Controls.Add(Me.cmdLabelColumn)
        Me.Controls.Add(Me.txtXCoord)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmLabelColumn"
        Me.Text = "Label Column"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.dgvLabelGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.fraLoadFromBWfile.ResumeLayout(False)
        Me.fraLoadFromBWfile.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
