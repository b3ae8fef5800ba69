Partial Class frmTaxonCurve
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaxonCurve))
        Me.chkRightSideOrigin = New System.Windows.Forms.CheckBox
        Me.chkOverRideGlobal = New System.Windows.Forms.CheckBox
        Me.chkSaveAsDefault = New System.Windows.Forms.CheckBox
        Me.cmdBrowseforPics = New System.Windows.Forms.Button
        Me.chkPicMidRange = New System.Windows.Forms.CheckBox
        Me.chkPicTopOfRange = New System.Windows.Forms.CheckBox
        Me.fraBugWareSource = New System.Windows.Forms.GroupBox
        Me.cmbAddGroupBug = New System.Windows.Forms.ComboBox
        Me.cmdBrowseGroupBug = New System.Windows.Forms.Button
        Me.cmdClearGroupTaxa = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.txtAddUserTypedBug = New System.Windows.Forms.TextBox
        Me.cmdAddUserTypedBug = New System.Windows.Forms.Button
        Me.lstTaxaInGroup = New System.Windows.Forms.ListBox
        Me.cmdShowPreview = New System.Windows.Forms.Button
        Me.cmbViewData = New System.Windows.Forms.ComboBox
        Me.cmdViewDataFile = New System.Windows.Forms.Button
        Me.txtXCoord = New System.Windows.Forms.TextBox
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdLastX = New System.Windows.Forms.Button
        Me.cmdCaptureData = New System.Windows.Forms.Button
        Me.chkVertLines = New System.Windows.Forms.CheckBox
        Me.fraCurveStyle = New System.Windows.Forms.GroupBox
        Me.cmdPickLineColor = New System.Windows.Forms.Button
        Me.cmdPickCurveColor = New System.Windows.Forms.Button
        Me.txtCurveLineColor = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSymbolSize = New System.Windows.Forms.TextBox
        Me.txtSymbol = New System.Windows.Forms.TextBox
        Me.chkSymbols = New System.Windows.Forms.CheckBox
        Me.cmdRandomColor = New System.Windows.Forms.Button
        Me.txtColumnWidth = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.optButterfly = New System.Windows.Forms.RadioButton
        Me.optHistogram = New System.Windows.Forms.RadioButton
        Me.optSawTooth = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtCurveFillColor = New System.Windows.Forms.TextBox
        Me.txtBackColor = New System.Windows.Forms.TextBox
        Me.txtHatchPattern = New System.Windows.Forms.TextBox
        Me.txtHatchScale = New System.Windows.Forms.TextBox
        Me.txtLineThickness = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.chkDrawOnLastCol = New System.Windows.Forms.CheckBox
        Me.fraHorizScale = New System.Windows.Forms.GroupBox
        Me.optMultLogBy = New System.Windows.Forms.RadioButton
        Me.optMultCurveBy = New System.Windows.Forms.RadioButton
        Me.txtMaxHorizScale = New System.Windows.Forms.TextBox
        Me.txtMultLogBy = New System.Windows.Forms.TextBox
        Me.txtMultCurveBy = New System.Windows.Forms.TextBox
        Me.lblHorScale = New System.Windows.Forms.Label
        Me.txtScaleSize3 = New System.Windows.Forms.TextBox
        Me.txtScaleX3 = New System.Windows.Forms.TextBox
        Me.txtScaleNum3 = New System.Windows.Forms.TextBox
        Me.txtScaleSize2 = New System.Windows.Forms.TextBox
        Me.txtScaleX2 = New System.Windows.Forms.TextBox
        Me.txtScaleNum2 = New System.Windows.Forms.TextBox
        Me.txtScaleSize1 = New System.Windows.Forms.TextBox
        Me.txtScaleX1 = New System.Windows.Forms.TextBox
        Me.txtScaleNum1 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.chkPctToTotal = New System.Windows.Forms.CheckBox
        Me.chkAutoMaxScale = New System.Windows.Forms.CheckBox
        Me.cmdDrawCurveNow = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtSourceFile = New System.Windows.Forms.ComboBox
        Me.cmbExistingCurves = New System.Windows.Forms.ComboBox
        Me.fraCSV_Source = New System.Windows.Forms.GroupBox
        Me.lstCSV_HeaderList = New System.Windows.Forms.ListBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.chkExportDataFile = New System.Windows.Forms.CheckBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.optAllNums = New System.Windows.Forms.RadioButton
        Me.optSpilloverNums = New System.Windows.Forms.RadioButton
        Me.optNoNums = New System.Windows.Forms.RadioButton
        Me.txtHeaderFontSize = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.chkRotateHeader = New System.Windows.Forms.CheckBox
        Me.chkPicture = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.fraBugWareSource.SuspendLayout()
        Me.fraCurveStyle.SuspendLayout()
        Me.fraHorizScale.SuspendLayout()
        Me.fraCSV_Source.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkRightSideOrigin
        '
        Me.chkRightSideOrigin.AutoSize = True
        Me.chkRightSideOrigin.Location = New System.Drawing.Point(64, 186)
        Me.chkRightSideOrigin.Name = "chkRightSideOrigin"
        Me.chkRightSideOrigin.Size = New System.Drawing.Size(105, 17)
        Me.chkRightSideOrigin.TabIndex = 100
        Me.chkRightSideOrigin.Text = "Right Side Origin"
        Me.chkRightSideOrigin.UseVisualStyleBackColor = True
        '
        'chkOverRideGlobal
        '
        Me.chkOverRideGlobal.AutoSize = True
        Me.chkOverRideGlobal.Checked = True
        Me.chkOverRideGlobal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOverRideGlobal.Location = New System.Drawing.Point(24, 86)
        Me.chkOverRideGlobal.Name = "chkOverRideGlobal"
        Me.chkOverRideGlobal.Size = New System.Drawing.Size(140, 17)
        Me.chkOverRideGlobal.TabIndex = 99
        Me.chkOverRideGlobal.Text = "Override Global Settings"
        Me.chkOverRideGlobal.UseVisualStyleBackColor = True
        Me.chkOverRideGlobal.Visible = False
        '
        'chkSaveAsDefault
        '
        Me.chkSaveAsDefault.AutoSize = True
        Me.chkSaveAsDefault.Checked = True
        Me.chkSaveAsDefault.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveAsDefault.Location = New System.Drawing.Point(903, 699)
        Me.chkSaveAsDefault.Name = "chkSaveAsDefault"
        Me.chkSaveAsDefault.Size = New System.Drawing.Size(144, 17)
        Me.chkSaveAsDefault.TabIndex = 98
        Me.chkSaveAsDefault.Text = "Save As Default Settings"
        Me.chkSaveAsDefault.UseVisualStyleBackColor = True
        '
        'cmdBrowseforPics
        '
        Me.cmdBrowseforPics.Image = CType(resources.GetObject("cmdBrowseforPics.Image"), System.Drawing.Image)
        Me.cmdBrowseforPics.Location = New System.Drawing.Point(466, 104)
        Me.cmdBrowseforPics.Name = "cmdBrowseforPics"
        Me.cmdBrowseforPics.Size = New System.Drawing.Size(25, 26)
        Me.cmdBrowseforPics.TabIndex = 97
        Me.cmdBrowseforPics.UseVisualStyleBackColor = True
        '
        'chkPicMidRange
        '
        Me.chkPicMidRange.AutoSize = True
        Me.chkPicMidRange.Location = New System.Drawing.Point(345, 159)
        Me.chkPicMidRange.Name = "chkPicMidRange"
        Me.chkPicMidRange.Size = New System.Drawing.Size(96, 17)
        Me.chkPicMidRange.TabIndex = 96
        Me.chkPicMidRange.Text = "Pic Mid Range"
        Me.chkPicMidRange.UseVisualStyleBackColor = True
        '
        'chkPicTopOfRange
        '
        Me.chkPicTopOfRange.AutoSize = True
        Me.chkPicTopOfRange.Location = New System.Drawing.Point(345, 131)
        Me.chkPicTopOfRange.Name = "chkPicTopOfRange"
        Me.chkPicTopOfRange.Size = New System.Drawing.Size(101, 17)
        Me.chkPicTopOfRange.TabIndex = 95
        Me.chkPicTopOfRange.Text = "Pic top of range"
        Me.chkPicTopOfRange.UseVisualStyleBackColor = True
        '
        'fraBugWareSource
        '
        Me.fraBugWareSource.BackColor = System.Drawing.SystemColors.Control
        Me.fraBugWareSource.Controls.Add(Me.cmbAddGroupBug)
        Me.fraBugWareSource.Controls.Add(Me.cmdBrowseGroupBug)
        Me.fraBugWareSource.Controls.Add(Me.cmdClearGroupTaxa)
        Me.fraBugWareSource.Controls.Add(Me.cmdDelete)
        Me.fraBugWareSource.Controls.Add(Me.txtAddUserTypedBug)
        Me.fraBugWareSource.Controls.Add(Me.cmdAddUserTypedBug)
        Me.fraBugWareSource.Controls.Add(Me.lstTaxaInGroup)
        Me.fraBugWareSource.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fraBugWareSource.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraBugWareSource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraBugWareSource.Location = New System.Drawing.Point(53, 250)
        Me.fraBugWareSource.Name = "fraBugWareSource"
        Me.fraBugWareSource.Padding = New System.Windows.Forms.Padding(0)
        Me.fraBugWareSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraBugWareSource.Size = New System.Drawing.Size(390, 470)
        Me.fraBugWareSource.TabIndex = 89
        Me.fraBugWareSource.TabStop = False
        Me.fraBugWareSource.Text = "BugWin Source Files"
        '
        'cmbAddGroupBug
        '
        Me.cmbAddGroupBug.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAddGroupBug.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAddGroupBug.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbAddGroupBug.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAddGroupBug.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbAddGroupBug.Location = New System.Drawing.Point(73, 414)
        Me.cmbAddGroupBug.Name = "cmbAddGroupBug"
        Me.cmbAddGroupBug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAddGroupBug.Size = New System.Drawing.Size(270, 21)
        Me.cmbAddGroupBug.TabIndex = 0
        Me.cmbAddGroupBug.Text = "Taxa In Current Source File"
        '
        'cmdBrowseGroupBug
        '
        Me.cmdBrowseGroupBug.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBrowseGroupBug.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBrowseGroupBug.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseGroupBug.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBrowseGroupBug.Image = CType(resources.GetObject("cmdBrowseGroupBug.Image"), System.Drawing.Image)
        Me.cmdBrowseGroupBug.Location = New System.Drawing.Point(13, 414)
        Me.cmdBrowseGroupBug.Name = "cmdBrowseGroupBug"
        Me.cmdBrowseGroupBug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBrowseGroupBug.Size = New System.Drawing.Size(50, 30)
        Me.cmdBrowseGroupBug.TabIndex = 1
        Me.cmdBrowseGroupBug.UseVisualStyleBackColor = False
        '
        'cmdClearGroupTaxa
        '
        Me.cmdClearGroupTaxa.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClearGroupTaxa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClearGroupTaxa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdClearGroupTaxa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearGroupTaxa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClearGroupTaxa.Location = New System.Drawing.Point(218, 35)
        Me.cmdClearGroupTaxa.Name = "cmdClearGroupTaxa"
        Me.cmdClearGroupTaxa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClearGroupTaxa.Size = New System.Drawing.Size(80, 30)
        Me.cmdClearGroupTaxa.TabIndex = 2
        Me.cmdClearGroupTaxa.Text = "Clear"
        Me.cmdClearGroupTaxa.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDelete.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(108, 35)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(70, 30)
        Me.cmdDelete.TabIndex = 3
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'txtAddUserTypedBug
        '
        Me.txtAddUserTypedBug.AcceptsReturn = True
        Me.txtAddUserTypedBug.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddUserTypedBug.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddUserTypedBug.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddUserTypedBug.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddUserTypedBug.Location = New System.Drawing.Point(73, 378)
        Me.txtAddUserTypedBug.MaxLength = 0
        Me.txtAddUserTypedBug.Name = "txtAddUserTypedBug"
        Me.txtAddUserTypedBug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddUserTypedBug.Size = New System.Drawing.Size(270, 21)
        Me.txtAddUserTypedBug.TabIndex = 4
        '
        'cmdAddUserTypedBug
        '
        Me.cmdAddUserTypedBug.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddUserTypedBug.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddUserTypedBug.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAddUserTypedBug.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddUserTypedBug.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddUserTypedBug.Location = New System.Drawing.Point(13, 374)
        Me.cmdAddUserTypedBug.Name = "cmdAddUserTypedBug"
        Me.cmdAddUserTypedBug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddUserTypedBug.Size = New System.Drawing.Size(50, 30)
        Me.cmdAddUserTypedBug.TabIndex = 5
        Me.cmdAddUserTypedBug.Text = "Add"
        Me.cmdAddUserTypedBug.UseVisualStyleBackColor = False
        '
        'lstTaxaInGroup
        '
        Me.lstTaxaInGroup.BackColor = System.Drawing.SystemColors.Window
        Me.lstTaxaInGroup.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstTaxaInGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTaxaInGroup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstTaxaInGroup.Location = New System.Drawing.Point(73, 89)
        Me.lstTaxaInGroup.Name = "lstTaxaInGroup"
        Me.lstTaxaInGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstTaxaInGroup.Size = New System.Drawing.Size(265, 212)
        Me.lstTaxaInGroup.Sorted = True
        Me.lstTaxaInGroup.TabIndex = 6
        '
        'cmdShowPreview
        '
        Me.cmdShowPreview.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShowPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdShowPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdShowPreview.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdShowPreview.Location = New System.Drawing.Point(1039, 99)
        Me.cmdShowPreview.Name = "cmdShowPreview"
        Me.cmdShowPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdShowPreview.Size = New System.Drawing.Size(70, 30)
        Me.cmdShowPreview.TabIndex = 94
        Me.cmdShowPreview.Text = "Preview"
        Me.cmdShowPreview.UseVisualStyleBackColor = False
        '
        'cmbViewData
        '
        Me.cmbViewData.BackColor = System.Drawing.SystemColors.Window
        Me.cmbViewData.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbViewData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbViewData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbViewData.Location = New System.Drawing.Point(941, 135)
        Me.cmbViewData.Name = "cmbViewData"
        Me.cmbViewData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbViewData.Size = New System.Drawing.Size(168, 21)
        Me.cmbViewData.TabIndex = 69
        '
        'cmdViewDataFile
        '
        Me.cmdViewDataFile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdViewDataFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdViewDataFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewDataFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdViewDataFile.Image = CType(resources.GetObject("cmdViewDataFile.Image"), System.Drawing.Image)
        Me.cmdViewDataFile.Location = New System.Drawing.Point(728, 21)
        Me.cmdViewDataFile.Name = "cmdViewDataFile"
        Me.cmdViewDataFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdViewDataFile.Size = New System.Drawing.Size(42, 28)
        Me.cmdViewDataFile.TabIndex = 70
        Me.cmdViewDataFile.UseVisualStyleBackColor = False
        '
        'txtXCoord
        '
        Me.txtXCoord.AcceptsReturn = True
        Me.txtXCoord.BackColor = System.Drawing.SystemColors.Window
        Me.txtXCoord.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtXCoord.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXCoord.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtXCoord.Location = New System.Drawing.Point(840, 22)
        Me.txtXCoord.MaxLength = 0
        Me.txtXCoord.Name = "txtXCoord"
        Me.txtXCoord.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtXCoord.Size = New System.Drawing.Size(48, 21)
        Me.txtXCoord.TabIndex = 71
        '
        'cmdBrowse
        '
        Me.cmdBrowse.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBrowse.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBrowse.Image = CType(resources.GetObject("cmdBrowse.Image"), System.Drawing.Image)
        Me.cmdBrowse.Location = New System.Drawing.Point(683, 21)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBrowse.Size = New System.Drawing.Size(39, 28)
        Me.cmdBrowse.TabIndex = 72
        Me.cmdBrowse.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(21, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(90, 30)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "Source File:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(900, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(30, 19)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "In."
        '
        'cmdLastX
        '
        Me.cmdLastX.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLastX.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLastX.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdLastX.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLastX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLastX.Location = New System.Drawing.Point(936, 18)
        Me.cmdLastX.Name = "cmdLastX"
        Me.cmdLastX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLastX.Size = New System.Drawing.Size(52, 25)
        Me.cmdLastX.TabIndex = 75
        Me.cmdLastX.Text = "Last X"
        Me.cmdLastX.UseVisualStyleBackColor = False
        '
        'cmdCaptureData
        '
        Me.cmdCaptureData.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCaptureData.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCaptureData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCaptureData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCaptureData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCaptureData.Location = New System.Drawing.Point(941, 99)
        Me.cmdCaptureData.Name = "cmdCaptureData"
        Me.cmdCaptureData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCaptureData.Size = New System.Drawing.Size(92, 30)
        Me.cmdCaptureData.TabIndex = 76
        Me.cmdCaptureData.Text = "Capture Data"
        Me.cmdCaptureData.UseVisualStyleBackColor = False
        '
        'chkVertLines
        '
        Me.chkVertLines.BackColor = System.Drawing.SystemColors.Control
        Me.chkVertLines.Checked = True
        Me.chkVertLines.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVertLines.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkVertLines.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkVertLines.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVertLines.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVertLines.Location = New System.Drawing.Point(258, 180)
        Me.chkVertLines.Name = "chkVertLines"
        Me.chkVertLines.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkVertLines.Size = New System.Drawing.Size(233, 32)
        Me.chkVertLines.TabIndex = 80
        Me.chkVertLines.Text = " Verticle background guidelines"
        Me.chkVertLines.UseVisualStyleBackColor = False
        '
        'fraCurveStyle
        '
        Me.fraCurveStyle.AutoSize = True
        Me.fraCurveStyle.BackColor = System.Drawing.SystemColors.Control
        Me.fraCurveStyle.Controls.Add(Me.cmdPickLineColor)
        Me.fraCurveStyle.Controls.Add(Me.cmdPickCurveColor)
        Me.fraCurveStyle.Controls.Add(Me.txtCurveLineColor)
        Me.fraCurveStyle.Controls.Add(Me.Label3)
        Me.fraCurveStyle.Controls.Add(Me.Label2)
        Me.fraCurveStyle.Controls.Add(Me.txtSymbolSize)
        Me.fraCurveStyle.Controls.Add(Me.txtSymbol)
        Me.fraCurveStyle.Controls.Add(Me.chkSymbols)
        Me.fraCurveStyle.Controls.Add(Me.cmdRandomColor)
        Me.fraCurveStyle.Controls.Add(Me.txtColumnWidth)
        Me.fraCurveStyle.Controls.Add(Me.Label1)
        Me.fraCurveStyle.Controls.Add(Me.optButterfly)
        Me.fraCurveStyle.Controls.Add(Me.optHistogram)
        Me.fraCurveStyle.Controls.Add(Me.optSawTooth)
        Me.fraCurveStyle.Controls.Add(Me.Label10)
        Me.fraCurveStyle.Controls.Add(Me.Label11)
        Me.fraCurveStyle.Controls.Add(Me.Label12)
        Me.fraCurveStyle.Controls.Add(Me.Label13)
        Me.fraCurveStyle.Controls.Add(Me.txtCurveFillColor)
        Me.fraCurveStyle.Controls.Add(Me.txtBackColor)
        Me.fraCurveStyle.Controls.Add(Me.txtHatchPattern)
        Me.fraCurveStyle.Controls.Add(Me.txtHatchScale)
        Me.fraCurveStyle.Controls.Add(Me.txtLineThickness)
        Me.fraCurveStyle.Controls.Add(Me.Label17)
        Me.fraCurveStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fraCurveStyle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCurveStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraCurveStyle.Location = New System.Drawing.Point(528, 88)
        Me.fraCurveStyle.Margin = New System.Windows.Forms.Padding(0)
        Me.fraCurveStyle.Name = "fraCurveStyle"
        Me.fraCurveStyle.Padding = New System.Windows.Forms.Padding(0)
        Me.fraCurveStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraCurveStyle.Size = New System.Drawing.Size(326, 290)
        Me.fraCurveStyle.TabIndex = 77
        Me.fraCurveStyle.TabStop = False
        Me.fraCurveStyle.Text = "Curve Style"
        '
        'cmdPickLineColor
        '
        Me.cmdPickLineColor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdPickLineColor.BackColor = System.Drawing.Color.Transparent
        Me.cmdPickLineColor.BackgroundImage = CType(resources.GetObject("cmdPickLineColor.BackgroundImage"), System.Drawing.Image)
        Me.cmdPickLineColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPickLineColor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPickLineColor.Location = New System.Drawing.Point(192, 257)
        Me.cmdPickLineColor.Margin = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.cmdPickLineColor.Name = "cmdPickLineColor"
        Me.cmdPickLineColor.Size = New System.Drawing.Size(22, 10)
        Me.cmdPickLineColor.TabIndex = 30
        Me.cmdPickLineColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPickLineColor.UseVisualStyleBackColor = False
        '
        'cmdPickCurveColor
        '
        Me.cmdPickCurveColor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdPickCurveColor.BackColor = System.Drawing.Color.Transparent
        Me.cmdPickCurveColor.BackgroundImage = CType(resources.GetObject("cmdPickCurveColor.BackgroundImage"), System.Drawing.Image)
        Me.cmdPickCurveColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPickCurveColor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPickCurveColor.Location = New System.Drawing.Point(283, 111)
        Me.cmdPickCurveColor.Margin = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.cmdPickCurveColor.Name = "cmdPickCurveColor"
        Me.cmdPickCurveColor.Size = New System.Drawing.Size(26, 13)
        Me.cmdPickCurveColor.TabIndex = 29
        Me.cmdPickCurveColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPickCurveColor.UseVisualStyleBackColor = False
        '
        'txtCurveLineColor
        '
        Me.txtCurveLineColor.Location = New System.Drawing.Point(116, 251)
        Me.txtCurveLineColor.Name = "txtCurveLineColor"
        Me.txtCurveLineColor.Size = New System.Drawing.Size(69, 20)
        Me.txtCurveLineColor.TabIndex = 28
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(14, 253)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(91, 14)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Curve Line Color:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(152, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 14)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Synbol size:"
        '
        'txtSymbolSize
        '
        Me.txtSymbolSize.Enabled = False
        Me.txtSymbolSize.Location = New System.Drawing.Point(233, 54)
        Me.txtSymbolSize.Name = "txtSymbolSize"
        Me.txtSymbolSize.Size = New System.Drawing.Size(47, 20)
        Me.txtSymbolSize.TabIndex = 25
        '
        'txtSymbol
        '
        Me.txtSymbol.Enabled = False
        Me.txtSymbol.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSymbol.Location = New System.Drawing.Point(109, 47)
        Me.txtSymbol.Name = "txtSymbol"
        Me.txtSymbol.Size = New System.Drawing.Size(27, 29)
        Me.txtSymbol.TabIndex = 24
        Me.txtSymbol.Text = "  ."
        '
        'chkSymbols
        '
        Me.chkSymbols.AutoSize = True
        Me.chkSymbols.Enabled = False
        Me.chkSymbols.Location = New System.Drawing.Point(35, 54)
        Me.chkSymbols.Name = "chkSymbols"
        Me.chkSymbols.Size = New System.Drawing.Size(67, 18)
        Me.chkSymbols.TabIndex = 23
        Me.chkSymbols.Text = "Symbols"
        Me.chkSymbols.UseVisualStyleBackColor = True
        '
        'cmdRandomColor
        '
        Me.cmdRandomColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRandomColor.Location = New System.Drawing.Point(68, 101)
        Me.cmdRandomColor.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.cmdRandomColor.Name = "cmdRandomColor"
        Me.cmdRandomColor.Size = New System.Drawing.Size(41, 25)
        Me.cmdRandomColor.TabIndex = 22
        Me.cmdRandomColor.TabStop = False
        Me.cmdRandomColor.Text = "Rnd"
        Me.ToolTip1.SetToolTip(Me.cmdRandomColor, "Random color assignment")
        Me.cmdRandomColor.UseVisualStyleBackColor = True
        '
        'txtColumnWidth
        '
        Me.txtColumnWidth.Location = New System.Drawing.Point(211, 79)
        Me.txtColumnWidth.Name = "txtColumnWidth"
        Me.txtColumnWidth.Size = New System.Drawing.Size(69, 20)
        Me.txtColumnWidth.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(117, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 14)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Column Width:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'optButterfly
        '
        Me.optButterfly.AutoSize = True
        Me.optButterfly.Enabled = False
        Me.optButterfly.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optButterfly.Location = New System.Drawing.Point(221, 25)
        Me.optButterfly.Name = "optButterfly"
        Me.optButterfly.Size = New System.Drawing.Size(72, 19)
        Me.optButterfly.TabIndex = 19
        Me.optButterfly.Text = "Butterfly"
        Me.optButterfly.UseVisualStyleBackColor = True
        '
        'optHistogram
        '
        Me.optHistogram.AutoSize = True
        Me.optHistogram.Checked = True
        Me.optHistogram.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optHistogram.Location = New System.Drawing.Point(116, 25)
        Me.optHistogram.Name = "optHistogram"
        Me.optHistogram.Size = New System.Drawing.Size(79, 19)
        Me.optHistogram.TabIndex = 18
        Me.optHistogram.TabStop = True
        Me.optHistogram.Text = "Histogram"
        Me.optHistogram.UseVisualStyleBackColor = True
        '
        'optSawTooth
        '
        Me.optSawTooth.AutoSize = True
        Me.optSawTooth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optSawTooth.Location = New System.Drawing.Point(16, 25)
        Me.optSawTooth.Name = "optSawTooth"
        Me.optSawTooth.Size = New System.Drawing.Size(78, 19)
        Me.optSawTooth.TabIndex = 17
        Me.optSawTooth.Text = "Sawtooth"
        Me.optSawTooth.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Enabled = False
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(23, 135)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(169, 14)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "BackGround Color:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(73, 165)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(119, 21)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Hatch Pattern:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(23, 197)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(169, 14)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Hatch Pattern Scale:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(23, 225)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(169, 14)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Line Thickness:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCurveFillColor
        '
        Me.txtCurveFillColor.AcceptsReturn = True
        Me.txtCurveFillColor.BackColor = System.Drawing.SystemColors.Window
        Me.txtCurveFillColor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCurveFillColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurveFillColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCurveFillColor.Location = New System.Drawing.Point(202, 105)
        Me.txtCurveFillColor.MaxLength = 0
        Me.txtCurveFillColor.Name = "txtCurveFillColor"
        Me.txtCurveFillColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCurveFillColor.Size = New System.Drawing.Size(78, 21)
        Me.txtCurveFillColor.TabIndex = 7
        Me.txtCurveFillColor.Text = "0"
        '
        'txtBackColor
        '
        Me.txtBackColor.AcceptsReturn = True
        Me.txtBackColor.BackColor = System.Drawing.SystemColors.Window
        Me.txtBackColor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBackColor.Enabled = False
        Me.txtBackColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBackColor.Location = New System.Drawing.Point(202, 133)
        Me.txtBackColor.MaxLength = 0
        Me.txtBackColor.Name = "txtBackColor"
        Me.txtBackColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBackColor.Size = New System.Drawing.Size(78, 21)
        Me.txtBackColor.TabIndex = 8
        '
        'txtHatchPattern
        '
        Me.txtHatchPattern.AcceptsReturn = True
        Me.txtHatchPattern.BackColor = System.Drawing.SystemColors.Window
        Me.txtHatchPattern.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHatchPattern.Enabled = False
        Me.txtHatchPattern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHatchPattern.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHatchPattern.Location = New System.Drawing.Point(200, 165)
        Me.txtHatchPattern.MaxLength = 0
        Me.txtHatchPattern.Name = "txtHatchPattern"
        Me.txtHatchPattern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHatchPattern.Size = New System.Drawing.Size(80, 21)
        Me.txtHatchPattern.TabIndex = 9
        Me.txtHatchPattern.Text = "Solid"
        '
        'txtHatchScale
        '
        Me.txtHatchScale.AcceptsReturn = True
        Me.txtHatchScale.BackColor = System.Drawing.SystemColors.Window
        Me.txtHatchScale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHatchScale.Enabled = False
        Me.txtHatchScale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHatchScale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHatchScale.Location = New System.Drawing.Point(201, 195)
        Me.txtHatchScale.MaxLength = 0
        Me.txtHatchScale.Name = "txtHatchScale"
        Me.txtHatchScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHatchScale.Size = New System.Drawing.Size(79, 21)
        Me.txtHatchScale.TabIndex = 10
        Me.txtHatchScale.Text = ".5"
        '
        'txtLineThickness
        '
        Me.txtLineThickness.AcceptsReturn = True
        Me.txtLineThickness.BackColor = System.Drawing.SystemColors.Window
        Me.txtLineThickness.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLineThickness.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLineThickness.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLineThickness.Location = New System.Drawing.Point(201, 225)
        Me.txtLineThickness.MaxLength = 0
        Me.txtLineThickness.Name = "txtLineThickness"
        Me.txtLineThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLineThickness.Size = New System.Drawing.Size(79, 21)
        Me.txtLineThickness.TabIndex = 11
        Me.txtLineThickness.Text = ".001"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(103, 107)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(89, 14)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "Curve Fill Color:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDrawOnLastCol
        '
        Me.chkDrawOnLastCol.BackColor = System.Drawing.SystemColors.Control
        Me.chkDrawOnLastCol.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDrawOnLastCol.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDrawOnLastCol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDrawOnLastCol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDrawOnLastCol.Location = New System.Drawing.Point(64, 100)
        Me.chkDrawOnLastCol.Name = "chkDrawOnLastCol"
        Me.chkDrawOnLastCol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDrawOnLastCol.Size = New System.Drawing.Size(280, 30)
        Me.chkDrawOnLastCol.TabIndex = 78
        Me.chkDrawOnLastCol.Text = "Superimpose on previous column"
        Me.chkDrawOnLastCol.UseVisualStyleBackColor = False
        '
        'fraHorizScale
        '
        Me.fraHorizScale.BackColor = System.Drawing.SystemColors.Control
        Me.fraHorizScale.Controls.Add(Me.optMultLogBy)
        Me.fraHorizScale.Controls.Add(Me.optMultCurveBy)
        Me.fraHorizScale.Controls.Add(Me.txtMaxHorizScale)
        Me.fraHorizScale.Controls.Add(Me.txtMultLogBy)
        Me.fraHorizScale.Controls.Add(Me.txtMultCurveBy)
        Me.fraHorizScale.Controls.Add(Me.lblHorScale)
        Me.fraHorizScale.Controls.Add(Me.txtScaleSize3)
        Me.fraHorizScale.Controls.Add(Me.txtScaleX3)
        Me.fraHorizScale.Controls.Add(Me.txtScaleNum3)
        Me.fraHorizScale.Controls.Add(Me.txtScaleSize2)
        Me.fraHorizScale.Controls.Add(Me.txtScaleX2)
        Me.fraHorizScale.Controls.Add(Me.txtScaleNum2)
        Me.fraHorizScale.Controls.Add(Me.txtScaleSize1)
        Me.fraHorizScale.Controls.Add(Me.txtScaleX1)
        Me.fraHorizScale.Controls.Add(Me.txtScaleNum1)
        Me.fraHorizScale.Controls.Add(Me.Label14)
        Me.fraHorizScale.Controls.Add(Me.Label15)
        Me.fraHorizScale.Controls.Add(Me.Label16)
        Me.fraHorizScale.Controls.Add(Me.chkPctToTotal)
        Me.fraHorizScale.Controls.Add(Me.chkAutoMaxScale)
        Me.fraHorizScale.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraHorizScale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraHorizScale.Location = New System.Drawing.Point(528, 382)
        Me.fraHorizScale.Name = "fraHorizScale"
        Me.fraHorizScale.Padding = New System.Windows.Forms.Padding(0)
        Me.fraHorizScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraHorizScale.Size = New System.Drawing.Size(326, 201)
        Me.fraHorizScale.TabIndex = 79
        Me.fraHorizScale.TabStop = False
        Me.fraHorizScale.Text = "Horizontal Curve Scale"
        '
        'optMultLogBy
        '
        Me.optMultLogBy.AutoSize = True
        Me.optMultLogBy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optMultLogBy.Location = New System.Drawing.Point(41, 161)
        Me.optMultLogBy.Name = "optMultLogBy"
        Me.optMultLogBy.Size = New System.Drawing.Size(148, 19)
        Me.optMultLogBy.TabIndex = 21
        Me.optMultLogBy.Text = "Multiply Log of Value by:"
        Me.optMultLogBy.UseVisualStyleBackColor = True
        '
        'optMultCurveBy
        '
        Me.optMultCurveBy.AutoSize = True
        Me.optMultCurveBy.Checked = True
        Me.optMultCurveBy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optMultCurveBy.Location = New System.Drawing.Point(41, 134)
        Me.optMultCurveBy.Name = "optMultCurveBy"
        Me.optMultCurveBy.Size = New System.Drawing.Size(108, 19)
        Me.optMultCurveBy.TabIndex = 20
        Me.optMultCurveBy.TabStop = True
        Me.optMultCurveBy.Text = "Arithmetic scale"
        Me.optMultCurveBy.UseVisualStyleBackColor = True
        '
        'txtMaxHorizScale
        '
        Me.txtMaxHorizScale.AcceptsReturn = True
        Me.txtMaxHorizScale.BackColor = System.Drawing.SystemColors.Window
        Me.txtMaxHorizScale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMaxHorizScale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxHorizScale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMaxHorizScale.Location = New System.Drawing.Point(202, 69)
        Me.txtMaxHorizScale.MaxLength = 0
        Me.txtMaxHorizScale.Name = "txtMaxHorizScale"
        Me.txtMaxHorizScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMaxHorizScale.Size = New System.Drawing.Size(68, 21)
        Me.txtMaxHorizScale.TabIndex = 0
        Me.txtMaxHorizScale.Text = "100"
        '
        'txtMultLogBy
        '
        Me.txtMultLogBy.AcceptsReturn = True
        Me.txtMultLogBy.BackColor = System.Drawing.SystemColors.Window
        Me.txtMultLogBy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMultLogBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultLogBy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMultLogBy.Location = New System.Drawing.Point(247, 159)
        Me.txtMultLogBy.MaxLength = 0
        Me.txtMultLogBy.Name = "txtMultLogBy"
        Me.txtMultLogBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMultLogBy.Size = New System.Drawing.Size(50, 21)
        Me.txtMultLogBy.TabIndex = 1
        Me.txtMultLogBy.Text = "10"
        '
        'txtMultCurveBy
        '
        Me.txtMultCurveBy.AcceptsReturn = True
        Me.txtMultCurveBy.BackColor = System.Drawing.SystemColors.Window
        Me.txtMultCurveBy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMultCurveBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultCurveBy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMultCurveBy.Location = New System.Drawing.Point(247, 129)
        Me.txtMultCurveBy.MaxLength = 0
        Me.txtMultCurveBy.Name = "txtMultCurveBy"
        Me.txtMultCurveBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMultCurveBy.Size = New System.Drawing.Size(50, 21)
        Me.txtMultCurveBy.TabIndex = 2
        Me.txtMultCurveBy.Text = "1"
        '
        'lblHorScale
        '
        Me.lblHorScale.BackColor = System.Drawing.SystemColors.Control
        Me.lblHorScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHorScale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblHorScale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHorScale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHorScale.Location = New System.Drawing.Point(58, 72)
        Me.lblHorScale.Name = "lblHorScale"
        Me.lblHorScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHorScale.Size = New System.Drawing.Size(130, 20)
        Me.lblHorScale.TabIndex = 3
        Me.lblHorScale.Text = "Horiz. scale is 0 to:"
        Me.lblHorScale.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtScaleSize3
        '
        Me.txtScaleSize3.AcceptsReturn = True
        Me.txtScaleSize3.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleSize3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleSize3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleSize3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleSize3.Location = New System.Drawing.Point(218, 310)
        Me.txtScaleSize3.MaxLength = 0
        Me.txtScaleSize3.Name = "txtScaleSize3"
        Me.txtScaleSize3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleSize3.Size = New System.Drawing.Size(42, 21)
        Me.txtScaleSize3.TabIndex = 6
        Me.txtScaleSize3.Text = ".02"
        '
        'txtScaleX3
        '
        Me.txtScaleX3.AcceptsReturn = True
        Me.txtScaleX3.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleX3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleX3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleX3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleX3.Location = New System.Drawing.Point(68, 310)
        Me.txtScaleX3.MaxLength = 0
        Me.txtScaleX3.Name = "txtScaleX3"
        Me.txtScaleX3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleX3.Size = New System.Drawing.Size(50, 21)
        Me.txtScaleX3.TabIndex = 7
        Me.txtScaleX3.Text = ".9"
        '
        'txtScaleNum3
        '
        Me.txtScaleNum3.AcceptsReturn = True
        Me.txtScaleNum3.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleNum3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleNum3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleNum3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleNum3.Location = New System.Drawing.Point(143, 310)
        Me.txtScaleNum3.MaxLength = 0
        Me.txtScaleNum3.Name = "txtScaleNum3"
        Me.txtScaleNum3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleNum3.Size = New System.Drawing.Size(50, 21)
        Me.txtScaleNum3.TabIndex = 8
        Me.txtScaleNum3.Text = "100"
        '
        'txtScaleSize2
        '
        Me.txtScaleSize2.AcceptsReturn = True
        Me.txtScaleSize2.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleSize2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleSize2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleSize2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleSize2.Location = New System.Drawing.Point(218, 280)
        Me.txtScaleSize2.MaxLength = 0
        Me.txtScaleSize2.Name = "txtScaleSize2"
        Me.txtScaleSize2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleSize2.Size = New System.Drawing.Size(42, 21)
        Me.txtScaleSize2.TabIndex = 9
        Me.txtScaleSize2.Text = ".02"
        '
        'txtScaleX2
        '
        Me.txtScaleX2.AcceptsReturn = True
        Me.txtScaleX2.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleX2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleX2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleX2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleX2.Location = New System.Drawing.Point(68, 280)
        Me.txtScaleX2.MaxLength = 0
        Me.txtScaleX2.Name = "txtScaleX2"
        Me.txtScaleX2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleX2.Size = New System.Drawing.Size(50, 21)
        Me.txtScaleX2.TabIndex = 10
        Me.txtScaleX2.Text = ".4"
        '
        'txtScaleNum2
        '
        Me.txtScaleNum2.AcceptsReturn = True
        Me.txtScaleNum2.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleNum2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleNum2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleNum2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleNum2.Location = New System.Drawing.Point(143, 280)
        Me.txtScaleNum2.MaxLength = 0
        Me.txtScaleNum2.Name = "txtScaleNum2"
        Me.txtScaleNum2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleNum2.Size = New System.Drawing.Size(50, 21)
        Me.txtScaleNum2.TabIndex = 11
        Me.txtScaleNum2.Text = "50"
        '
        'txtScaleSize1
        '
        Me.txtScaleSize1.AcceptsReturn = True
        Me.txtScaleSize1.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleSize1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleSize1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleSize1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleSize1.Location = New System.Drawing.Point(218, 250)
        Me.txtScaleSize1.MaxLength = 0
        Me.txtScaleSize1.Name = "txtScaleSize1"
        Me.txtScaleSize1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleSize1.Size = New System.Drawing.Size(42, 21)
        Me.txtScaleSize1.TabIndex = 12
        Me.txtScaleSize1.Text = ".02"
        Me.txtScaleSize1.Visible = False
        '
        'txtScaleX1
        '
        Me.txtScaleX1.AcceptsReturn = True
        Me.txtScaleX1.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleX1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleX1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleX1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleX1.Location = New System.Drawing.Point(68, 250)
        Me.txtScaleX1.MaxLength = 0
        Me.txtScaleX1.Name = "txtScaleX1"
        Me.txtScaleX1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleX1.Size = New System.Drawing.Size(50, 21)
        Me.txtScaleX1.TabIndex = 13
        Me.txtScaleX1.Text = "0"
        Me.txtScaleX1.Visible = False
        '
        'txtScaleNum1
        '
        Me.txtScaleNum1.AcceptsReturn = True
        Me.txtScaleNum1.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleNum1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleNum1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleNum1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleNum1.Location = New System.Drawing.Point(143, 250)
        Me.txtScaleNum1.MaxLength = 0
        Me.txtScaleNum1.Name = "txtScaleNum1"
        Me.txtScaleNum1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleNum1.Size = New System.Drawing.Size(50, 21)
        Me.txtScaleNum1.TabIndex = 14
        Me.txtScaleNum1.Text = "0"
        Me.txtScaleNum1.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(68, 230)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(60, 20)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "X-postion"
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(148, 230)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(40, 20)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Label"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(218, 230)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(30, 20)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Size"
        Me.Label16.Visible = False
        '
        'chkPctToTotal
        '
        Me.chkPctToTotal.BackColor = System.Drawing.SystemColors.Control
        Me.chkPctToTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPctToTotal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPctToTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPctToTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPctToTotal.Location = New System.Drawing.Point(53, 30)
        Me.chkPctToTotal.Name = "chkPctToTotal"
        Me.chkPctToTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPctToTotal.Size = New System.Drawing.Size(287, 30)
        Me.chkPctToTotal.TabIndex = 18
        Me.chkPctToTotal.Text = "Plot % of selected bug(s) to total"
        Me.chkPctToTotal.UseVisualStyleBackColor = False
        '
        'chkAutoMaxScale
        '
        Me.chkAutoMaxScale.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoMaxScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAutoMaxScale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoMaxScale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoMaxScale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoMaxScale.Location = New System.Drawing.Point(93, 95)
        Me.chkAutoMaxScale.Name = "chkAutoMaxScale"
        Me.chkAutoMaxScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAutoMaxScale.Size = New System.Drawing.Size(187, 28)
        Me.chkAutoMaxScale.TabIndex = 19
        Me.chkAutoMaxScale.Text = "Auto Max Scale"
        Me.chkAutoMaxScale.UseVisualStyleBackColor = False
        '
        'cmdDrawCurveNow
        '
        Me.cmdDrawCurveNow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDrawCurveNow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDrawCurveNow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDrawCurveNow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDrawCurveNow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDrawCurveNow.Location = New System.Drawing.Point(1008, 18)
        Me.cmdDrawCurveNow.Name = "cmdDrawCurveNow"
        Me.cmdDrawCurveNow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDrawCurveNow.Size = New System.Drawing.Size(130, 25)
        Me.cmdDrawCurveNow.TabIndex = 81
        Me.cmdDrawCurveNow.Text = "Draw Curve Now"
        Me.cmdDrawCurveNow.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(936, 638)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(124, 40)
        Me.cmdOK.TabIndex = 82
        Me.cmdOK.Text = "Apply && Close"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'txtSourceFile
        '
        Me.txtSourceFile.BackColor = System.Drawing.SystemColors.Window
        Me.txtSourceFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtSourceFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSourceFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSourceFile.Location = New System.Drawing.Point(117, 24)
        Me.txtSourceFile.Name = "txtSourceFile"
        Me.txtSourceFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSourceFile.Size = New System.Drawing.Size(560, 21)
        Me.txtSourceFile.TabIndex = 83
        '
        'cmbExistingCurves
        '
        Me.cmbExistingCurves.BackColor = System.Drawing.SystemColors.Window
        Me.cmbExistingCurves.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbExistingCurves.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExistingCurves.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbExistingCurves.Location = New System.Drawing.Point(152, 59)
        Me.cmbExistingCurves.Name = "cmbExistingCurves"
        Me.cmbExistingCurves.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbExistingCurves.Size = New System.Drawing.Size(339, 21)
        Me.cmbExistingCurves.TabIndex = 84
        '
        'fraCSV_Source
        '
        Me.fraCSV_Source.BackColor = System.Drawing.SystemColors.Control
        Me.fraCSV_Source.Controls.Add(Me.lstCSV_HeaderList)
        Me.fraCSV_Source.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fraCSV_Source.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCSV_Source.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraCSV_Source.Location = New System.Drawing.Point(38, 239)
        Me.fraCSV_Source.Name = "fraCSV_Source"
        Me.fraCSV_Source.Padding = New System.Windows.Forms.Padding(0)
        Me.fraCSV_Source.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraCSV_Source.Size = New System.Drawing.Size(227, 47)
        Me.fraCSV_Source.TabIndex = 85
        Me.fraCSV_Source.TabStop = False
        Me.fraCSV_Source.Text = "Comma Delimited Source File"
        Me.fraCSV_Source.Visible = False
        '
        'lstCSV_HeaderList
        '
        Me.lstCSV_HeaderList.BackColor = System.Drawing.SystemColors.Window
        Me.lstCSV_HeaderList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstCSV_HeaderList.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCSV_HeaderList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstCSV_HeaderList.Location = New System.Drawing.Point(43, 60)
        Me.lstCSV_HeaderList.Name = "lstCSV_HeaderList"
        Me.lstCSV_HeaderList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstCSV_HeaderList.Size = New System.Drawing.Size(280, 368)
        Me.lstCSV_HeaderList.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(35, 61)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(105, 20)
        Me.Label18.TabIndex = 86
        Me.Label18.Text = "Current Header"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkExportDataFile
        '
        Me.chkExportDataFile.BackColor = System.Drawing.SystemColors.Control
        Me.chkExportDataFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExportDataFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkExportDataFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExportDataFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExportDataFile.Location = New System.Drawing.Point(64, 154)
        Me.chkExportDataFile.Name = "chkExportDataFile"
        Me.chkExportDataFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExportDataFile.Size = New System.Drawing.Size(167, 30)
        Me.chkExportDataFile.TabIndex = 87
        Me.chkExportDataFile.Text = "Export data to LAS file"
        Me.chkExportDataFile.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.optAllNums)
        Me.Frame1.Controls.Add(Me.optSpilloverNums)
        Me.Frame1.Controls.Add(Me.optNoNums)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(528, 600)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(297, 120)
        Me.Frame1.TabIndex = 88
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Plot Numeric Values"
        '
        'optAllNums
        '
        Me.optAllNums.AutoSize = True
        Me.optAllNums.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optAllNums.Location = New System.Drawing.Point(18, 82)
        Me.optAllNums.Name = "optAllNums"
        Me.optAllNums.Size = New System.Drawing.Size(137, 19)
        Me.optAllNums.TabIndex = 5
        Me.optAllNums.TabStop = True
        Me.optAllNums.Text = "Plot all numeric values"
        Me.optAllNums.UseVisualStyleBackColor = True
        '
        'optSpilloverNums
        '
        Me.optSpilloverNums.AutoSize = True
        Me.optSpilloverNums.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optSpilloverNums.Location = New System.Drawing.Point(18, 57)
        Me.optSpilloverNums.Name = "optSpilloverNums"
        Me.optSpilloverNums.Size = New System.Drawing.Size(130, 19)
        Me.optSpilloverNums.TabIndex = 4
        Me.optSpilloverNums.TabStop = True
        Me.optSpilloverNums.Text = "Spillover values only"
        Me.optSpilloverNums.UseVisualStyleBackColor = True
        '
        'optNoNums
        '
        Me.optNoNums.AutoSize = True
        Me.optNoNums.Checked = True
        Me.optNoNums.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optNoNums.Location = New System.Drawing.Point(18, 32)
        Me.optNoNums.Name = "optNoNums"
        Me.optNoNums.Size = New System.Drawing.Size(156, 19)
        Me.optNoNums.TabIndex = 3
        Me.optNoNums.TabStop = True
        Me.optNoNums.Text = "No Numeric values plotted"
        Me.optNoNums.UseVisualStyleBackColor = True
        '
        'txtHeaderFontSize
        '
        Me.txtHeaderFontSize.AcceptsReturn = True
        Me.txtHeaderFontSize.BackColor = System.Drawing.SystemColors.Window
        Me.txtHeaderFontSize.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHeaderFontSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeaderFontSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHeaderFontSize.Location = New System.Drawing.Point(637, 59)
        Me.txtHeaderFontSize.MaxLength = 0
        Me.txtHeaderFontSize.Name = "txtHeaderFontSize"
        Me.txtHeaderFontSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHeaderFontSize.Size = New System.Drawing.Size(40, 21)
        Me.txtHeaderFontSize.TabIndex = 90
        Me.txtHeaderFontSize.Text = ".1"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(503, 61)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(128, 22)
        Me.Label19.TabIndex = 91
        Me.Label19.Text = "Header Font Size:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkRotateHeader
        '
        Me.chkRotateHeader.BackColor = System.Drawing.SystemColors.Control
        Me.chkRotateHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRotateHeader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRotateHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRotateHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRotateHeader.Location = New System.Drawing.Point(66, 126)
        Me.chkRotateHeader.Name = "chkRotateHeader"
        Me.chkRotateHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRotateHeader.Size = New System.Drawing.Size(187, 30)
        Me.chkRotateHeader.TabIndex = 92
        Me.chkRotateHeader.Text = "Rotate Header"
        Me.chkRotateHeader.UseVisualStyleBackColor = False
        '
        'chkPicture
        '
        Me.chkPicture.BackColor = System.Drawing.SystemColors.Control
        Me.chkPicture.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPicture.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPicture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPicture.Location = New System.Drawing.Point(345, 104)
        Me.chkPicture.Name = "chkPicture"
        Me.chkPicture.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPicture.Size = New System.Drawing.Size(126, 20)
        Me.chkPicture.TabIndex = 93
        Me.chkPicture.Text = "Picture up top"
        Me.chkPicture.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmTaxonCurve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1180, 745)
        Me.Controls.Add(Me.chkRightSideOrigin)
        Me.Controls.Add(Me.chkOverRideGlobal)
        Me.Controls.Add(Me.chkSaveAsDefault)
        Me.Controls.Add(Me.cmdBrowseforPics)
        Me.Controls.Add(Me.chkPicMidRange)
        Me.Controls.Add(Me.chkPicTopOfRange)
        Me.Controls.Add(Me.fraBugWareSource)
        Me.Controls.Add(Me.cmdShowPreview)
        Me.Controls.Add(Me.cmbViewData)
        Me.Controls.Add(Me.cmdViewDataFile)
        Me.Controls.Add(Me.txtXCoord)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdLastX)
        Me.Controls.Add(Me.cmdCaptureData)
        Me.Controls.Add(Me.chkVertLines)
        Me.Controls.Add(Me.fraCurveStyle)
        Me.Controls.Add(Me.chkDrawOnLastCol)
        Me.Controls.Add(Me.fraHorizScale)
        Me.Controls.Add(Me.cmdDrawCurveNow)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtSourceFile)
        Me.Controls.Add(Me.cmbExistingCurves)
        Me.Controls.Add(Me.fraCSV_Source)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.chkExportDataFile)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.txtHeaderFontSize)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.chkRotateHeader)
        Me.Controls.Add(Me.chkPicture)
        Me.Name = "frmTaxonCurve"
        Me.Text = "Taxon Curve"
        Me.fraBugWareSource.ResumeLayout(False)
        Me.fraBugWareSource.PerformLayout()
        Me.fraCurveStyle.ResumeLayout(False)
        Me.fraCurveStyle.PerformLayout()
        Me.fraHorizScale.ResumeLayout(False)
        Me.fraHorizScale.PerformLayout()
        Me.fraCSV_Source.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
