<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmElogs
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
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents cmdPickLineColor As System.Windows.Forms.Button
'NOTE: The following procedure is required by the Windows Form Designer
'It can be modified using the Windows Form Designer.
'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmElogs))
		Me.cmdPickLineColor = New System.Windows.Forms.Button()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.cmbSymbols = New System.Windows.Forms.ComboBox()
		Me.txtSymbolSize = New System.Windows.Forms.TextBox()
		Me.radSymbols = New System.Windows.Forms.RadioButton()
		Me.optDipMeter = New System.Windows.Forms.RadioButton()
		Me.optCaliper = New System.Windows.Forms.RadioButton()
		Me.optSP = New System.Windows.Forms.RadioButton()
		Me.optRes = New System.Windows.Forms.RadioButton()
		Me.optGamma = New System.Windows.Forms.RadioButton()
		Me.cmdViewDataFile = New System.Windows.Forms.Button()
		Me.txtSourceFile = New System.Windows.Forms.TextBox()
		Me.cmdBrowse = New System.Windows.Forms.Button()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.cmdLastX = New System.Windows.Forms.Button()
		Me.txtXCoord = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.txtSkipDataPoint = New System.Windows.Forms.TextBox()
		Me.txtNullVal = New System.Windows.Forms.TextBox()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.optMult_Value_by = New System.Windows.Forms.CheckBox()
		Me.optMult_Log_by = New System.Windows.Forms.CheckBox()
		Me.txtMultHoriz = New System.Windows.Forms.TextBox()
		Me.txtMultLog = New System.Windows.Forms.TextBox()
		Me.cmbViewData = New System.Windows.Forms.ComboBox()
		Me.cmdCaptureData = New System.Windows.Forms.Button()
		Me.cmdDrawElogNow = New System.Windows.Forms.Button()
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.lstElogHeaders = New System.Windows.Forms.ListBox()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.txtRawFileHeader = New System.Windows.Forms.TextBox()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.cmbElogChartHeader = New System.Windows.Forms.ComboBox()
		Me.txtElogColumnWidth = New System.Windows.Forms.TextBox()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.txtElogLineThkness = New System.Windows.Forms.TextBox()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.txtElogLineColor = New System.Windows.Forms.TextBox()
		Me.txtMaxScaleValue = New System.Windows.Forms.TextBox()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.chkDrawOnLastCol = New System.Windows.Forms.CheckBox()
		Me.txtHeaderFontSize = New System.Windows.Forms.TextBox()
		Me.Label22 = New System.Windows.Forms.Label()
		Me.txtMinScaleValue = New System.Windows.Forms.TextBox()
		Me.Label23 = New System.Windows.Forms.Label()
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.lblNumberLinesDataLoaded = New System.Windows.Forms.Label()
		Me.chkLogarithmic = New System.Windows.Forms.CheckBox()
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdPickLineColor
		'
		Me.cmdPickLineColor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.cmdPickLineColor.BackColor = System.Drawing.Color.Transparent
		Me.cmdPickLineColor.BackgroundImage = CType(resources.GetObject("cmdPickLineColor.BackgroundImage"), System.Drawing.Image)
		Me.cmdPickLineColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cmdPickLineColor.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPickLineColor.Location = New System.Drawing.Point(1263, 618)
		Me.cmdPickLineColor.Margin = New System.Windows.Forms.Padding(0, 0, 0, 9)
		Me.cmdPickLineColor.Name = "cmdPickLineColor"
		Me.cmdPickLineColor.Size = New System.Drawing.Size(33, 15)
		Me.cmdPickLineColor.TabIndex = 108
		Me.cmdPickLineColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.cmdPickLineColor, "Click here for Color Chooser Palette")
		Me.cmdPickLineColor.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.cmbSymbols)
		Me.Frame1.Controls.Add(Me.txtSymbolSize)
		Me.Frame1.Controls.Add(Me.radSymbols)
		Me.Frame1.Controls.Add(Me.optDipMeter)
		Me.Frame1.Controls.Add(Me.optCaliper)
		Me.Frame1.Controls.Add(Me.optSP)
		Me.Frame1.Controls.Add(Me.optRes)
		Me.Frame1.Controls.Add(Me.optGamma)
		Me.Frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(60, 246)
		Me.Frame1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(348, 375)
		Me.Frame1.TabIndex = 73
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Elog Type"
		'
		'cmbSymbols
		'
		Me.cmbSymbols.Enabled = False
		Me.cmbSymbols.FormattingEnabled = True
		Me.cmbSymbols.Items.AddRange(New Object() {"Solid Dot", "Solid Triangle", "Solid Square", "Open Dot", "Open Triangle", "Open Square"})
		Me.cmbSymbols.Location = New System.Drawing.Point(142, 266)
		Me.cmbSymbols.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmbSymbols.Name = "cmbSymbols"
		Me.cmbSymbols.Size = New System.Drawing.Size(182, 26)
		Me.cmbSymbols.TabIndex = 11
		Me.cmbSymbols.Text = "Solid Dot"
		'
		'txtSymbolSize
		'
		Me.txtSymbolSize.Enabled = False
		Me.txtSymbolSize.Location = New System.Drawing.Point(72, 303)
		Me.txtSymbolSize.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtSymbolSize.Name = "txtSymbolSize"
		Me.txtSymbolSize.Size = New System.Drawing.Size(28, 26)
		Me.txtSymbolSize.TabIndex = 10
		Me.txtSymbolSize.Text = "1"
		'
		'radSymbols
		'
		Me.radSymbols.AutoSize = True
		Me.radSymbols.Enabled = False
		Me.radSymbols.Location = New System.Drawing.Point(38, 266)
		Me.radSymbols.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.radSymbols.Name = "radSymbols"
		Me.radSymbols.Size = New System.Drawing.Size(101, 22)
		Me.radSymbols.TabIndex = 9
		Me.radSymbols.TabStop = True
		Me.radSymbols.Text = "Symbols  "
		Me.radSymbols.UseVisualStyleBackColor = True
		'
		'optDipMeter
		'
		Me.optDipMeter.AutoSize = True
		Me.optDipMeter.Location = New System.Drawing.Point(38, 225)
		Me.optDipMeter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.optDipMeter.Name = "optDipMeter"
		Me.optDipMeter.Size = New System.Drawing.Size(102, 22)
		Me.optDipMeter.TabIndex = 8
		Me.optDipMeter.TabStop = True
		Me.optDipMeter.Text = "Dip Meter"
		Me.optDipMeter.UseVisualStyleBackColor = True
		'
		'optCaliper
		'
		Me.optCaliper.AutoSize = True
		Me.optCaliper.Location = New System.Drawing.Point(38, 185)
		Me.optCaliper.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.optCaliper.Name = "optCaliper"
		Me.optCaliper.Size = New System.Drawing.Size(84, 22)
		Me.optCaliper.TabIndex = 7
		Me.optCaliper.TabStop = True
		Me.optCaliper.Text = "Caliper"
		Me.optCaliper.UseVisualStyleBackColor = True
		'
		'optSP
		'
		Me.optSP.AutoSize = True
		Me.optSP.Location = New System.Drawing.Point(38, 145)
		Me.optSP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.optSP.Name = "optSP"
		Me.optSP.Size = New System.Drawing.Size(61, 22)
		Me.optSP.TabIndex = 6
		Me.optSP.TabStop = True
		Me.optSP.Text = "S.P."
		Me.optSP.UseVisualStyleBackColor = True
		'
		'optRes
		'
		Me.optRes.AutoSize = True
		Me.optRes.Location = New System.Drawing.Point(38, 98)
		Me.optRes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.optRes.Name = "optRes"
		Me.optRes.Size = New System.Drawing.Size(103, 22)
		Me.optRes.TabIndex = 5
		Me.optRes.TabStop = True
		Me.optRes.Text = "Resistivity"
		Me.optRes.UseVisualStyleBackColor = True
		'
		'optGamma
		'
		Me.optGamma.AutoSize = True
		Me.optGamma.Location = New System.Drawing.Point(38, 52)
		Me.optGamma.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.optGamma.Name = "optGamma"
		Me.optGamma.Size = New System.Drawing.Size(120, 22)
		Me.optGamma.TabIndex = 4
		Me.optGamma.TabStop = True
		Me.optGamma.Text = "Gamma Ray"
		Me.optGamma.UseVisualStyleBackColor = True
		'
		'cmdViewDataFile
		'
		Me.cmdViewDataFile.BackColor = System.Drawing.SystemColors.Control
		Me.cmdViewDataFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdViewDataFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdViewDataFile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdViewDataFile.Image = CType(resources.GetObject("cmdViewDataFile.Image"), System.Drawing.Image)
		Me.cmdViewDataFile.Location = New System.Drawing.Point(1110, 40)
		Me.cmdViewDataFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdViewDataFile.Name = "cmdViewDataFile"
		Me.cmdViewDataFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdViewDataFile.Size = New System.Drawing.Size(75, 62)
		Me.cmdViewDataFile.TabIndex = 74
		Me.cmdViewDataFile.UseVisualStyleBackColor = False
		'
		'txtSourceFile
		'
		Me.txtSourceFile.AcceptsReturn = True
		Me.txtSourceFile.BackColor = System.Drawing.SystemColors.Window
		Me.txtSourceFile.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSourceFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSourceFile.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSourceFile.Location = New System.Drawing.Point(165, 48)
		Me.txtSourceFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtSourceFile.MaxLength = 0
		Me.txtSourceFile.Name = "txtSourceFile"
		Me.txtSourceFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSourceFile.Size = New System.Drawing.Size(823, 27)
		Me.txtSourceFile.TabIndex = 75
		'
		'cmdBrowse
		'
		Me.cmdBrowse.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBrowse.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdBrowse.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBrowse.Image = CType(resources.GetObject("cmdBrowse.Image"), System.Drawing.Image)
		Me.cmdBrowse.Location = New System.Drawing.Point(1020, 40)
		Me.cmdBrowse.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdBrowse.Name = "cmdBrowse"
		Me.cmdBrowse.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdBrowse.Size = New System.Drawing.Size(75, 62)
		Me.cmdBrowse.TabIndex = 76
		Me.cmdBrowse.UseVisualStyleBackColor = False
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(30, 48)
		Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(120, 46)
		Me.Label6.TabIndex = 77
		Me.Label6.Text = "Source File:"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'cmdLastX
		'
		Me.cmdLastX.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLastX.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdLastX.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdLastX.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLastX.Location = New System.Drawing.Point(588, 109)
		Me.cmdLastX.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdLastX.Name = "cmdLastX"
		Me.cmdLastX.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdLastX.Size = New System.Drawing.Size(87, 37)
		Me.cmdLastX.TabIndex = 78
		Me.cmdLastX.Text = "Last X"
		Me.cmdLastX.UseVisualStyleBackColor = False
		'
		'txtXCoord
		'
		Me.txtXCoord.AcceptsReturn = True
		Me.txtXCoord.BackColor = System.Drawing.SystemColors.Window
		Me.txtXCoord.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtXCoord.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtXCoord.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtXCoord.Location = New System.Drawing.Point(504, 109)
		Me.txtXCoord.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtXCoord.MaxLength = 0
		Me.txtXCoord.Name = "txtXCoord"
		Me.txtXCoord.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtXCoord.Size = New System.Drawing.Size(73, 27)
		Me.txtXCoord.TabIndex = 79
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(369, 109)
		Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(135, 31)
		Me.Label1.TabIndex = 80
		Me.Label1.Text = "X Coord:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtSkipDataPoint
		'
		Me.txtSkipDataPoint.AcceptsReturn = True
		Me.txtSkipDataPoint.BackColor = System.Drawing.SystemColors.Window
		Me.txtSkipDataPoint.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSkipDataPoint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSkipDataPoint.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSkipDataPoint.Location = New System.Drawing.Point(1118, 462)
		Me.txtSkipDataPoint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtSkipDataPoint.MaxLength = 0
		Me.txtSkipDataPoint.Name = "txtSkipDataPoint"
		Me.txtSkipDataPoint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSkipDataPoint.Size = New System.Drawing.Size(126, 27)
		Me.txtSkipDataPoint.TabIndex = 92
		Me.txtSkipDataPoint.Text = "0"
		'
		'txtNullVal
		'
		Me.txtNullVal.AcceptsReturn = True
		Me.txtNullVal.BackColor = System.Drawing.SystemColors.Window
		Me.txtNullVal.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNullVal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNullVal.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNullVal.Location = New System.Drawing.Point(1118, 409)
		Me.txtNullVal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtNullVal.MaxLength = 0
		Me.txtNullVal.Name = "txtNullVal"
		Me.txtNullVal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtNullVal.Size = New System.Drawing.Size(126, 27)
		Me.txtNullVal.TabIndex = 90
		Me.txtNullVal.Text = "-999."
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(915, 471)
		Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(189, 31)
		Me.Label12.TabIndex = 93
		Me.Label12.Text = "Skip data points:"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.optMult_Value_by)
		Me.Frame2.Controls.Add(Me.optMult_Log_by)
		Me.Frame2.Controls.Add(Me.txtMultHoriz)
		Me.Frame2.Controls.Add(Me.txtMultLog)
		Me.Frame2.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(82, 655)
		Me.Frame2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(465, 154)
		Me.Frame2.TabIndex = 87
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Data Exaggeration"
		'
		'optMult_Value_by
		'
		Me.optMult_Value_by.BackColor = System.Drawing.SystemColors.Control
		Me.optMult_Value_by.Checked = True
		Me.optMult_Value_by.CheckState = System.Windows.Forms.CheckState.Checked
		Me.optMult_Value_by.Cursor = System.Windows.Forms.Cursors.Default
		Me.optMult_Value_by.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.optMult_Value_by.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optMult_Value_by.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optMult_Value_by.Location = New System.Drawing.Point(50, 31)
		Me.optMult_Value_by.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.optMult_Value_by.Name = "optMult_Value_by"
		Me.optMult_Value_by.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optMult_Value_by.Size = New System.Drawing.Size(276, 38)
		Me.optMult_Value_by.TabIndex = 0
		Me.optMult_Value_by.Text = "Multiply Value by:"
		Me.optMult_Value_by.UseVisualStyleBackColor = False
		'
		'optMult_Log_by
		'
		Me.optMult_Log_by.BackColor = System.Drawing.SystemColors.Control
		Me.optMult_Log_by.Cursor = System.Windows.Forms.Cursors.Default
		Me.optMult_Log_by.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.optMult_Log_by.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optMult_Log_by.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optMult_Log_by.Location = New System.Drawing.Point(50, 92)
		Me.optMult_Log_by.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.optMult_Log_by.Name = "optMult_Log_by"
		Me.optMult_Log_by.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optMult_Log_by.Size = New System.Drawing.Size(276, 38)
		Me.optMult_Log_by.TabIndex = 1
		Me.optMult_Log_by.Text = "Multiply Log of Value by:"
		Me.optMult_Log_by.UseVisualStyleBackColor = False
		'
		'txtMultHoriz
		'
		Me.txtMultHoriz.AcceptsReturn = True
		Me.txtMultHoriz.BackColor = System.Drawing.SystemColors.Window
		Me.txtMultHoriz.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMultHoriz.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMultHoriz.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMultHoriz.Location = New System.Drawing.Point(350, 31)
		Me.txtMultHoriz.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtMultHoriz.MaxLength = 0
		Me.txtMultHoriz.Name = "txtMultHoriz"
		Me.txtMultHoriz.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMultHoriz.Size = New System.Drawing.Size(73, 27)
		Me.txtMultHoriz.TabIndex = 2
		Me.txtMultHoriz.Text = "1"
		'
		'txtMultLog
		'
		Me.txtMultLog.AcceptsReturn = True
		Me.txtMultLog.BackColor = System.Drawing.SystemColors.Window
		Me.txtMultLog.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMultLog.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMultLog.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMultLog.Location = New System.Drawing.Point(350, 92)
		Me.txtMultLog.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtMultLog.MaxLength = 0
		Me.txtMultLog.Name = "txtMultLog"
		Me.txtMultLog.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMultLog.Size = New System.Drawing.Size(73, 27)
		Me.txtMultLog.TabIndex = 3
		Me.txtMultLog.Text = "1"
		'
		'cmbViewData
		'
		Me.cmbViewData.BackColor = System.Drawing.SystemColors.Window
		Me.cmbViewData.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbViewData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbViewData.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbViewData.Location = New System.Drawing.Point(915, 217)
		Me.cmbViewData.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmbViewData.Name = "cmbViewData"
		Me.cmbViewData.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbViewData.Size = New System.Drawing.Size(328, 29)
		Me.cmbViewData.TabIndex = 88
		'
		'cmdCaptureData
		'
		Me.cmdCaptureData.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCaptureData.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCaptureData.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdCaptureData.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCaptureData.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCaptureData.Location = New System.Drawing.Point(975, 155)
		Me.cmdCaptureData.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdCaptureData.Name = "cmdCaptureData"
		Me.cmdCaptureData.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCaptureData.Size = New System.Drawing.Size(180, 46)
		Me.cmdCaptureData.TabIndex = 89
		Me.cmdCaptureData.Text = "Capture Data"
		Me.cmdCaptureData.UseVisualStyleBackColor = False
		'
		'cmdDrawElogNow
		'
		Me.cmdDrawElogNow.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDrawElogNow.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDrawElogNow.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdDrawElogNow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDrawElogNow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDrawElogNow.Location = New System.Drawing.Point(690, 109)
		Me.cmdDrawElogNow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdDrawElogNow.Name = "cmdDrawElogNow"
		Me.cmdDrawElogNow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDrawElogNow.Size = New System.Drawing.Size(166, 37)
		Me.cmdDrawElogNow.TabIndex = 81
		Me.cmdDrawElogNow.Text = "Draw Elog Now"
		Me.cmdDrawElogNow.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(1005, 802)
		Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(240, 62)
		Me.cmdOK.TabIndex = 82
		Me.cmdOK.Text = "Apply && Close"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(60, 140)
		Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(150, 31)
		Me.Label7.TabIndex = 83
		Me.Label7.Text = "Chart Header:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lstElogHeaders
		'
		Me.lstElogHeaders.BackColor = System.Drawing.SystemColors.Window
		Me.lstElogHeaders.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstElogHeaders.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstElogHeaders.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstElogHeaders.ItemHeight = 21
		Me.lstElogHeaders.Location = New System.Drawing.Point(450, 294)
		Me.lstElogHeaders.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.lstElogHeaders.Name = "lstElogHeaders"
		Me.lstElogHeaders.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lstElogHeaders.Size = New System.Drawing.Size(355, 235)
		Me.lstElogHeaders.TabIndex = 84
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(450, 186)
		Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(225, 31)
		Me.Label15.TabIndex = 85
		Me.Label15.Text = "Raw Data File Header:"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtRawFileHeader
		'
		Me.txtRawFileHeader.AcceptsReturn = True
		Me.txtRawFileHeader.BackColor = System.Drawing.SystemColors.Window
		Me.txtRawFileHeader.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRawFileHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRawFileHeader.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRawFileHeader.Location = New System.Drawing.Point(450, 232)
		Me.txtRawFileHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtRawFileHeader.MaxLength = 0
		Me.txtRawFileHeader.Name = "txtRawFileHeader"
		Me.txtRawFileHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRawFileHeader.Size = New System.Drawing.Size(358, 27)
		Me.txtRawFileHeader.TabIndex = 86
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(960, 417)
		Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(142, 31)
		Me.Label16.TabIndex = 91
		Me.Label16.Text = "Null Vaule:"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'cmbElogChartHeader
		'
		Me.cmbElogChartHeader.BackColor = System.Drawing.SystemColors.Window
		Me.cmbElogChartHeader.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbElogChartHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbElogChartHeader.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbElogChartHeader.Location = New System.Drawing.Point(60, 186)
		Me.cmbElogChartHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.cmbElogChartHeader.Name = "cmbElogChartHeader"
		Me.cmbElogChartHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbElogChartHeader.Size = New System.Drawing.Size(313, 29)
		Me.cmbElogChartHeader.TabIndex = 94
		'
		'txtElogColumnWidth
		'
		Me.txtElogColumnWidth.AcceptsReturn = True
		Me.txtElogColumnWidth.BackColor = System.Drawing.SystemColors.Window
		Me.txtElogColumnWidth.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtElogColumnWidth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtElogColumnWidth.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtElogColumnWidth.Location = New System.Drawing.Point(1118, 512)
		Me.txtElogColumnWidth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtElogColumnWidth.MaxLength = 0
		Me.txtElogColumnWidth.Name = "txtElogColumnWidth"
		Me.txtElogColumnWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtElogColumnWidth.Size = New System.Drawing.Size(126, 27)
		Me.txtElogColumnWidth.TabIndex = 95
		Me.txtElogColumnWidth.Text = "1.5"
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(909, 525)
		Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(195, 23)
		Me.Label17.TabIndex = 96
		Me.Label17.Text = "Column Width:"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(915, 571)
		Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(188, 23)
		Me.Label18.TabIndex = 97
		Me.Label18.Text = "Line thickness:"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtElogLineThkness
		'
		Me.txtElogLineThkness.AcceptsReturn = True
		Me.txtElogLineThkness.BackColor = System.Drawing.SystemColors.Window
		Me.txtElogLineThkness.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtElogLineThkness.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtElogLineThkness.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtElogLineThkness.Location = New System.Drawing.Point(1118, 563)
		Me.txtElogLineThkness.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtElogLineThkness.MaxLength = 0
		Me.txtElogLineThkness.Name = "txtElogLineThkness"
		Me.txtElogLineThkness.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtElogLineThkness.Size = New System.Drawing.Size(126, 27)
		Me.txtElogLineThkness.TabIndex = 98
		Me.txtElogLineThkness.Text = ".001"
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(922, 617)
		Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(180, 31)
		Me.Label19.TabIndex = 99
		Me.Label19.Text = "Line Color:"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtElogLineColor
		'
		Me.txtElogLineColor.AcceptsReturn = True
		Me.txtElogLineColor.BackColor = System.Drawing.SystemColors.Window
		Me.txtElogLineColor.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtElogLineColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtElogLineColor.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtElogLineColor.Location = New System.Drawing.Point(1118, 614)
		Me.txtElogLineColor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtElogLineColor.MaxLength = 0
		Me.txtElogLineColor.Name = "txtElogLineColor"
		Me.txtElogLineColor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtElogLineColor.Size = New System.Drawing.Size(126, 27)
		Me.txtElogLineColor.TabIndex = 100
		Me.txtElogLineColor.Text = "0"
		'
		'txtMaxScaleValue
		'
		Me.txtMaxScaleValue.AcceptsReturn = True
		Me.txtMaxScaleValue.BackColor = System.Drawing.SystemColors.Window
		Me.txtMaxScaleValue.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMaxScaleValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMaxScaleValue.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMaxScaleValue.Location = New System.Drawing.Point(1118, 302)
		Me.txtMaxScaleValue.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtMaxScaleValue.MaxLength = 0
		Me.txtMaxScaleValue.Name = "txtMaxScaleValue"
		Me.txtMaxScaleValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMaxScaleValue.Size = New System.Drawing.Size(126, 27)
		Me.txtMaxScaleValue.TabIndex = 101
		Me.txtMaxScaleValue.Text = "100"
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(870, 309)
		Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(68, 23)
		Me.Label21.TabIndex = 102
		Me.Label21.Text = "Scale:"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'chkDrawOnLastCol
		'
		Me.chkDrawOnLastCol.BackColor = System.Drawing.SystemColors.Control
		Me.chkDrawOnLastCol.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkDrawOnLastCol.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.chkDrawOnLastCol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDrawOnLastCol.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkDrawOnLastCol.Location = New System.Drawing.Point(908, 725)
		Me.chkDrawOnLastCol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.chkDrawOnLastCol.Name = "chkDrawOnLastCol"
		Me.chkDrawOnLastCol.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkDrawOnLastCol.Size = New System.Drawing.Size(372, 46)
		Me.chkDrawOnLastCol.TabIndex = 103
		Me.chkDrawOnLastCol.Text = "Superimpose on previous column"
		Me.chkDrawOnLastCol.UseVisualStyleBackColor = False
		'
		'txtHeaderFontSize
		'
		Me.txtHeaderFontSize.AcceptsReturn = True
		Me.txtHeaderFontSize.BackColor = System.Drawing.SystemColors.Window
		Me.txtHeaderFontSize.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHeaderFontSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtHeaderFontSize.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHeaderFontSize.Location = New System.Drawing.Point(1118, 663)
		Me.txtHeaderFontSize.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtHeaderFontSize.MaxLength = 0
		Me.txtHeaderFontSize.Name = "txtHeaderFontSize"
		Me.txtHeaderFontSize.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHeaderFontSize.Size = New System.Drawing.Size(126, 27)
		Me.txtHeaderFontSize.TabIndex = 104
		Me.txtHeaderFontSize.Text = ".1"
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(892, 671)
		Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(210, 38)
		Me.Label22.TabIndex = 105
		Me.Label22.Text = " Header Font Size:"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtMinScaleValue
		'
		Me.txtMinScaleValue.AcceptsReturn = True
		Me.txtMinScaleValue.BackColor = System.Drawing.SystemColors.Window
		Me.txtMinScaleValue.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMinScaleValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMinScaleValue.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMinScaleValue.Location = New System.Drawing.Point(975, 302)
		Me.txtMinScaleValue.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.txtMinScaleValue.MaxLength = 0
		Me.txtMinScaleValue.Name = "txtMinScaleValue"
		Me.txtMinScaleValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMinScaleValue.Size = New System.Drawing.Size(80, 27)
		Me.txtMinScaleValue.TabIndex = 106
		Me.txtMinScaleValue.Text = "0"
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.SystemColors.Control
		Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Location = New System.Drawing.Point(1059, 309)
		Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label23.Name = "Label23"
		Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label23.Size = New System.Drawing.Size(44, 31)
		Me.Label23.TabIndex = 107
		Me.Label23.Text = "to"
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'lblNumberLinesDataLoaded
		'
		Me.lblNumberLinesDataLoaded.AutoSize = True
		Me.lblNumberLinesDataLoaded.Location = New System.Drawing.Point(932, 254)
		Me.lblNumberLinesDataLoaded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblNumberLinesDataLoaded.Name = "lblNumberLinesDataLoaded"
		Me.lblNumberLinesDataLoaded.Size = New System.Drawing.Size(161, 20)
		Me.lblNumberLinesDataLoaded.TabIndex = 109
		Me.lblNumberLinesDataLoaded.Text = "# Lines Data Loaded:"
		'
		'chkLogarithmic
		'
		Me.chkLogarithmic.AutoSize = True
		Me.chkLogarithmic.Location = New System.Drawing.Point(908, 346)
		Me.chkLogarithmic.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.chkLogarithmic.Name = "chkLogarithmic"
		Me.chkLogarithmic.Size = New System.Drawing.Size(117, 24)
		Me.chkLogarithmic.TabIndex = 110
		Me.chkLogarithmic.Text = "Logarithmic"
		Me.chkLogarithmic.UseVisualStyleBackColor = True
		'
		'frmElogs
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1353, 925)
		Me.Controls.Add(Me.chkLogarithmic)
		Me.Controls.Add(Me.lblNumberLinesDataLoaded)
		Me.Controls.Add(Me.cmdPickLineColor)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdViewDataFile)
		Me.Controls.Add(Me.txtSourceFile)
		Me.Controls.Add(Me.cmdBrowse)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.cmdLastX)
		Me.Controls.Add(Me.txtXCoord)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.txtSkipDataPoint)
		Me.Controls.Add(Me.txtNullVal)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.cmbViewData)
		Me.Controls.Add(Me.cmdCaptureData)
		Me.Controls.Add(Me.cmdDrawElogNow)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.lstElogHeaders)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.txtRawFileHeader)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.cmbElogChartHeader)
		Me.Controls.Add(Me.txtElogColumnWidth)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me.txtElogLineThkness)
		Me.Controls.Add(Me.Label19)
		Me.Controls.Add(Me.txtElogLineColor)
		Me.Controls.Add(Me.txtMaxScaleValue)
		Me.Controls.Add(Me.Label21)
		Me.Controls.Add(Me.chkDrawOnLastCol)
		Me.Controls.Add(Me.txtHeaderFontSize)
		Me.Controls.Add(Me.Label22)
		Me.Controls.Add(Me.txtMinScaleValue)
		Me.Controls.Add(Me.Label23)
		Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
		Me.Name = "frmElogs"
		Me.Text = " E logs"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents cmbSymbols As System.Windows.Forms.ComboBox
	Friend WithEvents txtSymbolSize As System.Windows.Forms.TextBox
	Friend WithEvents radSymbols As System.Windows.Forms.RadioButton
	Friend WithEvents optDipMeter As System.Windows.Forms.RadioButton
	Friend WithEvents optCaliper As System.Windows.Forms.RadioButton
	Friend WithEvents optSP As System.Windows.Forms.RadioButton
	Friend WithEvents optRes As System.Windows.Forms.RadioButton
	Friend WithEvents optGamma As System.Windows.Forms.RadioButton
	Public WithEvents cmdViewDataFile As System.Windows.Forms.Button
	Public WithEvents txtSourceFile As System.Windows.Forms.TextBox
	Public WithEvents cmdBrowse As System.Windows.Forms.Button
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents cmdLastX As System.Windows.Forms.Button
	Public WithEvents txtXCoord As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents txtSkipDataPoint As System.Windows.Forms.TextBox
	Public WithEvents txtNullVal As System.Windows.Forms.TextBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents optMult_Value_by As System.Windows.Forms.CheckBox
	Public WithEvents optMult_Log_by As System.Windows.Forms.CheckBox
	Public WithEvents txtMultHoriz As System.Windows.Forms.TextBox
	Public WithEvents txtMultLog As System.Windows.Forms.TextBox
	Public WithEvents cmbViewData As System.Windows.Forms.ComboBox
	Public WithEvents cmdCaptureData As System.Windows.Forms.Button
	Public WithEvents cmdDrawElogNow As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents lstElogHeaders As System.Windows.Forms.ListBox
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents txtRawFileHeader As System.Windows.Forms.TextBox
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents cmbElogChartHeader As System.Windows.Forms.ComboBox
	Public WithEvents txtElogColumnWidth As System.Windows.Forms.TextBox
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents txtElogLineThkness As System.Windows.Forms.TextBox
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents txtElogLineColor As System.Windows.Forms.TextBox
	Public WithEvents txtMaxScaleValue As System.Windows.Forms.TextBox
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents chkDrawOnLastCol As System.Windows.Forms.CheckBox
	Public WithEvents txtHeaderFontSize As System.Windows.Forms.TextBox
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents txtMinScaleValue As System.Windows.Forms.TextBox
	Public WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents lblNumberLinesDataLoaded As Windows.Forms.Label
	Friend WithEvents chkLogarithmic As Windows.Forms.CheckBox
#End Region
End Class
