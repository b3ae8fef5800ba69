Partial Class frmStandardCurve
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStandardCurve))
        Me.txtColumnWidth = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fraCannedNanno = New System.Windows.Forms.GroupBox()
        Me.txtTypeID_10 = New System.Windows.Forms.TextBox()
        Me.txtTypeID_9 = New System.Windows.Forms.TextBox()
        Me.txtTypeID_8 = New System.Windows.Forms.TextBox()
        Me.txtTypeID_7 = New System.Windows.Forms.TextBox()
        Me.txtTypeID_6 = New System.Windows.Forms.TextBox()
        Me.txtTypeID_5 = New System.Windows.Forms.TextBox()
        Me.txtTypeID_4 = New System.Windows.Forms.TextBox()
        Me.txtTypeID_3 = New System.Windows.Forms.TextBox()
        Me.txtTypeID_2 = New System.Windows.Forms.TextBox()
        Me.txtTypeID_1 = New System.Windows.Forms.TextBox()
        Me.optTypeID = New System.Windows.Forms.RadioButton()
        Me.optShelfRestricted = New System.Windows.Forms.RadioButton()
        Me.optTotalBenthic = New System.Windows.Forms.RadioButton()
        Me.optTotalArenaceous = New System.Windows.Forms.RadioButton()
        Me.optTotalPlanktic = New System.Windows.Forms.RadioButton()
        Me.optTotalCalcBenthic = New System.Windows.Forms.RadioButton()
        Me.optNewTops = New System.Windows.Forms.RadioButton()
        Me.optRewK = New System.Windows.Forms.RadioButton()
        Me.optSimpleDiversity = New System.Windows.Forms.RadioButton()
        Me.chkPercentToTotal = New System.Windows.Forms.CheckBox()
        Me.optTotalAbundance = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmdShowPreview = New System.Windows.Forms.Button()
        Me.cmbViewData = New System.Windows.Forms.ComboBox()
        Me.cmdViewDataFile = New System.Windows.Forms.Button()
        Me.txtHeader = New System.Windows.Forms.TextBox()
        Me.txtSourceFile = New System.Windows.Forms.TextBox()
        Me.txtXCoord = New System.Windows.Forms.TextBox()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdLastX = New System.Windows.Forms.Button()
        Me.cmdCaptureData = New System.Windows.Forms.Button()
        Me.fraCurveStyle = New System.Windows.Forms.GroupBox()
        Me.cmdPickLineColor = New System.Windows.Forms.Button()
        Me.cmdPickCurveFillColor = New System.Windows.Forms.Button()
        Me.txtCurveLineColor = New System.Windows.Forms.TextBox()
        Me.optHistogram = New System.Windows.Forms.RadioButton()
        Me.optSawTooth = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCurveFillColor = New System.Windows.Forms.TextBox()
        Me.txtBackColor = New System.Windows.Forms.TextBox()
        Me.txtHatchPattern = New System.Windows.Forms.TextBox()
        Me.txtHatchScale = New System.Windows.Forms.TextBox()
        Me.txtLineThickness = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkVertLines = New System.Windows.Forms.CheckBox()
        Me.chkDrawOnLastCol = New System.Windows.Forms.CheckBox()
        Me.fraMultData = New System.Windows.Forms.GroupBox()
        Me.optMultLogBy = New System.Windows.Forms.RadioButton()
        Me.optMultCurveBy = New System.Windows.Forms.RadioButton()
        Me.txtMaxHorizScale = New System.Windows.Forms.TextBox()
        Me.txtMultLogBy = New System.Windows.Forms.TextBox()
        Me.txtMultCurveBy = New System.Windows.Forms.TextBox()
        Me.lblHorScale = New System.Windows.Forms.Label()
        Me.txtScaleSize3 = New System.Windows.Forms.TextBox()
        Me.txtScaleX3 = New System.Windows.Forms.TextBox()
        Me.txtScaleNum3 = New System.Windows.Forms.TextBox()
        Me.txtScaleSize2 = New System.Windows.Forms.TextBox()
        Me.txtScaleX2 = New System.Windows.Forms.TextBox()
        Me.txtScaleNum2 = New System.Windows.Forms.TextBox()
        Me.txtScaleSize1 = New System.Windows.Forms.TextBox()
        Me.txtScaleX1 = New System.Windows.Forms.TextBox()
        Me.txtScaleNum1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chkAutoMaxScale = New System.Windows.Forms.CheckBox()
        Me.cmdDrawCurveNow = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.chkExportDataFile = New System.Windows.Forms.CheckBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.optAllNums = New System.Windows.Forms.RadioButton()
        Me.optSpilloverNums = New System.Windows.Forms.RadioButton()
        Me.optNoNums = New System.Windows.Forms.RadioButton()
        Me.chkRotateHeader = New System.Windows.Forms.CheckBox()
        Me.txtHeaderFontSize = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.fraPDIcurves = New System.Windows.Forms.GroupBox()
        Me.optPELBENEX_Shelf = New System.Windows.Forms.RadioButton()
        Me.optPELBENEX_MidLowBath = New System.Windows.Forms.RadioButton()
        Me.optPELBENEX_TotBenth = New System.Windows.Forms.RadioButton()
        Me.optPELBENEX_TotPlank = New System.Windows.Forms.RadioButton()
        Me.optPELBENEX_NewTops = New System.Windows.Forms.RadioButton()
        Me.optPELBENEX_RewK = New System.Windows.Forms.RadioButton()
        Me.optPELBENEX_SimpDiversity = New System.Windows.Forms.RadioButton()
        Me.optPELBENEX_TotAbund = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.fraCannedNanno.SuspendLayout()
        Me.fraCurveStyle.SuspendLayout()
        Me.fraMultData.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.fraPDIcurves.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtColumnWidth
        '
        Me.txtColumnWidth.Location = New System.Drawing.Point(623, 54)
        Me.txtColumnWidth.Name = "txtColumnWidth"
        Me.txtColumnWidth.Size = New System.Drawing.Size(53, 20)
        Me.txtColumnWidth.TabIndex = 77
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(516, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Column Width:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fraCannedNanno
        '
        Me.fraCannedNanno.BackColor = System.Drawing.SystemColors.Control
        Me.fraCannedNanno.Controls.Add(Me.txtTypeID_10)
        Me.fraCannedNanno.Controls.Add(Me.txtTypeID_9)
        Me.fraCannedNanno.Controls.Add(Me.txtTypeID_8)
        Me.fraCannedNanno.Controls.Add(Me.txtTypeID_7)
        Me.fraCannedNanno.Controls.Add(Me.txtTypeID_6)
        Me.fraCannedNanno.Controls.Add(Me.txtTypeID_5)
        Me.fraCannedNanno.Controls.Add(Me.txtTypeID_4)
        Me.fraCannedNanno.Controls.Add(Me.txtTypeID_3)
        Me.fraCannedNanno.Controls.Add(Me.txtTypeID_2)
        Me.fraCannedNanno.Controls.Add(Me.txtTypeID_1)
        Me.fraCannedNanno.Controls.Add(Me.optTypeID)
        Me.fraCannedNanno.Controls.Add(Me.optShelfRestricted)
        Me.fraCannedNanno.Controls.Add(Me.optTotalBenthic)
        Me.fraCannedNanno.Controls.Add(Me.optTotalArenaceous)
        Me.fraCannedNanno.Controls.Add(Me.optTotalPlanktic)
        Me.fraCannedNanno.Controls.Add(Me.optTotalCalcBenthic)
        Me.fraCannedNanno.Controls.Add(Me.optNewTops)
        Me.fraCannedNanno.Controls.Add(Me.optRewK)
        Me.fraCannedNanno.Controls.Add(Me.optSimpleDiversity)
        Me.fraCannedNanno.Controls.Add(Me.chkPercentToTotal)
        Me.fraCannedNanno.Controls.Add(Me.optTotalAbundance)
        Me.fraCannedNanno.Controls.Add(Me.Label18)
        Me.fraCannedNanno.Controls.Add(Me.Label19)
        Me.fraCannedNanno.Controls.Add(Me.Label20)
        Me.fraCannedNanno.Controls.Add(Me.Label21)
        Me.fraCannedNanno.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fraCannedNanno.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCannedNanno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraCannedNanno.Location = New System.Drawing.Point(32, 77)
        Me.fraCannedNanno.Name = "fraCannedNanno"
        Me.fraCannedNanno.Padding = New System.Windows.Forms.Padding(0)
        Me.fraCannedNanno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraCannedNanno.Size = New System.Drawing.Size(382, 347)
        Me.fraCannedNanno.TabIndex = 68
        Me.fraCannedNanno.TabStop = False
        Me.fraCannedNanno.Text = "Standard and Group Curves"
        '
        'txtTypeID_10
        '
        Me.txtTypeID_10.Location = New System.Drawing.Point(337, 282)
        Me.txtTypeID_10.Name = "txtTypeID_10"
        Me.txtTypeID_10.Size = New System.Drawing.Size(26, 20)
        Me.txtTypeID_10.TabIndex = 32
        '
        'txtTypeID_9
        '
        Me.txtTypeID_9.Location = New System.Drawing.Point(313, 282)
        Me.txtTypeID_9.Name = "txtTypeID_9"
        Me.txtTypeID_9.Size = New System.Drawing.Size(26, 20)
        Me.txtTypeID_9.TabIndex = 31
        '
        'txtTypeID_8
        '
        Me.txtTypeID_8.Location = New System.Drawing.Point(287, 282)
        Me.txtTypeID_8.Name = "txtTypeID_8"
        Me.txtTypeID_8.Size = New System.Drawing.Size(26, 20)
        Me.txtTypeID_8.TabIndex = 30
        '
        'txtTypeID_7
        '
        Me.txtTypeID_7.Location = New System.Drawing.Point(261, 282)
        Me.txtTypeID_7.Name = "txtTypeID_7"
        Me.txtTypeID_7.Size = New System.Drawing.Size(26, 20)
        Me.txtTypeID_7.TabIndex = 29
        '
        'txtTypeID_6
        '
        Me.txtTypeID_6.Location = New System.Drawing.Point(235, 282)
        Me.txtTypeID_6.Name = "txtTypeID_6"
        Me.txtTypeID_6.Size = New System.Drawing.Size(26, 20)
        Me.txtTypeID_6.TabIndex = 28
        '
        'txtTypeID_5
        '
        Me.txtTypeID_5.Location = New System.Drawing.Point(209, 282)
        Me.txtTypeID_5.Name = "txtTypeID_5"
        Me.txtTypeID_5.Size = New System.Drawing.Size(26, 20)
        Me.txtTypeID_5.TabIndex = 27
        '
        'txtTypeID_4
        '
        Me.txtTypeID_4.Location = New System.Drawing.Point(183, 282)
        Me.txtTypeID_4.Name = "txtTypeID_4"
        Me.txtTypeID_4.Size = New System.Drawing.Size(26, 20)
        Me.txtTypeID_4.TabIndex = 26
        '
        'txtTypeID_3
        '
        Me.txtTypeID_3.Location = New System.Drawing.Point(157, 282)
        Me.txtTypeID_3.Name = "txtTypeID_3"
        Me.txtTypeID_3.Size = New System.Drawing.Size(26, 20)
        Me.txtTypeID_3.TabIndex = 25
        '
        'txtTypeID_2
        '
        Me.txtTypeID_2.Location = New System.Drawing.Point(131, 282)
        Me.txtTypeID_2.Name = "txtTypeID_2"
        Me.txtTypeID_2.Size = New System.Drawing.Size(26, 20)
        Me.txtTypeID_2.TabIndex = 24
        '
        'txtTypeID_1
        '
        Me.txtTypeID_1.Location = New System.Drawing.Point(105, 282)
        Me.txtTypeID_1.Name = "txtTypeID_1"
        Me.txtTypeID_1.Size = New System.Drawing.Size(26, 20)
        Me.txtTypeID_1.TabIndex = 23
        '
        'optTypeID
        '
        Me.optTypeID.AutoSize = True
        Me.optTypeID.Location = New System.Drawing.Point(24, 283)
        Me.optTypeID.Name = "optTypeID"
        Me.optTypeID.Size = New System.Drawing.Size(60, 18)
        Me.optTypeID.TabIndex = 22
        Me.optTypeID.TabStop = True
        Me.optTypeID.Text = "Type ID"
        Me.optTypeID.UseVisualStyleBackColor = True
        '
        'optShelfRestricted
        '
        Me.optShelfRestricted.AutoSize = True
        Me.optShelfRestricted.Location = New System.Drawing.Point(24, 257)
        Me.optShelfRestricted.Name = "optShelfRestricted"
        Me.optShelfRestricted.Size = New System.Drawing.Size(102, 18)
        Me.optShelfRestricted.TabIndex = 21
        Me.optShelfRestricted.TabStop = True
        Me.optShelfRestricted.Text = "Shelf Restricted"
        Me.optShelfRestricted.UseVisualStyleBackColor = True
        '
        'optTotalBenthic
        '
        Me.optTotalBenthic.AutoSize = True
        Me.optTotalBenthic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optTotalBenthic.Location = New System.Drawing.Point(24, 228)
        Me.optTotalBenthic.Name = "optTotalBenthic"
        Me.optTotalBenthic.Size = New System.Drawing.Size(92, 19)
        Me.optTotalBenthic.TabIndex = 20
        Me.optTotalBenthic.TabStop = True
        Me.optTotalBenthic.Text = "Total Benthic"
        Me.optTotalBenthic.UseVisualStyleBackColor = True
        '
        'optTotalArenaceous
        '
        Me.optTotalArenaceous.AutoSize = True
        Me.optTotalArenaceous.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optTotalArenaceous.Location = New System.Drawing.Point(24, 199)
        Me.optTotalArenaceous.Name = "optTotalArenaceous"
        Me.optTotalArenaceous.Size = New System.Drawing.Size(115, 19)
        Me.optTotalArenaceous.TabIndex = 19
        Me.optTotalArenaceous.TabStop = True
        Me.optTotalArenaceous.Text = "Total Arenaceous"
        Me.optTotalArenaceous.UseVisualStyleBackColor = True
        '
        'optTotalPlanktic
        '
        Me.optTotalPlanktic.AutoSize = True
        Me.optTotalPlanktic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optTotalPlanktic.Location = New System.Drawing.Point(24, 170)
        Me.optTotalPlanktic.Name = "optTotalPlanktic"
        Me.optTotalPlanktic.Size = New System.Drawing.Size(92, 19)
        Me.optTotalPlanktic.TabIndex = 18
        Me.optTotalPlanktic.TabStop = True
        Me.optTotalPlanktic.Text = "Total Planktic"
        Me.optTotalPlanktic.UseVisualStyleBackColor = True
        '
        'optTotalCalcBenthic
        '
        Me.optTotalCalcBenthic.AutoSize = True
        Me.optTotalCalcBenthic.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optTotalCalcBenthic.Location = New System.Drawing.Point(24, 141)
        Me.optTotalCalcBenthic.Name = "optTotalCalcBenthic"
        Me.optTotalCalcBenthic.Size = New System.Drawing.Size(116, 19)
        Me.optTotalCalcBenthic.TabIndex = 17
        Me.optTotalCalcBenthic.TabStop = True
        Me.optTotalCalcBenthic.Text = "Total Calc Benthic"
        Me.optTotalCalcBenthic.UseVisualStyleBackColor = True
        '
        'optNewTops
        '
        Me.optNewTops.AutoSize = True
        Me.optNewTops.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optNewTops.Location = New System.Drawing.Point(24, 112)
        Me.optNewTops.Name = "optNewTops"
        Me.optNewTops.Size = New System.Drawing.Size(80, 19)
        Me.optNewTops.TabIndex = 16
        Me.optNewTops.TabStop = True
        Me.optNewTops.Text = "New Tops"
        Me.optNewTops.UseVisualStyleBackColor = True
        '
        'optRewK
        '
        Me.optRewK.AutoSize = True
        Me.optRewK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optRewK.Location = New System.Drawing.Point(24, 83)
        Me.optRewK.Name = "optRewK"
        Me.optRewK.Size = New System.Drawing.Size(140, 19)
        Me.optRewK.TabIndex = 15
        Me.optRewK.TabStop = True
        Me.optRewK.Text = "Reworked Cretaceous"
        Me.optRewK.UseVisualStyleBackColor = True
        '
        'optSimpleDiversity
        '
        Me.optSimpleDiversity.AutoSize = True
        Me.optSimpleDiversity.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optSimpleDiversity.Location = New System.Drawing.Point(24, 54)
        Me.optSimpleDiversity.Name = "optSimpleDiversity"
        Me.optSimpleDiversity.Size = New System.Drawing.Size(107, 19)
        Me.optSimpleDiversity.TabIndex = 14
        Me.optSimpleDiversity.TabStop = True
        Me.optSimpleDiversity.Text = "Simple Diversity"
        Me.optSimpleDiversity.UseVisualStyleBackColor = True
        '
        'chkPercentToTotal
        '
        Me.chkPercentToTotal.BackColor = System.Drawing.SystemColors.Control
        Me.chkPercentToTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPercentToTotal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPercentToTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPercentToTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPercentToTotal.Location = New System.Drawing.Point(102, 317)
        Me.chkPercentToTotal.Name = "chkPercentToTotal"
        Me.chkPercentToTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPercentToTotal.Size = New System.Drawing.Size(180, 20)
        Me.chkPercentToTotal.TabIndex = 8
        Me.chkPercentToTotal.Text = "% to Total Abundance"
        Me.chkPercentToTotal.UseVisualStyleBackColor = False
        '
        'optTotalAbundance
        '
        Me.optTotalAbundance.AutoSize = True
        Me.optTotalAbundance.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optTotalAbundance.Location = New System.Drawing.Point(24, 25)
        Me.optTotalAbundance.Name = "optTotalAbundance"
        Me.optTotalAbundance.Size = New System.Drawing.Size(111, 19)
        Me.optTotalAbundance.TabIndex = 13
        Me.optTotalAbundance.TabStop = True
        Me.optTotalAbundance.Text = "Total Abundance"
        Me.optTotalAbundance.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(188, 141)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(38, 20)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "(01)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(188, 171)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(38, 20)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "(02)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(188, 199)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(38, 25)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "(03)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(176, 228)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(63, 20)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "(01+03)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdShowPreview
        '
        Me.cmdShowPreview.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdShowPreview.Location = New System.Drawing.Point(890, 87)
        Me.cmdShowPreview.Name = "cmdShowPreview"
        Me.cmdShowPreview.Size = New System.Drawing.Size(75, 27)
        Me.cmdShowPreview.TabIndex = 75
        Me.cmdShowPreview.Text = "Preview"
        Me.cmdShowPreview.UseVisualStyleBackColor = True
        '
        'cmbViewData
        '
        Me.cmbViewData.BackColor = System.Drawing.SystemColors.Window
        Me.cmbViewData.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbViewData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbViewData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbViewData.Location = New System.Drawing.Point(795, 120)
        Me.cmbViewData.Name = "cmbViewData"
        Me.cmbViewData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbViewData.Size = New System.Drawing.Size(170, 21)
        Me.cmbViewData.TabIndex = 53
        '
        'cmdViewDataFile
        '
        Me.cmdViewDataFile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdViewDataFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdViewDataFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewDataFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdViewDataFile.Image = CType(resources.GetObject("cmdViewDataFile.Image"), System.Drawing.Image)
        Me.cmdViewDataFile.Location = New System.Drawing.Point(715, 13)
        Me.cmdViewDataFile.Name = "cmdViewDataFile"
        Me.cmdViewDataFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdViewDataFile.Size = New System.Drawing.Size(42, 32)
        Me.cmdViewDataFile.TabIndex = 54
        Me.cmdViewDataFile.UseVisualStyleBackColor = False
        '
        'txtHeader
        '
        Me.txtHeader.AcceptsReturn = True
        Me.txtHeader.BackColor = System.Drawing.SystemColors.Window
        Me.txtHeader.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeader.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHeader.Location = New System.Drawing.Point(134, 51)
        Me.txtHeader.MaxLength = 0
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHeader.Size = New System.Drawing.Size(340, 21)
        Me.txtHeader.TabIndex = 55
        '
        'txtSourceFile
        '
        Me.txtSourceFile.AcceptsReturn = True
        Me.txtSourceFile.BackColor = System.Drawing.SystemColors.Window
        Me.txtSourceFile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSourceFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSourceFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSourceFile.Location = New System.Drawing.Point(134, 21)
        Me.txtSourceFile.MaxLength = 0
        Me.txtSourceFile.Name = "txtSourceFile"
        Me.txtSourceFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSourceFile.Size = New System.Drawing.Size(514, 21)
        Me.txtSourceFile.TabIndex = 56
        '
        'txtXCoord
        '
        Me.txtXCoord.AcceptsReturn = True
        Me.txtXCoord.BackColor = System.Drawing.SystemColors.Window
        Me.txtXCoord.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtXCoord.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXCoord.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtXCoord.Location = New System.Drawing.Point(772, 18)
        Me.txtXCoord.MaxLength = 0
        Me.txtXCoord.Name = "txtXCoord"
        Me.txtXCoord.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtXCoord.Size = New System.Drawing.Size(34, 21)
        Me.txtXCoord.TabIndex = 57
        '
        'cmdBrowse
        '
        Me.cmdBrowse.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBrowse.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.ForeColor = System.Drawing.Color.Transparent
        Me.cmdBrowse.Image = CType(resources.GetObject("cmdBrowse.Image"), System.Drawing.Image)
        Me.cmdBrowse.Location = New System.Drawing.Point(665, 13)
        Me.cmdBrowse.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBrowse.Size = New System.Drawing.Size(39, 30)
        Me.cmdBrowse.TabIndex = 58
        Me.cmdBrowse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdBrowse.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(38, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(90, 30)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "Source File:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(48, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(80, 30)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "Header:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdLastX
        '
        Me.cmdLastX.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLastX.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLastX.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLastX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLastX.Location = New System.Drawing.Point(812, 17)
        Me.cmdLastX.Name = "cmdLastX"
        Me.cmdLastX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLastX.Size = New System.Drawing.Size(57, 24)
        Me.cmdLastX.TabIndex = 61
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
        Me.cmdCaptureData.Location = New System.Drawing.Point(793, 87)
        Me.cmdCaptureData.Name = "cmdCaptureData"
        Me.cmdCaptureData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCaptureData.Size = New System.Drawing.Size(91, 26)
        Me.cmdCaptureData.TabIndex = 62
        Me.cmdCaptureData.Text = "Capture Data"
        Me.cmdCaptureData.UseVisualStyleBackColor = False
        '
        'fraCurveStyle
        '
        Me.fraCurveStyle.BackColor = System.Drawing.SystemColors.Control
        Me.fraCurveStyle.Controls.Add(Me.cmdPickLineColor)
        Me.fraCurveStyle.Controls.Add(Me.cmdPickCurveFillColor)
        Me.fraCurveStyle.Controls.Add(Me.txtCurveLineColor)
        Me.fraCurveStyle.Controls.Add(Me.optHistogram)
        Me.fraCurveStyle.Controls.Add(Me.optSawTooth)
        Me.fraCurveStyle.Controls.Add(Me.Label9)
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
        Me.fraCurveStyle.Controls.Add(Me.chkVertLines)
        Me.fraCurveStyle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCurveStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraCurveStyle.Location = New System.Drawing.Point(51, 430)
        Me.fraCurveStyle.Name = "fraCurveStyle"
        Me.fraCurveStyle.Padding = New System.Windows.Forms.Padding(0)
        Me.fraCurveStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraCurveStyle.Size = New System.Drawing.Size(382, 279)
        Me.fraCurveStyle.TabIndex = 63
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
        Me.cmdPickLineColor.Location = New System.Drawing.Point(268, 75)
        Me.cmdPickLineColor.Margin = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.cmdPickLineColor.Name = "cmdPickLineColor"
        Me.cmdPickLineColor.Size = New System.Drawing.Size(22, 10)
        Me.cmdPickLineColor.TabIndex = 31
        Me.cmdPickLineColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPickLineColor.UseVisualStyleBackColor = False
        '
        'cmdPickCurveFillColor
        '
        Me.cmdPickCurveFillColor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdPickCurveFillColor.BackColor = System.Drawing.Color.Transparent
        Me.cmdPickCurveFillColor.BackgroundImage = CType(resources.GetObject("cmdPickCurveFillColor.BackgroundImage"), System.Drawing.Image)
        Me.cmdPickCurveFillColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPickCurveFillColor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPickCurveFillColor.Location = New System.Drawing.Point(268, 101)
        Me.cmdPickCurveFillColor.Margin = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.cmdPickCurveFillColor.Name = "cmdPickCurveFillColor"
        Me.cmdPickCurveFillColor.Size = New System.Drawing.Size(22, 10)
        Me.cmdPickCurveFillColor.TabIndex = 30
        Me.cmdPickCurveFillColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdPickCurveFillColor.UseVisualStyleBackColor = False
        '
        'txtCurveLineColor
        '
        Me.txtCurveLineColor.Location = New System.Drawing.Point(193, 69)
        Me.txtCurveLineColor.Name = "txtCurveLineColor"
        Me.txtCurveLineColor.Size = New System.Drawing.Size(70, 20)
        Me.txtCurveLineColor.TabIndex = 17
        '
        'optHistogram
        '
        Me.optHistogram.AutoSize = True
        Me.optHistogram.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optHistogram.Location = New System.Drawing.Point(155, 26)
        Me.optHistogram.Name = "optHistogram"
        Me.optHistogram.Size = New System.Drawing.Size(79, 19)
        Me.optHistogram.TabIndex = 16
        Me.optHistogram.Text = "Histogram"
        Me.optHistogram.UseVisualStyleBackColor = True
        '
        'optSawTooth
        '
        Me.optSawTooth.AutoSize = True
        Me.optSawTooth.Checked = True
        Me.optSawTooth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optSawTooth.Location = New System.Drawing.Point(13, 26)
        Me.optSawTooth.Name = "optSawTooth"
        Me.optSawTooth.Size = New System.Drawing.Size(78, 19)
        Me.optSawTooth.TabIndex = 15
        Me.optSawTooth.TabStop = True
        Me.optSawTooth.Text = "Sawtooth"
        Me.optSawTooth.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(10, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(160, 18)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Hatch/Fill Color:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(12, 122)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(160, 21)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "BackGround Color:"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(12, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(110, 27)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Hatch Pattern:"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(12, 182)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(160, 27)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Hatch Pattern Scale:"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(12, 212)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(160, 27)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Line Thickness:"
        '
        'txtCurveFillColor
        '
        Me.txtCurveFillColor.AcceptsReturn = True
        Me.txtCurveFillColor.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.txtCurveFillColor.BackColor = System.Drawing.SystemColors.Window
        Me.txtCurveFillColor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCurveFillColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurveFillColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCurveFillColor.Location = New System.Drawing.Point(192, 95)
        Me.txtCurveFillColor.MaxLength = 0
        Me.txtCurveFillColor.Name = "txtCurveFillColor"
        Me.txtCurveFillColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCurveFillColor.Size = New System.Drawing.Size(70, 21)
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
        Me.txtBackColor.Location = New System.Drawing.Point(192, 122)
        Me.txtBackColor.MaxLength = 0
        Me.txtBackColor.Name = "txtBackColor"
        Me.txtBackColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBackColor.Size = New System.Drawing.Size(70, 21)
        Me.txtBackColor.TabIndex = 8
        '
        'txtHatchPattern
        '
        Me.txtHatchPattern.AcceptsReturn = True
        Me.txtHatchPattern.BackColor = System.Drawing.SystemColors.Window
        Me.txtHatchPattern.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHatchPattern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHatchPattern.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHatchPattern.Location = New System.Drawing.Point(122, 152)
        Me.txtHatchPattern.MaxLength = 0
        Me.txtHatchPattern.Name = "txtHatchPattern"
        Me.txtHatchPattern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHatchPattern.Size = New System.Drawing.Size(140, 21)
        Me.txtHatchPattern.TabIndex = 9
        Me.txtHatchPattern.Text = "Solid"
        '
        'txtHatchScale
        '
        Me.txtHatchScale.AcceptsReturn = True
        Me.txtHatchScale.BackColor = System.Drawing.SystemColors.Window
        Me.txtHatchScale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHatchScale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHatchScale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHatchScale.Location = New System.Drawing.Point(192, 182)
        Me.txtHatchScale.MaxLength = 0
        Me.txtHatchScale.Name = "txtHatchScale"
        Me.txtHatchScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHatchScale.Size = New System.Drawing.Size(70, 21)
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
        Me.txtLineThickness.Location = New System.Drawing.Point(192, 212)
        Me.txtLineThickness.MaxLength = 0
        Me.txtLineThickness.Name = "txtLineThickness"
        Me.txtLineThickness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLineThickness.Size = New System.Drawing.Size(70, 21)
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
        Me.Label17.Location = New System.Drawing.Point(14, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(98, 20)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "Curve Line Color:"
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
        Me.chkVertLines.Location = New System.Drawing.Point(49, 242)
        Me.chkVertLines.Name = "chkVertLines"
        Me.chkVertLines.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkVertLines.Size = New System.Drawing.Size(233, 32)
        Me.chkVertLines.TabIndex = 14
        Me.chkVertLines.Text = " Verticle background guidelines"
        Me.chkVertLines.UseVisualStyleBackColor = False
        '
        'chkDrawOnLastCol
        '
        Me.chkDrawOnLastCol.BackColor = System.Drawing.SystemColors.Control
        Me.chkDrawOnLastCol.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDrawOnLastCol.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkDrawOnLastCol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDrawOnLastCol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDrawOnLastCol.Location = New System.Drawing.Point(527, 85)
        Me.chkDrawOnLastCol.Name = "chkDrawOnLastCol"
        Me.chkDrawOnLastCol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDrawOnLastCol.Size = New System.Drawing.Size(244, 30)
        Me.chkDrawOnLastCol.TabIndex = 64
        Me.chkDrawOnLastCol.Text = "Superimpose on previous column"
        Me.chkDrawOnLastCol.UseVisualStyleBackColor = False
        '
        'fraMultData
        '
        Me.fraMultData.BackColor = System.Drawing.SystemColors.Control
        Me.fraMultData.Controls.Add(Me.optMultLogBy)
        Me.fraMultData.Controls.Add(Me.optMultCurveBy)
        Me.fraMultData.Controls.Add(Me.txtMaxHorizScale)
        Me.fraMultData.Controls.Add(Me.txtMultLogBy)
        Me.fraMultData.Controls.Add(Me.txtMultCurveBy)
        Me.fraMultData.Controls.Add(Me.lblHorScale)
        Me.fraMultData.Controls.Add(Me.txtScaleSize3)
        Me.fraMultData.Controls.Add(Me.txtScaleX3)
        Me.fraMultData.Controls.Add(Me.txtScaleNum3)
        Me.fraMultData.Controls.Add(Me.txtScaleSize2)
        Me.fraMultData.Controls.Add(Me.txtScaleX2)
        Me.fraMultData.Controls.Add(Me.txtScaleNum2)
        Me.fraMultData.Controls.Add(Me.txtScaleSize1)
        Me.fraMultData.Controls.Add(Me.txtScaleX1)
        Me.fraMultData.Controls.Add(Me.txtScaleNum1)
        Me.fraMultData.Controls.Add(Me.Label14)
        Me.fraMultData.Controls.Add(Me.Label15)
        Me.fraMultData.Controls.Add(Me.Label16)
        Me.fraMultData.Controls.Add(Me.chkAutoMaxScale)
        Me.fraMultData.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fraMultData.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMultData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraMultData.Location = New System.Drawing.Point(451, 170)
        Me.fraMultData.Name = "fraMultData"
        Me.fraMultData.Padding = New System.Windows.Forms.Padding(0)
        Me.fraMultData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraMultData.Size = New System.Drawing.Size(290, 280)
        Me.fraMultData.TabIndex = 65
        Me.fraMultData.TabStop = False
        Me.fraMultData.Text = "Horizontal Scale"
        '
        'optMultLogBy
        '
        Me.optMultLogBy.AutoSize = True
        Me.optMultLogBy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optMultLogBy.Location = New System.Drawing.Point(28, 127)
        Me.optMultLogBy.Name = "optMultLogBy"
        Me.optMultLogBy.Size = New System.Drawing.Size(135, 19)
        Me.optMultLogBy.TabIndex = 20
        Me.optMultLogBy.Text = "Multiply Log Value by:"
        Me.optMultLogBy.UseVisualStyleBackColor = True
        '
        'optMultCurveBy
        '
        Me.optMultCurveBy.AutoSize = True
        Me.optMultCurveBy.Checked = True
        Me.optMultCurveBy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optMultCurveBy.Location = New System.Drawing.Point(28, 99)
        Me.optMultCurveBy.Name = "optMultCurveBy"
        Me.optMultCurveBy.Size = New System.Drawing.Size(109, 19)
        Me.optMultCurveBy.TabIndex = 19
        Me.optMultCurveBy.TabStop = True
        Me.optMultCurveBy.Text = "Arithmetic Value"
        Me.optMultCurveBy.UseVisualStyleBackColor = True
        '
        'txtMaxHorizScale
        '
        Me.txtMaxHorizScale.AcceptsReturn = True
        Me.txtMaxHorizScale.BackColor = System.Drawing.SystemColors.Window
        Me.txtMaxHorizScale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMaxHorizScale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxHorizScale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMaxHorizScale.Location = New System.Drawing.Point(198, 30)
        Me.txtMaxHorizScale.MaxLength = 0
        Me.txtMaxHorizScale.Name = "txtMaxHorizScale"
        Me.txtMaxHorizScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMaxHorizScale.Size = New System.Drawing.Size(80, 21)
        Me.txtMaxHorizScale.TabIndex = 0
        '
        'txtMultLogBy
        '
        Me.txtMultLogBy.AcceptsReturn = True
        Me.txtMultLogBy.BackColor = System.Drawing.SystemColors.Window
        Me.txtMultLogBy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMultLogBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultLogBy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMultLogBy.Location = New System.Drawing.Point(195, 125)
        Me.txtMultLogBy.MaxLength = 0
        Me.txtMultLogBy.Name = "txtMultLogBy"
        Me.txtMultLogBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMultLogBy.Size = New System.Drawing.Size(80, 21)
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
        Me.txtMultCurveBy.Location = New System.Drawing.Point(195, 95)
        Me.txtMultCurveBy.MaxLength = 0
        Me.txtMultCurveBy.Name = "txtMultCurveBy"
        Me.txtMultCurveBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMultCurveBy.Size = New System.Drawing.Size(80, 21)
        Me.txtMultCurveBy.TabIndex = 2
        Me.txtMultCurveBy.Text = "1"
        Me.txtMultCurveBy.Visible = False
        '
        'lblHorScale
        '
        Me.lblHorScale.BackColor = System.Drawing.SystemColors.Control
        Me.lblHorScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHorScale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblHorScale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHorScale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHorScale.Location = New System.Drawing.Point(33, 30)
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
        Me.txtScaleSize3.Location = New System.Drawing.Point(178, 240)
        Me.txtScaleSize3.MaxLength = 0
        Me.txtScaleSize3.Name = "txtScaleSize3"
        Me.txtScaleSize3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleSize3.Size = New System.Drawing.Size(55, 21)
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
        Me.txtScaleX3.Location = New System.Drawing.Point(28, 240)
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
        Me.txtScaleNum3.Location = New System.Drawing.Point(103, 240)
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
        Me.txtScaleSize2.Location = New System.Drawing.Point(178, 210)
        Me.txtScaleSize2.MaxLength = 0
        Me.txtScaleSize2.Name = "txtScaleSize2"
        Me.txtScaleSize2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleSize2.Size = New System.Drawing.Size(55, 21)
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
        Me.txtScaleX2.Location = New System.Drawing.Point(28, 210)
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
        Me.txtScaleNum2.Location = New System.Drawing.Point(103, 210)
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
        Me.txtScaleSize1.Location = New System.Drawing.Point(178, 180)
        Me.txtScaleSize1.MaxLength = 0
        Me.txtScaleSize1.Name = "txtScaleSize1"
        Me.txtScaleSize1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleSize1.Size = New System.Drawing.Size(55, 21)
        Me.txtScaleSize1.TabIndex = 12
        Me.txtScaleSize1.Text = ".02"
        '
        'txtScaleX1
        '
        Me.txtScaleX1.AcceptsReturn = True
        Me.txtScaleX1.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleX1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleX1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleX1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleX1.Location = New System.Drawing.Point(28, 180)
        Me.txtScaleX1.MaxLength = 0
        Me.txtScaleX1.Name = "txtScaleX1"
        Me.txtScaleX1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleX1.Size = New System.Drawing.Size(50, 21)
        Me.txtScaleX1.TabIndex = 13
        Me.txtScaleX1.Text = "0"
        '
        'txtScaleNum1
        '
        Me.txtScaleNum1.AcceptsReturn = True
        Me.txtScaleNum1.BackColor = System.Drawing.SystemColors.Window
        Me.txtScaleNum1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScaleNum1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScaleNum1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScaleNum1.Location = New System.Drawing.Point(103, 180)
        Me.txtScaleNum1.MaxLength = 0
        Me.txtScaleNum1.Name = "txtScaleNum1"
        Me.txtScaleNum1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScaleNum1.Size = New System.Drawing.Size(50, 21)
        Me.txtScaleNum1.TabIndex = 14
        Me.txtScaleNum1.Text = "0"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(28, 162)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(74, 20)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "X-postion"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(108, 162)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(40, 20)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Label"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(175, 162)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(71, 20)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Font Size"
        '
        'chkAutoMaxScale
        '
        Me.chkAutoMaxScale.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoMaxScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAutoMaxScale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoMaxScale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoMaxScale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoMaxScale.Location = New System.Drawing.Point(68, 50)
        Me.chkAutoMaxScale.Name = "chkAutoMaxScale"
        Me.chkAutoMaxScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAutoMaxScale.Size = New System.Drawing.Size(125, 28)
        Me.chkAutoMaxScale.TabIndex = 18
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
        Me.cmdDrawCurveNow.Location = New System.Drawing.Point(875, 18)
        Me.cmdDrawCurveNow.Name = "cmdDrawCurveNow"
        Me.cmdDrawCurveNow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDrawCurveNow.Size = New System.Drawing.Size(111, 24)
        Me.cmdDrawCurveNow.TabIndex = 66
        Me.cmdDrawCurveNow.Text = "Draw Curve Now"
        Me.cmdDrawCurveNow.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(793, 661)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(160, 32)
        Me.cmdOK.TabIndex = 67
        Me.cmdOK.Text = "Apply && Close"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'chkExportDataFile
        '
        Me.chkExportDataFile.BackColor = System.Drawing.SystemColors.Control
        Me.chkExportDataFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExportDataFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkExportDataFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExportDataFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExportDataFile.Location = New System.Drawing.Point(527, 111)
        Me.chkExportDataFile.Name = "chkExportDataFile"
        Me.chkExportDataFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExportDataFile.Size = New System.Drawing.Size(190, 25)
        Me.chkExportDataFile.TabIndex = 69
        Me.chkExportDataFile.Text = "Export data to LAS file"
        Me.chkExportDataFile.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.optAllNums)
        Me.Frame1.Controls.Add(Me.optSpilloverNums)
        Me.Frame1.Controls.Add(Me.optNoNums)
        Me.Frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(451, 472)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(290, 140)
        Me.Frame1.TabIndex = 70
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Plot Numeric Values"
        '
        'optAllNums
        '
        Me.optAllNums.AutoSize = True
        Me.optAllNums.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optAllNums.Location = New System.Drawing.Point(18, 98)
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
        Me.optSpilloverNums.Location = New System.Drawing.Point(18, 67)
        Me.optSpilloverNums.Name = "optSpilloverNums"
        Me.optSpilloverNums.Size = New System.Drawing.Size(130, 19)
        Me.optSpilloverNums.TabIndex = 4
        Me.optSpilloverNums.Text = "Spillover values only"
        Me.optSpilloverNums.UseVisualStyleBackColor = True
        '
        'optNoNums
        '
        Me.optNoNums.AutoSize = True
        Me.optNoNums.Checked = True
        Me.optNoNums.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optNoNums.Location = New System.Drawing.Point(18, 36)
        Me.optNoNums.Name = "optNoNums"
        Me.optNoNums.Size = New System.Drawing.Size(156, 19)
        Me.optNoNums.TabIndex = 3
        Me.optNoNums.TabStop = True
        Me.optNoNums.Text = "No Numeric values plotted"
        Me.optNoNums.UseVisualStyleBackColor = True
        '
        'chkRotateHeader
        '
        Me.chkRotateHeader.BackColor = System.Drawing.SystemColors.Control
        Me.chkRotateHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRotateHeader.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRotateHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRotateHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRotateHeader.Location = New System.Drawing.Point(527, 134)
        Me.chkRotateHeader.Name = "chkRotateHeader"
        Me.chkRotateHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRotateHeader.Size = New System.Drawing.Size(187, 30)
        Me.chkRotateHeader.TabIndex = 71
        Me.chkRotateHeader.Text = "Rotate Header"
        Me.chkRotateHeader.UseVisualStyleBackColor = False
        '
        'txtHeaderFontSize
        '
        Me.txtHeaderFontSize.AcceptsReturn = True
        Me.txtHeaderFontSize.BackColor = System.Drawing.SystemColors.Window
        Me.txtHeaderFontSize.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHeaderFontSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeaderFontSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHeaderFontSize.Location = New System.Drawing.Point(931, 48)
        Me.txtHeaderFontSize.MaxLength = 0
        Me.txtHeaderFontSize.Name = "txtHeaderFontSize"
        Me.txtHeaderFontSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHeaderFontSize.Size = New System.Drawing.Size(55, 21)
        Me.txtHeaderFontSize.TabIndex = 72
        Me.txtHeaderFontSize.Text = ".1"
        Me.txtHeaderFontSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(802, 51)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(128, 20)
        Me.Label22.TabIndex = 73
        Me.Label22.Text = "Header Font Size:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fraPDIcurves
        '
        Me.fraPDIcurves.BackColor = System.Drawing.SystemColors.Control
        Me.fraPDIcurves.Controls.Add(Me.optPELBENEX_Shelf)
        Me.fraPDIcurves.Controls.Add(Me.optPELBENEX_MidLowBath)
        Me.fraPDIcurves.Controls.Add(Me.optPELBENEX_TotBenth)
        Me.fraPDIcurves.Controls.Add(Me.optPELBENEX_TotPlank)
        Me.fraPDIcurves.Controls.Add(Me.optPELBENEX_NewTops)
        Me.fraPDIcurves.Controls.Add(Me.optPELBENEX_RewK)
        Me.fraPDIcurves.Controls.Add(Me.optPELBENEX_SimpDiversity)
        Me.fraPDIcurves.Controls.Add(Me.optPELBENEX_TotAbund)
        Me.fraPDIcurves.Controls.Add(Me.CheckBox1)
        Me.fraPDIcurves.Controls.Add(Me.Label23)
        Me.fraPDIcurves.Controls.Add(Me.Label24)
        Me.fraPDIcurves.Controls.Add(Me.Label25)
        Me.fraPDIcurves.Controls.Add(Me.Label26)
        Me.fraPDIcurves.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.fraPDIcurves.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraPDIcurves.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraPDIcurves.Location = New System.Drawing.Point(44, 92)
        Me.fraPDIcurves.Name = "fraPDIcurves"
        Me.fraPDIcurves.Padding = New System.Windows.Forms.Padding(0)
        Me.fraPDIcurves.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPDIcurves.Size = New System.Drawing.Size(321, 358)
        Me.fraPDIcurves.TabIndex = 74
        Me.fraPDIcurves.TabStop = False
        Me.fraPDIcurves.Text = "PELBENEX Custom Curves"
        '
        'optPELBENEX_Shelf
        '
        Me.optPELBENEX_Shelf.AutoSize = True
        Me.optPELBENEX_Shelf.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optPELBENEX_Shelf.Location = New System.Drawing.Point(25, 268)
        Me.optPELBENEX_Shelf.Name = "optPELBENEX_Shelf"
        Me.optPELBENEX_Shelf.Size = New System.Drawing.Size(108, 19)
        Me.optPELBENEX_Shelf.TabIndex = 21
        Me.optPELBENEX_Shelf.TabStop = True
        Me.optPELBENEX_Shelf.Text = "Shelf Restricted"
        Me.optPELBENEX_Shelf.UseVisualStyleBackColor = True
        '
        'optPELBENEX_MidLowBath
        '
        Me.optPELBENEX_MidLowBath.AutoSize = True
        Me.optPELBENEX_MidLowBath.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optPELBENEX_MidLowBath.Location = New System.Drawing.Point(25, 234)
        Me.optPELBENEX_MidLowBath.Name = "optPELBENEX_MidLowBath"
        Me.optPELBENEX_MidLowBath.Size = New System.Drawing.Size(122, 19)
        Me.optPELBENEX_MidLowBath.TabIndex = 20
        Me.optPELBENEX_MidLowBath.TabStop = True
        Me.optPELBENEX_MidLowBath.Text = "Mid-Lower Bathyal"
        Me.optPELBENEX_MidLowBath.UseVisualStyleBackColor = True
        '
        'optPELBENEX_TotBenth
        '
        Me.optPELBENEX_TotBenth.AutoSize = True
        Me.optPELBENEX_TotBenth.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optPELBENEX_TotBenth.Location = New System.Drawing.Point(25, 200)
        Me.optPELBENEX_TotBenth.Name = "optPELBENEX_TotBenth"
        Me.optPELBENEX_TotBenth.Size = New System.Drawing.Size(92, 19)
        Me.optPELBENEX_TotBenth.TabIndex = 19
        Me.optPELBENEX_TotBenth.TabStop = True
        Me.optPELBENEX_TotBenth.Text = "Total Benthic"
        Me.optPELBENEX_TotBenth.UseVisualStyleBackColor = True
        '
        'optPELBENEX_TotPlank
        '
        Me.optPELBENEX_TotPlank.AutoSize = True
        Me.optPELBENEX_TotPlank.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optPELBENEX_TotPlank.Location = New System.Drawing.Point(25, 166)
        Me.optPELBENEX_TotPlank.Name = "optPELBENEX_TotPlank"
        Me.optPELBENEX_TotPlank.Size = New System.Drawing.Size(92, 19)
        Me.optPELBENEX_TotPlank.TabIndex = 18
        Me.optPELBENEX_TotPlank.TabStop = True
        Me.optPELBENEX_TotPlank.Text = "Total Planktic"
        Me.optPELBENEX_TotPlank.UseVisualStyleBackColor = True
        '
        'optPELBENEX_NewTops
        '
        Me.optPELBENEX_NewTops.AutoSize = True
        Me.optPELBENEX_NewTops.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optPELBENEX_NewTops.Location = New System.Drawing.Point(25, 132)
        Me.optPELBENEX_NewTops.Name = "optPELBENEX_NewTops"
        Me.optPELBENEX_NewTops.Size = New System.Drawing.Size(80, 19)
        Me.optPELBENEX_NewTops.TabIndex = 17
        Me.optPELBENEX_NewTops.TabStop = True
        Me.optPELBENEX_NewTops.Text = "New Tops"
        Me.optPELBENEX_NewTops.UseVisualStyleBackColor = True
        '
        'optPELBENEX_RewK
        '
        Me.optPELBENEX_RewK.AutoSize = True
        Me.optPELBENEX_RewK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optPELBENEX_RewK.Location = New System.Drawing.Point(25, 98)
        Me.optPELBENEX_RewK.Name = "optPELBENEX_RewK"
        Me.optPELBENEX_RewK.Size = New System.Drawing.Size(140, 19)
        Me.optPELBENEX_RewK.TabIndex = 16
        Me.optPELBENEX_RewK.TabStop = True
        Me.optPELBENEX_RewK.Text = "Reworked Cretaceous"
        Me.optPELBENEX_RewK.UseVisualStyleBackColor = True
        '
        'optPELBENEX_SimpDiversity
        '
        Me.optPELBENEX_SimpDiversity.AutoSize = True
        Me.optPELBENEX_SimpDiversity.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optPELBENEX_SimpDiversity.Location = New System.Drawing.Point(25, 64)
        Me.optPELBENEX_SimpDiversity.Name = "optPELBENEX_SimpDiversity"
        Me.optPELBENEX_SimpDiversity.Size = New System.Drawing.Size(107, 19)
        Me.optPELBENEX_SimpDiversity.TabIndex = 15
        Me.optPELBENEX_SimpDiversity.TabStop = True
        Me.optPELBENEX_SimpDiversity.Text = "Simple Diversity"
        Me.optPELBENEX_SimpDiversity.UseVisualStyleBackColor = True
        '
        'optPELBENEX_TotAbund
        '
        Me.optPELBENEX_TotAbund.AutoSize = True
        Me.optPELBENEX_TotAbund.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optPELBENEX_TotAbund.Location = New System.Drawing.Point(25, 30)
        Me.optPELBENEX_TotAbund.Name = "optPELBENEX_TotAbund"
        Me.optPELBENEX_TotAbund.Size = New System.Drawing.Size(111, 19)
        Me.optPELBENEX_TotAbund.TabIndex = 13
        Me.optPELBENEX_TotAbund.TabStop = True
        Me.optPELBENEX_TotAbund.Text = "Total Abundance"
        Me.optPELBENEX_TotAbund.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox1.Location = New System.Drawing.Point(80, 299)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox1.Size = New System.Drawing.Size(180, 24)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "% to Total Abundance"
        Me.CheckBox1.UseVisualStyleBackColor = False
        Me.CheckBox1.Visible = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(204, 268)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(70, 25)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "(01+02)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(219, 167)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(45, 20)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "(PL)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(194, 234)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(90, 20)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "(05+06+07)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(194, 201)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(70, 20)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "(BN)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmStandardCurve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 718)
        Me.Controls.Add(Me.txtColumnWidth)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fraCannedNanno)
        Me.Controls.Add(Me.cmdShowPreview)
        Me.Controls.Add(Me.cmbViewData)
        Me.Controls.Add(Me.cmdViewDataFile)
        Me.Controls.Add(Me.txtHeader)
        Me.Controls.Add(Me.txtSourceFile)
        Me.Controls.Add(Me.txtXCoord)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmdLastX)
        Me.Controls.Add(Me.cmdCaptureData)
        Me.Controls.Add(Me.fraCurveStyle)
        Me.Controls.Add(Me.chkDrawOnLastCol)
        Me.Controls.Add(Me.fraMultData)
        Me.Controls.Add(Me.cmdDrawCurveNow)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.chkExportDataFile)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.chkRotateHeader)
        Me.Controls.Add(Me.txtHeaderFontSize)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.fraPDIcurves)
        Me.Name = "frmStandardCurve"
        Me.Text = "Standard Curve"
        Me.fraCannedNanno.ResumeLayout(False)
        Me.fraCannedNanno.PerformLayout()
        Me.fraCurveStyle.ResumeLayout(False)
        Me.fraCurveStyle.PerformLayout()
        Me.fraMultData.ResumeLayout(False)
        Me.fraMultData.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.fraPDIcurves.ResumeLayout(False)
        Me.fraPDIcurves.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
