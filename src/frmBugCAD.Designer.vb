<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBugCAD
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBugCAD))
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.dgvMainTemplate = New System.Windows.Forms.DataGridView()
        Me.CheckboxCol = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnHeader = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SourceFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.toolstripMain = New System.Windows.Forms.ToolStrip()
        Me.cmdSaveBCT = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdScale = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSamples = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdRanges = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdStandardCurve = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdTaxonCurve = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdElogs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdBiostrat = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdLithology = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdBathymetry = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolbutZones = New System.Windows.Forms.ToolStripButton()
        Me.cmdLabelColumn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdUserLines = New System.Windows.Forms.ToolStripButton()
        Me.cmdHeaderInfo = New System.Windows.Forms.ToolStripButton()
        Me.cmdFraming = New System.Windows.Forms.ToolStripButton()
        Me.cmdSpacer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdCasingPts = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSynthetic = New System.Windows.Forms.ToolStripButton()
        Me.mnuCompactNannoCurve = New System.Windows.Forms.ToolStripButton()
        Me.mnuTimeDepth = New System.Windows.Forms.ToolStripButton()
        Me.mnuLithStrip = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdBlocks = New System.Windows.Forms.ToolStripButton()
        Me.toolbutUndoBCT_Change = New System.Windows.Forms.ToolStripButton()
        Me.cmdBugPicStrip = New System.Windows.Forms.ToolStripButton()
        Me.cmdZoneHatch = New System.Windows.Forms.ToolStripButton()
        Me.mnuStripMain = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveTemplateAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewEditCurrentTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrawColorPaletteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrawHatchPatternLegendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoCADHatchesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LithologyHatchPatternsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DuplicateCurrentProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HangChartOnAnEventToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHangLineTxtbox = New System.Windows.Forms.ToolStripTextBox()
        Me.AppendAdditionalWellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportBugCAD2019TaxonDefinitionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewEditTaxonDefinitionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAutoSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGlobalLASgen = New System.Windows.Forms.ToolStripMenuItem()
        Me.HidePropertiesBoxOnCanvasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTracers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTracerColor = New System.Windows.Forms.ToolStripTextBox()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbCurrentProject = New System.Windows.Forms.ComboBox()
        Me.CmdDrawChart = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lstProjectsSortedByDate = New System.Windows.Forms.ListBox()
        Me.optABC = New System.Windows.Forms.RadioButton()
        Me.optMostRecent = New System.Windows.Forms.RadioButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.cmdMoveRowUp = New System.Windows.Forms.Button()
        Me.cmdMoveRowDown = New System.Windows.Forms.Button()
        Me.cmdDeleteRow = New System.Windows.Forms.Button()
        Me.cmdRowCopy = New System.Windows.Forms.Button()
        Me.cmdRowPaste = New System.Windows.Forms.Button()
        Me.cmdInsertRow = New System.Windows.Forms.Button()
        CType(Me.dgvMainTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.toolstripMain.SuspendLayout()
        Me.mnuStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvMainTemplate
        '
        Me.dgvMainTemplate.AllowUserToResizeRows = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMainTemplate.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvMainTemplate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMainTemplate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CheckboxCol, Me.ColumnType, Me.ColumnHeader, Me.SourceFile})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMainTemplate.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvMainTemplate.Location = New System.Drawing.Point(206, 205)
        Me.dgvMainTemplate.Name = "dgvMainTemplate"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMainTemplate.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvMainTemplate.RowHeadersWidth = 62
        Me.dgvMainTemplate.RowTemplate.Height = 24
        Me.dgvMainTemplate.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMainTemplate.Size = New System.Drawing.Size(1512, 683)
        Me.dgvMainTemplate.TabIndex = 64
        '
        'CheckboxCol
        '
        Me.CheckboxCol.HeaderText = "x"
        Me.CheckboxCol.MinimumWidth = 8
        Me.CheckboxCol.Name = "CheckboxCol"
        Me.CheckboxCol.Width = 40
        '
        'ColumnType
        '
        Me.ColumnType.HeaderText = "Type"
        Me.ColumnType.MinimumWidth = 8
        Me.ColumnType.Name = "ColumnType"
        Me.ColumnType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnType.Width = 200
        '
        'ColumnHeader
        '
        Me.ColumnHeader.HeaderText = "Curve Header"
        Me.ColumnHeader.MinimumWidth = 8
        Me.ColumnHeader.Name = "ColumnHeader"
        Me.ColumnHeader.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnHeader.Width = 250
        '
        'SourceFile
        '
        Me.SourceFile.HeaderText = "Source File"
        Me.SourceFile.MinimumWidth = 8
        Me.SourceFile.Name = "SourceFile"
        Me.SourceFile.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SourceFile.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SourceFile.Width = 450
        '
        'toolstripMain
        '
        Me.toolstripMain.Dock = System.Windows.Forms.DockStyle.None
        Me.toolstripMain.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.toolstripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdSaveBCT, Me.ToolStripSeparator1, Me.ToolStripSeparator17, Me.cmdScale, Me.ToolStripSeparator2, Me.cmdSamples, Me.ToolStripSeparator3, Me.cmdRanges, Me.ToolStripSeparator4, Me.cmdStandardCurve, Me.ToolStripSeparator5, Me.cmdTaxonCurve, Me.ToolStripSeparator6, Me.cmdElogs, Me.ToolStripSeparator7, Me.cmdBiostrat, Me.ToolStripSeparator8, Me.cmdLithology, Me.ToolStripSeparator9, Me.cmdBathymetry, Me.ToolStripSeparator10, Me.toolbutZones, Me.cmdLabelColumn, Me.ToolStripSeparator11, Me.cmdUserLines, Me.cmdHeaderInfo, Me.cmdFraming, Me.cmdSpacer, Me.ToolStripSeparator12, Me.cmdCasingPts, Me.ToolStripSeparator13, Me.cmdSynthetic, Me.mnuCompactNannoCurve, Me.mnuTimeDepth, Me.mnuLithStrip, Me.ToolStripSeparator16, Me.cmdBlocks, Me.toolbutUndoBCT_Change, Me.cmdBugPicStrip, Me.cmdZoneHatch})
        Me.toolstripMain.Location = New System.Drawing.Point(14, 37)
        Me.toolstripMain.Name = "toolstripMain"
        Me.toolstripMain.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.toolstripMain.Size = New System.Drawing.Size(854, 58)
        Me.toolstripMain.TabIndex = 65
        Me.toolstripMain.Text = "ToolStrip1"
        '
        'cmdSaveBCT
        '
        Me.cmdSaveBCT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSaveBCT.Image = CType(resources.GetObject("cmdSaveBCT.Image"), System.Drawing.Image)
        Me.cmdSaveBCT.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdSaveBCT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSaveBCT.Name = "cmdSaveBCT"
        Me.cmdSaveBCT.Size = New System.Drawing.Size(36, 53)
        Me.cmdSaveBCT.ToolTipText = "Same Current Template"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 58)
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 58)
        '
        'cmdScale
        '
        Me.cmdScale.AutoToolTip = False
        Me.cmdScale.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdScale.Image = CType(resources.GetObject("cmdScale.Image"), System.Drawing.Image)
        Me.cmdScale.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdScale.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdScale.Name = "cmdScale"
        Me.cmdScale.Size = New System.Drawing.Size(38, 53)
        Me.cmdScale.Text = "ToolStripButton1"
        Me.cmdScale.ToolTipText = "Draw the Scale Column"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 58)
        '
        'cmdSamples
        '
        Me.cmdSamples.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSamples.Image = CType(resources.GetObject("cmdSamples.Image"), System.Drawing.Image)
        Me.cmdSamples.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdSamples.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSamples.Name = "cmdSamples"
        Me.cmdSamples.Size = New System.Drawing.Size(38, 53)
        Me.cmdSamples.Text = "ToolStripButton1"
        Me.cmdSamples.ToolTipText = "Draw column of Sample Depths."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 58)
        '
        'cmdRanges
        '
        Me.cmdRanges.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdRanges.Image = CType(resources.GetObject("cmdRanges.Image"), System.Drawing.Image)
        Me.cmdRanges.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdRanges.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRanges.Name = "cmdRanges"
        Me.cmdRanges.Size = New System.Drawing.Size(38, 53)
        Me.cmdRanges.Text = "ToolStripButton1"
        Me.cmdRanges.ToolTipText = "Draw a distribution chart."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 58)
        '
        'cmdStandardCurve
        '
        Me.cmdStandardCurve.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdStandardCurve.Image = CType(resources.GetObject("cmdStandardCurve.Image"), System.Drawing.Image)
        Me.cmdStandardCurve.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdStandardCurve.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdStandardCurve.Name = "cmdStandardCurve"
        Me.cmdStandardCurve.Size = New System.Drawing.Size(38, 53)
        Me.cmdStandardCurve.Text = "ToolStripButton1"
        Me.cmdStandardCurve.ToolTipText = "Standard or Canned Curves (Total Abundance, etc.)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 58)
        '
        'cmdTaxonCurve
        '
        Me.cmdTaxonCurve.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdTaxonCurve.Image = CType(resources.GetObject("cmdTaxonCurve.Image"), System.Drawing.Image)
        Me.cmdTaxonCurve.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdTaxonCurve.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdTaxonCurve.Name = "cmdTaxonCurve"
        Me.cmdTaxonCurve.Size = New System.Drawing.Size(38, 53)
        Me.cmdTaxonCurve.Text = "ToolStripButton1"
        Me.cmdTaxonCurve.ToolTipText = "Draw a Taxon Curve"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 58)
        '
        'cmdElogs
        '
        Me.cmdElogs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdElogs.Image = CType(resources.GetObject("cmdElogs.Image"), System.Drawing.Image)
        Me.cmdElogs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdElogs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdElogs.Name = "cmdElogs"
        Me.cmdElogs.Size = New System.Drawing.Size(38, 53)
        Me.cmdElogs.Text = "ToolStripButton1"
        Me.cmdElogs.ToolTipText = "Draw E-logs"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 58)
        '
        'cmdBiostrat
        '
        Me.cmdBiostrat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdBiostrat.Image = CType(resources.GetObject("cmdBiostrat.Image"), System.Drawing.Image)
        Me.cmdBiostrat.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdBiostrat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdBiostrat.Name = "cmdBiostrat"
        Me.cmdBiostrat.Size = New System.Drawing.Size(39, 53)
        Me.cmdBiostrat.Text = "ToolStripButton1"
        Me.cmdBiostrat.ToolTipText = "Draw a Biostrat (Tops & Comments) column"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 58)
        '
        'cmdLithology
        '
        Me.cmdLithology.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdLithology.Enabled = False
        Me.cmdLithology.Image = CType(resources.GetObject("cmdLithology.Image"), System.Drawing.Image)
        Me.cmdLithology.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdLithology.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLithology.Name = "cmdLithology"
        Me.cmdLithology.Size = New System.Drawing.Size(37, 53)
        Me.cmdLithology.Text = "ToolStripButton1"
        Me.cmdLithology.ToolTipText = "Draw a Graphical Lithology Column"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 58)
        '
        'cmdBathymetry
        '
        Me.cmdBathymetry.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdBathymetry.Enabled = False
        Me.cmdBathymetry.Image = CType(resources.GetObject("cmdBathymetry.Image"), System.Drawing.Image)
        Me.cmdBathymetry.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdBathymetry.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdBathymetry.Name = "cmdBathymetry"
        Me.cmdBathymetry.Size = New System.Drawing.Size(38, 53)
        Me.cmdBathymetry.Text = "ToolStripButton1"
        Me.cmdBathymetry.ToolTipText = "Draw a Paleobathymetry column"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 58)
        '
        'toolbutZones
        '
        Me.toolbutZones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutZones.Image = CType(resources.GetObject("toolbutZones.Image"), System.Drawing.Image)
        Me.toolbutZones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutZones.Name = "toolbutZones"
        Me.toolbutZones.Size = New System.Drawing.Size(34, 53)
        Me.toolbutZones.ToolTipText = "Zones"
        '
        'cmdLabelColumn
        '
        Me.cmdLabelColumn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdLabelColumn.Image = CType(resources.GetObject("cmdLabelColumn.Image"), System.Drawing.Image)
        Me.cmdLabelColumn.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdLabelColumn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLabelColumn.Name = "cmdLabelColumn"
        Me.cmdLabelColumn.Size = New System.Drawing.Size(37, 53)
        Me.cmdLabelColumn.Text = "ToolStripButton1"
        Me.cmdLabelColumn.ToolTipText = "Draw a column of labels "
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 58)
        '
        'cmdUserLines
        '
        Me.cmdUserLines.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdUserLines.Image = CType(resources.GetObject("cmdUserLines.Image"), System.Drawing.Image)
        Me.cmdUserLines.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdUserLines.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdUserLines.Name = "cmdUserLines"
        Me.cmdUserLines.Size = New System.Drawing.Size(44, 53)
        Me.cmdUserLines.Text = "ToolStripButton1"
        Me.cmdUserLines.ToolTipText = "Draw User defined lines across chart."
        '
        'cmdHeaderInfo
        '
        Me.cmdHeaderInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdHeaderInfo.Image = CType(resources.GetObject("cmdHeaderInfo.Image"), System.Drawing.Image)
        Me.cmdHeaderInfo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdHeaderInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHeaderInfo.Name = "cmdHeaderInfo"
        Me.cmdHeaderInfo.Size = New System.Drawing.Size(38, 53)
        Me.cmdHeaderInfo.Text = "Well Header Information"
        '
        'cmdFraming
        '
        Me.cmdFraming.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdFraming.Image = CType(resources.GetObject("cmdFraming.Image"), System.Drawing.Image)
        Me.cmdFraming.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdFraming.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFraming.Name = "cmdFraming"
        Me.cmdFraming.Size = New System.Drawing.Size(38, 53)
        Me.cmdFraming.Text = "ToolStripButton1"
        Me.cmdFraming.ToolTipText = "Draw the frames around the chart"
        '
        'cmdSpacer
        '
        Me.cmdSpacer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSpacer.Image = CType(resources.GetObject("cmdSpacer.Image"), System.Drawing.Image)
        Me.cmdSpacer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdSpacer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSpacer.Name = "cmdSpacer"
        Me.cmdSpacer.Size = New System.Drawing.Size(38, 53)
        Me.cmdSpacer.Text = "Set Spacing between wells"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 58)
        '
        'cmdCasingPts
        '
        Me.cmdCasingPts.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdCasingPts.Image = CType(resources.GetObject("cmdCasingPts.Image"), System.Drawing.Image)
        Me.cmdCasingPts.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdCasingPts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCasingPts.Name = "cmdCasingPts"
        Me.cmdCasingPts.Size = New System.Drawing.Size(45, 53)
        Me.cmdCasingPts.ToolTipText = "Draw casing points."
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 58)
        '
        'cmdSynthetic
        '
        Me.cmdSynthetic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdSynthetic.Enabled = False
        Me.cmdSynthetic.Image = CType(resources.GetObject("cmdSynthetic.Image"), System.Drawing.Image)
        Me.cmdSynthetic.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdSynthetic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSynthetic.Name = "cmdSynthetic"
        Me.cmdSynthetic.Size = New System.Drawing.Size(38, 53)
        Me.cmdSynthetic.Text = "ToolStripButton1"
        Me.cmdSynthetic.Visible = False
        '
        'mnuCompactNannoCurve
        '
        Me.mnuCompactNannoCurve.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuCompactNannoCurve.Enabled = False
        Me.mnuCompactNannoCurve.Image = CType(resources.GetObject("mnuCompactNannoCurve.Image"), System.Drawing.Image)
        Me.mnuCompactNannoCurve.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuCompactNannoCurve.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuCompactNannoCurve.Name = "mnuCompactNannoCurve"
        Me.mnuCompactNannoCurve.Size = New System.Drawing.Size(36, 53)
        Me.mnuCompactNannoCurve.ToolTipText = "Compact Combo Curve"
        Me.mnuCompactNannoCurve.Visible = False
        '
        'mnuTimeDepth
        '
        Me.mnuTimeDepth.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTimeDepth.Image = CType(resources.GetObject("mnuTimeDepth.Image"), System.Drawing.Image)
        Me.mnuTimeDepth.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTimeDepth.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuTimeDepth.Name = "mnuTimeDepth"
        Me.mnuTimeDepth.Size = New System.Drawing.Size(36, 53)
        Me.mnuTimeDepth.ToolTipText = "Time Depth Plot"
        '
        'mnuLithStrip
        '
        Me.mnuLithStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuLithStrip.Enabled = False
        Me.mnuLithStrip.Image = CType(resources.GetObject("mnuLithStrip.Image"), System.Drawing.Image)
        Me.mnuLithStrip.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuLithStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuLithStrip.Name = "mnuLithStrip"
        Me.mnuLithStrip.Size = New System.Drawing.Size(49, 53)
        Me.mnuLithStrip.ToolTipText = "Lith Pics"
        Me.mnuLithStrip.Visible = False
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 58)
        '
        'cmdBlocks
        '
        Me.cmdBlocks.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdBlocks.Enabled = False
        Me.cmdBlocks.Image = CType(resources.GetObject("cmdBlocks.Image"), System.Drawing.Image)
        Me.cmdBlocks.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdBlocks.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdBlocks.Name = "cmdBlocks"
        Me.cmdBlocks.Size = New System.Drawing.Size(36, 53)
        Me.cmdBlocks.ToolTipText = "Insert Blocks into Drawing"
        Me.cmdBlocks.Visible = False
        '
        'toolbutUndoBCT_Change
        '
        Me.toolbutUndoBCT_Change.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutUndoBCT_Change.Image = CType(resources.GetObject("toolbutUndoBCT_Change.Image"), System.Drawing.Image)
        Me.toolbutUndoBCT_Change.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbutUndoBCT_Change.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutUndoBCT_Change.Name = "toolbutUndoBCT_Change"
        Me.toolbutUndoBCT_Change.Size = New System.Drawing.Size(57, 53)
        Me.toolbutUndoBCT_Change.ToolTipText = "Undo last change in Template"
        '
        'cmdBugPicStrip
        '
        Me.cmdBugPicStrip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdBugPicStrip.Enabled = False
        Me.cmdBugPicStrip.Image = CType(resources.GetObject("cmdBugPicStrip.Image"), System.Drawing.Image)
        Me.cmdBugPicStrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdBugPicStrip.Name = "cmdBugPicStrip"
        Me.cmdBugPicStrip.Size = New System.Drawing.Size(34, 53)
        Me.cmdBugPicStrip.ToolTipText = "Picture strip of bugs"
        Me.cmdBugPicStrip.Visible = False
        '
        'cmdZoneHatch
        '
        Me.cmdZoneHatch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdZoneHatch.Enabled = False
        Me.cmdZoneHatch.Image = CType(resources.GetObject("cmdZoneHatch.Image"), System.Drawing.Image)
        Me.cmdZoneHatch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdZoneHatch.Name = "cmdZoneHatch"
        Me.cmdZoneHatch.Size = New System.Drawing.Size(107, 53)
        Me.cmdZoneHatch.Text = "Zone Hatch"
        Me.cmdZoneHatch.ToolTipText = "Zone Hatch for X-section"
        Me.cmdZoneHatch.Visible = False
        '
        'mnuStripMain
        '
        Me.mnuStripMain.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.mnuStripMain.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mnuStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.UtilitiesToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.mnuStripMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuStripMain.Name = "mnuStripMain"
        Me.mnuStripMain.Padding = New System.Windows.Forms.Padding(6, 3, 0, 3)
        Me.mnuStripMain.Size = New System.Drawing.Size(1876, 35)
        Me.mnuStripMain.TabIndex = 67
        Me.mnuStripMain.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenTemplateToolStripMenuItem, Me.NewTemplateToolStripMenuItem, Me.mnuSaveTemplate, Me.SaveTemplateAsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(54, 29)
        Me.ToolStripMenuItem1.Text = "File"
        '
        'OpenTemplateToolStripMenuItem
        '
        Me.OpenTemplateToolStripMenuItem.Name = "OpenTemplateToolStripMenuItem"
        Me.OpenTemplateToolStripMenuItem.Size = New System.Drawing.Size(270, 34)
        Me.OpenTemplateToolStripMenuItem.Text = "Open Template"
        '
        'NewTemplateToolStripMenuItem
        '
        Me.NewTemplateToolStripMenuItem.Name = "NewTemplateToolStripMenuItem"
        Me.NewTemplateToolStripMenuItem.Size = New System.Drawing.Size(270, 34)
        Me.NewTemplateToolStripMenuItem.Text = "New Template"
        '
        'mnuSaveTemplate
        '
        Me.mnuSaveTemplate.Name = "mnuSaveTemplate"
        Me.mnuSaveTemplate.Size = New System.Drawing.Size(270, 34)
        Me.mnuSaveTemplate.Text = "Save Template"
        '
        'SaveTemplateAsToolStripMenuItem
        '
        Me.SaveTemplateAsToolStripMenuItem.Name = "SaveTemplateAsToolStripMenuItem"
        Me.SaveTemplateAsToolStripMenuItem.Size = New System.Drawing.Size(270, 34)
        Me.SaveTemplateAsToolStripMenuItem.Text = "Save Template As..."
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(270, 34)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewEditCurrentTemplateToolStripMenuItem, Me.DrawColorPaletteToolStripMenuItem1, Me.DrawHatchPatternLegendToolStripMenuItem, Me.LithologyHatchPatternsToolStripMenuItem, Me.DuplicateCurrentProjectToolStripMenuItem, Me.HangChartOnAnEventToolStripMenuItem, Me.AppendAdditionalWellToolStripMenuItem, Me.ImportBugCAD2019TaxonDefinitionsToolStripMenuItem, Me.ViewEditTaxonDefinitionsToolStripMenuItem})
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(85, 29)
        Me.UtilitiesToolStripMenuItem.Text = "Utilities"
        '
        'ViewEditCurrentTemplateToolStripMenuItem
        '
        Me.ViewEditCurrentTemplateToolStripMenuItem.Name = "ViewEditCurrentTemplateToolStripMenuItem"
        Me.ViewEditCurrentTemplateToolStripMenuItem.Size = New System.Drawing.Size(426, 34)
        Me.ViewEditCurrentTemplateToolStripMenuItem.Text = "View/Edit Current Template  "
        '
        'DrawColorPaletteToolStripMenuItem1
        '
        Me.DrawColorPaletteToolStripMenuItem1.Enabled = False
        Me.DrawColorPaletteToolStripMenuItem1.Name = "DrawColorPaletteToolStripMenuItem1"
        Me.DrawColorPaletteToolStripMenuItem1.Size = New System.Drawing.Size(426, 34)
        Me.DrawColorPaletteToolStripMenuItem1.Text = "Draw Color Palette"
        '
        'DrawHatchPatternLegendToolStripMenuItem
        '
        Me.DrawHatchPatternLegendToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomToolStripMenuItem, Me.AutoCADHatchesToolStripMenuItem})
        Me.DrawHatchPatternLegendToolStripMenuItem.Enabled = False
        Me.DrawHatchPatternLegendToolStripMenuItem.Name = "DrawHatchPatternLegendToolStripMenuItem"
        Me.DrawHatchPatternLegendToolStripMenuItem.Size = New System.Drawing.Size(426, 34)
        Me.DrawHatchPatternLegendToolStripMenuItem.Text = "Draw Hatch Pattern Legend"
        '
        'CustomToolStripMenuItem
        '
        Me.CustomToolStripMenuItem.Name = "CustomToolStripMenuItem"
        Me.CustomToolStripMenuItem.Size = New System.Drawing.Size(257, 34)
        Me.CustomToolStripMenuItem.Text = "Custom Hatches"
        '
        'AutoCADHatchesToolStripMenuItem
        '
        Me.AutoCADHatchesToolStripMenuItem.Name = "AutoCADHatchesToolStripMenuItem"
        Me.AutoCADHatchesToolStripMenuItem.Size = New System.Drawing.Size(257, 34)
        Me.AutoCADHatchesToolStripMenuItem.Text = "AutoCAD Hatches"
        '
        'LithologyHatchPatternsToolStripMenuItem
        '
        Me.LithologyHatchPatternsToolStripMenuItem.Enabled = False
        Me.LithologyHatchPatternsToolStripMenuItem.Name = "LithologyHatchPatternsToolStripMenuItem"
        Me.LithologyHatchPatternsToolStripMenuItem.Size = New System.Drawing.Size(426, 34)
        Me.LithologyHatchPatternsToolStripMenuItem.Text = "Lithology Hatch Patterns"
        '
        'DuplicateCurrentProjectToolStripMenuItem
        '
        Me.DuplicateCurrentProjectToolStripMenuItem.Name = "DuplicateCurrentProjectToolStripMenuItem"
        Me.DuplicateCurrentProjectToolStripMenuItem.Size = New System.Drawing.Size(426, 34)
        Me.DuplicateCurrentProjectToolStripMenuItem.Text = "Duplicate Current Project"
        '
        'HangChartOnAnEventToolStripMenuItem
        '
        Me.HangChartOnAnEventToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHangLineTxtbox})
        Me.HangChartOnAnEventToolStripMenuItem.Enabled = False
        Me.HangChartOnAnEventToolStripMenuItem.Name = "HangChartOnAnEventToolStripMenuItem"
        Me.HangChartOnAnEventToolStripMenuItem.Size = New System.Drawing.Size(426, 34)
        Me.HangChartOnAnEventToolStripMenuItem.Text = "Hang Chart on an Event"
        '
        'mnuHangLineTxtbox
        '
        Me.mnuHangLineTxtbox.AutoToolTip = True
        Me.mnuHangLineTxtbox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuHangLineTxtbox.Name = "mnuHangLineTxtbox"
        Me.mnuHangLineTxtbox.Size = New System.Drawing.Size(100, 31)
        Me.mnuHangLineTxtbox.ToolTipText = "Type in number of color to hang all sections on."
        '
        'AppendAdditionalWellToolStripMenuItem
        '
        Me.AppendAdditionalWellToolStripMenuItem.Name = "AppendAdditionalWellToolStripMenuItem"
        Me.AppendAdditionalWellToolStripMenuItem.Size = New System.Drawing.Size(426, 34)
        Me.AppendAdditionalWellToolStripMenuItem.Text = "Append Additional Well"
        '
        'ImportBugCAD2019TaxonDefinitionsToolStripMenuItem
        '
        Me.ImportBugCAD2019TaxonDefinitionsToolStripMenuItem.Name = "ImportBugCAD2019TaxonDefinitionsToolStripMenuItem"
        Me.ImportBugCAD2019TaxonDefinitionsToolStripMenuItem.Size = New System.Drawing.Size(426, 34)
        Me.ImportBugCAD2019TaxonDefinitionsToolStripMenuItem.Text = "Import BugCAD 2019 Taxon Definitions"
        '
        'ViewEditTaxonDefinitionsToolStripMenuItem
        '
        Me.ViewEditTaxonDefinitionsToolStripMenuItem.Name = "ViewEditTaxonDefinitionsToolStripMenuItem"
        Me.ViewEditTaxonDefinitionsToolStripMenuItem.Size = New System.Drawing.Size(426, 34)
        Me.ViewEditTaxonDefinitionsToolStripMenuItem.Text = "View/Edit Taxon Definitions"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAutoSave, Me.mnuGlobalLASgen, Me.HidePropertiesBoxOnCanvasToolStripMenuItem, Me.mnuTracers})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(92, 29)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'mnuAutoSave
        '
        Me.mnuAutoSave.Checked = True
        Me.mnuAutoSave.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAutoSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuAutoSave.Name = "mnuAutoSave"
        Me.mnuAutoSave.Size = New System.Drawing.Size(404, 34)
        Me.mnuAutoSave.Text = "Auto-Save Template with every Draw"
        Me.mnuAutoSave.ToolTipText = "Save Template every time you draw a chart."
        '
        'mnuGlobalLASgen
        '
        Me.mnuGlobalLASgen.Name = "mnuGlobalLASgen"
        Me.mnuGlobalLASgen.Size = New System.Drawing.Size(404, 34)
        Me.mnuGlobalLASgen.Text = "Global LAS Generator"
        '
        'HidePropertiesBoxOnCanvasToolStripMenuItem
        '
        Me.HidePropertiesBoxOnCanvasToolStripMenuItem.Name = "HidePropertiesBoxOnCanvasToolStripMenuItem"
        Me.HidePropertiesBoxOnCanvasToolStripMenuItem.Size = New System.Drawing.Size(404, 34)
        Me.HidePropertiesBoxOnCanvasToolStripMenuItem.Text = "Hide Properties Box on Canvas"
        '
        'mnuTracers
        '
        Me.mnuTracers.Checked = True
        Me.mnuTracers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuTracers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTracers.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTracerColor})
        Me.mnuTracers.Name = "mnuTracers"
        Me.mnuTracers.Size = New System.Drawing.Size(404, 34)
        Me.mnuTracers.Text = "Tracers"
        '
        'mnuTracerColor
        '
        Me.mnuTracerColor.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mnuTracerColor.Name = "mnuTracerColor"
        Me.mnuTracerColor.Size = New System.Drawing.Size(180, 31)
        Me.mnuTracerColor.Text = "253"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(86, 29)
        Me.HelpToolStripMenuItem.Text = "Version"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(164, 34)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'cmbCurrentProject
        '
        Me.cmbCurrentProject.Location = New System.Drawing.Point(20, 157)
        Me.cmbCurrentProject.Name = "cmbCurrentProject"
        Me.cmbCurrentProject.Size = New System.Drawing.Size(458, 28)
        Me.cmbCurrentProject.TabIndex = 68
        Me.cmbCurrentProject.Text = "BugCAD Templates"
        '
        'CmdDrawChart
        '
        Me.CmdDrawChart.Location = New System.Drawing.Point(38, 571)
        Me.CmdDrawChart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdDrawChart.Name = "CmdDrawChart"
        Me.CmdDrawChart.Size = New System.Drawing.Size(148, 69)
        Me.CmdDrawChart.TabIndex = 70
        Me.CmdDrawChart.Text = "Draw Chart Now"
        Me.CmdDrawChart.UseVisualStyleBackColor = True
        '
        'lstProjectsSortedByDate
        '
        Me.lstProjectsSortedByDate.FormattingEnabled = True
        Me.lstProjectsSortedByDate.ItemHeight = 20
        Me.lstProjectsSortedByDate.Location = New System.Drawing.Point(1095, 157)
        Me.lstProjectsSortedByDate.Name = "lstProjectsSortedByDate"
        Me.lstProjectsSortedByDate.Size = New System.Drawing.Size(206, 24)
        Me.lstProjectsSortedByDate.Sorted = True
        Me.lstProjectsSortedByDate.TabIndex = 71
        Me.lstProjectsSortedByDate.Visible = False
        '
        'optABC
        '
        Me.optABC.AutoSize = True
        Me.optABC.Location = New System.Drawing.Point(825, 157)
        Me.optABC.Name = "optABC"
        Me.optABC.Size = New System.Drawing.Size(67, 24)
        Me.optABC.TabIndex = 73
        Me.optABC.Text = "ABC"
        Me.optABC.UseVisualStyleBackColor = True
        '
        'optMostRecent
        '
        Me.optMostRecent.AutoSize = True
        Me.optMostRecent.Checked = True
        Me.optMostRecent.Location = New System.Drawing.Point(652, 157)
        Me.optMostRecent.Name = "optMostRecent"
        Me.optMostRecent.Size = New System.Drawing.Size(125, 24)
        Me.optMostRecent.TabIndex = 72
        Me.optMostRecent.TabStop = True
        Me.optMostRecent.Text = "Most Recent"
        Me.optMostRecent.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmdMoveRowUp
        '
        Me.cmdMoveRowUp.Image = CType(resources.GetObject("cmdMoveRowUp.Image"), System.Drawing.Image)
        Me.cmdMoveRowUp.Location = New System.Drawing.Point(72, 332)
        Me.cmdMoveRowUp.Name = "cmdMoveRowUp"
        Me.cmdMoveRowUp.Size = New System.Drawing.Size(48, 51)
        Me.cmdMoveRowUp.TabIndex = 79
        Me.cmdMoveRowUp.UseVisualStyleBackColor = True
        '
        'cmdMoveRowDown
        '
        Me.cmdMoveRowDown.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdMoveRowDown.Image = CType(resources.GetObject("cmdMoveRowDown.Image"), System.Drawing.Image)
        Me.cmdMoveRowDown.Location = New System.Drawing.Point(72, 392)
        Me.cmdMoveRowDown.Name = "cmdMoveRowDown"
        Me.cmdMoveRowDown.Size = New System.Drawing.Size(48, 51)
        Me.cmdMoveRowDown.TabIndex = 78
        Me.cmdMoveRowDown.UseVisualStyleBackColor = True
        '
        'cmdDeleteRow
        '
        Me.cmdDeleteRow.Image = CType(resources.GetObject("cmdDeleteRow.Image"), System.Drawing.Image)
        Me.cmdDeleteRow.Location = New System.Drawing.Point(72, 205)
        Me.cmdDeleteRow.Name = "cmdDeleteRow"
        Me.cmdDeleteRow.Size = New System.Drawing.Size(48, 51)
        Me.cmdDeleteRow.TabIndex = 75
        Me.cmdDeleteRow.UseVisualStyleBackColor = True
        '
        'cmdRowCopy
        '
        Me.cmdRowCopy.Location = New System.Drawing.Point(60, 469)
        Me.cmdRowCopy.Name = "cmdRowCopy"
        Me.cmdRowCopy.Size = New System.Drawing.Size(78, 34)
        Me.cmdRowCopy.TabIndex = 76
        Me.cmdRowCopy.Text = "Copy"
        Me.cmdRowCopy.UseVisualStyleBackColor = True
        '
        'cmdRowPaste
        '
        Me.cmdRowPaste.Location = New System.Drawing.Point(60, 508)
        Me.cmdRowPaste.Name = "cmdRowPaste"
        Me.cmdRowPaste.Size = New System.Drawing.Size(78, 34)
        Me.cmdRowPaste.TabIndex = 77
        Me.cmdRowPaste.Text = "Paste"
        Me.cmdRowPaste.UseVisualStyleBackColor = True
        '
        'cmdInsertRow
        '
        Me.cmdInsertRow.Image = CType(resources.GetObject("cmdInsertRow.Image"), System.Drawing.Image)
        Me.cmdInsertRow.Location = New System.Drawing.Point(72, 269)
        Me.cmdInsertRow.Name = "cmdInsertRow"
        Me.cmdInsertRow.Size = New System.Drawing.Size(48, 51)
        Me.cmdInsertRow.TabIndex = 74
        Me.cmdInsertRow.UseVisualStyleBackColor = True
        '
        'FrmBugCAD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1876, 1009)
        Me.Controls.Add(Me.cmdMoveRowUp)
        Me.Controls.Add(Me.cmdMoveRowDown)
        Me.Controls.Add(Me.cmdDeleteRow)
        Me.Controls.Add(Me.cmdRowCopy)
        Me.Controls.Add(Me.cmdRowPaste)
        Me.Controls.Add(Me.cmdInsertRow)
        Me.Controls.Add(Me.optABC)
        Me.Controls.Add(Me.optMostRecent)
        Me.Controls.Add(Me.lstProjectsSortedByDate)
        Me.Controls.Add(Me.CmdDrawChart)
        Me.Controls.Add(Me.cmbCurrentProject)
        Me.Controls.Add(Me.mnuStripMain)
        Me.Controls.Add(Me.toolstripMain)
        Me.Controls.Add(Me.dgvMainTemplate)
        Me.Name = "FrmBugCAD"
        Me.Text = "FrmBugCAD"
        CType(Me.dgvMainTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.toolstripMain.ResumeLayout(False)
        Me.toolstripMain.PerformLayout()
        Me.mnuStripMain.ResumeLayout(False)
        Me.mnuStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents dgvMainTemplate As System.Windows.Forms.DataGridView
    Friend WithEvents toolstripMain As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdSaveBCT As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdScale As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdSamples As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdRanges As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdStandardCurve As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdTaxonCurve As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdElogs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdBiostrat As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdLithology As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdBathymetry As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolbutZones As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdLabelColumn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdUserLines As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdHeaderInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdFraming As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSpacer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdCasingPts As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdSynthetic As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuCompactNannoCurve As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTimeDepth As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuLithStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdBlocks As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolbutUndoBCT_Change As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdBugPicStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdZoneHatch As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuStripMain As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveTemplateAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewEditCurrentTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DrawColorPaletteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DrawHatchPatternLegendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoCADHatchesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LithologyHatchPatternsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DuplicateCurrentProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HangChartOnAnEventToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHangLineTxtbox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents AppendAdditionalWellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportBugCAD2019TaxonDefinitionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewEditTaxonDefinitionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAutoSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGlobalLASgen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HidePropertiesBoxOnCanvasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTracers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTracerColor As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbCurrentProject As System.Windows.Forms.ComboBox
    Friend WithEvents CmdDrawChart As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lstProjectsSortedByDate As System.Windows.Forms.ListBox
    Friend WithEvents optABC As System.Windows.Forms.RadioButton
    Friend WithEvents optMostRecent As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdMoveRowUp As System.Windows.Forms.Button
    Friend WithEvents cmdMoveRowDown As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteRow As System.Windows.Forms.Button
    Friend WithEvents cmdRowCopy As System.Windows.Forms.Button
    Friend WithEvents cmdRowPaste As System.Windows.Forms.Button
    Friend WithEvents cmdInsertRow As System.Windows.Forms.Button
    Friend WithEvents CheckboxCol As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColumnType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnHeader As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SourceFile As System.Windows.Forms.DataGridViewTextBoxColumn


End Class
