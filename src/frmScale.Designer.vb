<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScale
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScale))
        Me.chkSaveAsDefaultScale = New System.Windows.Forms.CheckBox()
        Me.lblDefinitionFile = New System.Windows.Forms.Label()
        Me.cmdViewDataFile = New System.Windows.Forms.Button()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSourceFile = New System.Windows.Forms.TextBox()
        Me.txtXCoord = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmdLastX = New System.Windows.Forms.Button()
        Me.cmdDrawScaleNow = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtShiftWellValue = New System.Windows.Forms.TextBox()
        Me.txtMultVert = New System.Windows.Forms.TextBox()
        Me.optScale500 = New System.Windows.Forms.RadioButton()
        Me.optSc300 = New System.Windows.Forms.RadioButton()
        Me.optSc100 = New System.Windows.Forms.RadioButton()
        Me.optSc50 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdViewTVDFile = New System.Windows.Forms.Button()
        Me.cmdBrowseDirSurveyFile = New System.Windows.Forms.Button()
        Me.txtTVDFile = New System.Windows.Forms.TextBox()
        Me.chkTDVwell = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtScaleColumnWidth = New System.Windows.Forms.TextBox()
        Me.txtScaleFontSize = New System.Windows.Forms.TextBox()
        Me.txtScaleIncrement = New System.Windows.Forms.TextBox()
        Me.txtMultSamp = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLastSample = New System.Windows.Forms.TextBox()
        Me.txtFirstSample = New System.Windows.Forms.TextBox()
        Me.txtLastOnScale = New System.Windows.Forms.TextBox()
        Me.txtFirstOnScale = New System.Windows.Forms.TextBox()
        Me.optManualScale = New System.Windows.Forms.RadioButton()
        Me.optAutoScale = New System.Windows.Forms.RadioButton()
        Me.lable1 = New System.Windows.Forms.Label()
        Me.txtHeader = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.radSourceIsFeet = New System.Windows.Forms.RadioButton()
        Me.radSourceIsMeters = New System.Windows.Forms.RadioButton()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkSaveAsDefaultScale
        '
        Me.chkSaveAsDefaultScale.AutoSize = True
        Me.chkSaveAsDefaultScale.Checked = True
        Me.chkSaveAsDefaultScale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveAsDefaultScale.Location = New System.Drawing.Point(281, 398)
        Me.chkSaveAsDefaultScale.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSaveAsDefaultScale.Name = "chkSaveAsDefaultScale"
        Me.chkSaveAsDefaultScale.Size = New System.Drawing.Size(132, 17)
        Me.chkSaveAsDefaultScale.TabIndex = 56
        Me.chkSaveAsDefaultScale.Text = "Save as Default Scale"
        Me.chkSaveAsDefaultScale.UseVisualStyleBackColor = True
        '
        'lblDefinitionFile
        '
        Me.lblDefinitionFile.AutoSize = True
        Me.lblDefinitionFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefinitionFile.Location = New System.Drawing.Point(106, 52)
        Me.lblDefinitionFile.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDefinitionFile.Name = "lblDefinitionFile"
        Me.lblDefinitionFile.Size = New System.Drawing.Size(56, 9)
        Me.lblDefinitionFile.TabIndex = 55
        Me.lblDefinitionFile.Text = "Definition File: "
        '
        'cmdViewDataFile
        '
        Me.cmdViewDataFile.Image = CType(resources.GetObject("cmdViewDataFile.Image"), System.Drawing.Image)
        Me.cmdViewDataFile.Location = New System.Drawing.Point(530, 23)
        Me.cmdViewDataFile.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdViewDataFile.Name = "cmdViewDataFile"
        Me.cmdViewDataFile.Size = New System.Drawing.Size(33, 26)
        Me.cmdViewDataFile.TabIndex = 54
        Me.cmdViewDataFile.UseVisualStyleBackColor = True
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Image = CType(resources.GetObject("cmdBrowse.Image"), System.Drawing.Image)
        Me.cmdBrowse.Location = New System.Drawing.Point(490, 23)
        Me.cmdBrowse.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(33, 26)
        Me.cmdBrowse.TabIndex = 53
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(37, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Source File:"
        '
        'txtSourceFile
        '
        Me.txtSourceFile.Location = New System.Drawing.Point(104, 27)
        Me.txtSourceFile.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSourceFile.Name = "txtSourceFile"
        Me.txtSourceFile.Size = New System.Drawing.Size(367, 20)
        Me.txtSourceFile.TabIndex = 51
        '
        'txtXCoord
        '
        Me.txtXCoord.Location = New System.Drawing.Point(603, 106)
        Me.txtXCoord.Margin = New System.Windows.Forms.Padding(2)
        Me.txtXCoord.Name = "txtXCoord"
        Me.txtXCoord.Size = New System.Drawing.Size(54, 20)
        Me.txtXCoord.TabIndex = 50
        Me.txtXCoord.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(554, 109)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "X Coord"
        Me.Label11.Visible = False
        '
        'cmdLastX
        '
        Me.cmdLastX.Location = New System.Drawing.Point(585, 23)
        Me.cmdLastX.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdLastX.Name = "cmdLastX"
        Me.cmdLastX.Size = New System.Drawing.Size(72, 38)
        Me.cmdLastX.TabIndex = 48
        Me.cmdLastX.Text = "Prev X coord"
        Me.cmdLastX.UseVisualStyleBackColor = True
        Me.cmdLastX.Visible = False
        '
        'cmdDrawScaleNow
        '
        Me.cmdDrawScaleNow.Location = New System.Drawing.Point(585, 68)
        Me.cmdDrawScaleNow.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdDrawScaleNow.Name = "cmdDrawScaleNow"
        Me.cmdDrawScaleNow.Size = New System.Drawing.Size(69, 23)
        Me.cmdDrawScaleNow.TabIndex = 47
        Me.cmdDrawScaleNow.Text = "Draw Now"
        Me.cmdDrawScaleNow.UseVisualStyleBackColor = True
        Me.cmdDrawScaleNow.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtShiftWellValue)
        Me.GroupBox3.Controls.Add(Me.txtMultVert)
        Me.GroupBox3.Controls.Add(Me.optScale500)
        Me.GroupBox3.Controls.Add(Me.optSc300)
        Me.GroupBox3.Controls.Add(Me.optSc100)
        Me.GroupBox3.Controls.Add(Me.optSc50)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(269, 253)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(293, 105)
        Me.GroupBox3.TabIndex = 46
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vertical Scale"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label10.Location = New System.Drawing.Point(136, 59)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Shift Well down:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label9.Location = New System.Drawing.Point(22, 59)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "1"" = "
        '
        'txtShiftWellValue
        '
        Me.txtShiftWellValue.Location = New System.Drawing.Point(221, 57)
        Me.txtShiftWellValue.Margin = New System.Windows.Forms.Padding(2)
        Me.txtShiftWellValue.Name = "txtShiftWellValue"
        Me.txtShiftWellValue.Size = New System.Drawing.Size(56, 20)
        Me.txtShiftWellValue.TabIndex = 5
        Me.txtShiftWellValue.Text = "0"
        '
        'txtMultVert
        '
        Me.txtMultVert.Location = New System.Drawing.Point(54, 59)
        Me.txtMultVert.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMultVert.Name = "txtMultVert"
        Me.txtMultVert.Size = New System.Drawing.Size(48, 20)
        Me.txtMultVert.TabIndex = 4
        '
        'optScale500
        '
        Me.optScale500.AutoSize = True
        Me.optScale500.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optScale500.Location = New System.Drawing.Point(225, 20)
        Me.optScale500.Margin = New System.Windows.Forms.Padding(2)
        Me.optScale500.Name = "optScale500"
        Me.optScale500.Size = New System.Drawing.Size(74, 18)
        Me.optScale500.TabIndex = 3
        Me.optScale500.TabStop = True
        Me.optScale500.Text = "1"" = 500'"
        Me.optScale500.UseVisualStyleBackColor = True
        '
        'optSc300
        '
        Me.optSc300.AutoSize = True
        Me.optSc300.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optSc300.Location = New System.Drawing.Point(147, 20)
        Me.optSc300.Margin = New System.Windows.Forms.Padding(2)
        Me.optSc300.Name = "optSc300"
        Me.optSc300.Size = New System.Drawing.Size(80, 18)
        Me.optSc300.TabIndex = 2
        Me.optSc300.TabStop = True
        Me.optSc300.Text = "1"" =  300' "
        Me.optSc300.UseVisualStyleBackColor = True
        '
        'optSc100
        '
        Me.optSc100.AutoSize = True
        Me.optSc100.Checked = True
        Me.optSc100.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optSc100.Location = New System.Drawing.Point(75, 20)
        Me.optSc100.Margin = New System.Windows.Forms.Padding(2)
        Me.optSc100.Name = "optSc100"
        Me.optSc100.Size = New System.Drawing.Size(74, 18)
        Me.optSc100.TabIndex = 1
        Me.optSc100.TabStop = True
        Me.optSc100.Text = "1"" = 100'"
        Me.optSc100.UseVisualStyleBackColor = True
        '
        'optSc50
        '
        Me.optSc50.AutoSize = True
        Me.optSc50.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optSc50.Location = New System.Drawing.Point(11, 20)
        Me.optSc50.Margin = New System.Windows.Forms.Padding(2)
        Me.optSc50.Name = "optSc50"
        Me.optSc50.Size = New System.Drawing.Size(65, 18)
        Me.optSc50.TabIndex = 0
        Me.optSc50.TabStop = True
        Me.optSc50.Text = "1"" - 50'"
        Me.optSc50.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox2.Controls.Add(Me.cmdViewTVDFile)
        Me.GroupBox2.Controls.Add(Me.cmdBrowseDirSurveyFile)
        Me.GroupBox2.Controls.Add(Me.txtTVDFile)
        Me.GroupBox2.Controls.Add(Me.chkTDVwell)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(281, 122)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(282, 110)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Directional Well"
        '
        'cmdViewTVDFile
        '
        Me.cmdViewTVDFile.Location = New System.Drawing.Point(173, 18)
        Me.cmdViewTVDFile.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdViewTVDFile.Name = "cmdViewTVDFile"
        Me.cmdViewTVDFile.Size = New System.Drawing.Size(24, 26)
        Me.cmdViewTVDFile.TabIndex = 3
        Me.cmdViewTVDFile.UseVisualStyleBackColor = True
        '
        'cmdBrowseDirSurveyFile
        '
        Me.cmdBrowseDirSurveyFile.Location = New System.Drawing.Point(136, 18)
        Me.cmdBrowseDirSurveyFile.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdBrowseDirSurveyFile.Name = "cmdBrowseDirSurveyFile"
        Me.cmdBrowseDirSurveyFile.Size = New System.Drawing.Size(24, 26)
        Me.cmdBrowseDirSurveyFile.TabIndex = 2
        Me.cmdBrowseDirSurveyFile.UseVisualStyleBackColor = True
        '
        'txtTVDFile
        '
        Me.txtTVDFile.Location = New System.Drawing.Point(15, 61)
        Me.txtTVDFile.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTVDFile.Name = "txtTVDFile"
        Me.txtTVDFile.Size = New System.Drawing.Size(264, 20)
        Me.txtTVDFile.TabIndex = 1
        '
        'chkTDVwell
        '
        Me.chkTDVwell.AutoSize = True
        Me.chkTDVwell.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTDVwell.Location = New System.Drawing.Point(15, 22)
        Me.chkTDVwell.Margin = New System.Windows.Forms.Padding(2)
        Me.chkTDVwell.Name = "chkTDVwell"
        Me.chkTDVwell.Size = New System.Drawing.Size(103, 18)
        Me.chkTDVwell.TabIndex = 0
        Me.chkTDVwell.Text = "Directional well"
        Me.chkTDVwell.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label8.Location = New System.Drawing.Point(83, 391)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 13)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Column Width:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Location = New System.Drawing.Point(105, 363)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Text Size:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Location = New System.Drawing.Point(72, 334)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Scale Increment:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label5.Location = New System.Drawing.Point(46, 306)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Multiply Sample Depth"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtScaleColumnWidth
        '
        Me.txtScaleColumnWidth.Location = New System.Drawing.Point(166, 387)
        Me.txtScaleColumnWidth.Margin = New System.Windows.Forms.Padding(2)
        Me.txtScaleColumnWidth.Name = "txtScaleColumnWidth"
        Me.txtScaleColumnWidth.Size = New System.Drawing.Size(42, 20)
        Me.txtScaleColumnWidth.TabIndex = 40
        Me.txtScaleColumnWidth.Text = ".8"
        '
        'txtScaleFontSize
        '
        Me.txtScaleFontSize.Location = New System.Drawing.Point(166, 359)
        Me.txtScaleFontSize.Margin = New System.Windows.Forms.Padding(2)
        Me.txtScaleFontSize.Name = "txtScaleFontSize"
        Me.txtScaleFontSize.Size = New System.Drawing.Size(42, 20)
        Me.txtScaleFontSize.TabIndex = 39
        Me.txtScaleFontSize.Text = ".12"
        '
        'txtScaleIncrement
        '
        Me.txtScaleIncrement.Location = New System.Drawing.Point(165, 330)
        Me.txtScaleIncrement.Margin = New System.Windows.Forms.Padding(2)
        Me.txtScaleIncrement.Name = "txtScaleIncrement"
        Me.txtScaleIncrement.Size = New System.Drawing.Size(42, 20)
        Me.txtScaleIncrement.TabIndex = 38
        Me.txtScaleIncrement.Text = "100"
        '
        'txtMultSamp
        '
        Me.txtMultSamp.Location = New System.Drawing.Point(165, 302)
        Me.txtMultSamp.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMultSamp.Name = "txtMultSamp"
        Me.txtMultSamp.Size = New System.Drawing.Size(42, 20)
        Me.txtMultSamp.TabIndex = 37
        Me.txtMultSamp.Text = "1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtLastSample)
        Me.GroupBox1.Controls.Add(Me.txtFirstSample)
        Me.GroupBox1.Controls.Add(Me.txtLastOnScale)
        Me.GroupBox1.Controls.Add(Me.txtFirstOnScale)
        Me.GroupBox1.Controls.Add(Me.optManualScale)
        Me.GroupBox1.Controls.Add(Me.optAutoScale)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(45, 122)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(201, 158)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Scale Range"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label4.Location = New System.Drawing.Point(121, 62)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Depths"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Location = New System.Drawing.Point(28, 62)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Scale"
        '
        'txtLastSample
        '
        Me.txtLastSample.Location = New System.Drawing.Point(122, 119)
        Me.txtLastSample.Margin = New System.Windows.Forms.Padding(2)
        Me.txtLastSample.Name = "txtLastSample"
        Me.txtLastSample.Size = New System.Drawing.Size(42, 20)
        Me.txtLastSample.TabIndex = 5
        '
        'txtFirstSample
        '
        Me.txtFirstSample.Location = New System.Drawing.Point(122, 84)
        Me.txtFirstSample.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFirstSample.Name = "txtFirstSample"
        Me.txtFirstSample.Size = New System.Drawing.Size(42, 20)
        Me.txtFirstSample.TabIndex = 4
        '
        'txtLastOnScale
        '
        Me.txtLastOnScale.Location = New System.Drawing.Point(30, 119)
        Me.txtLastOnScale.Margin = New System.Windows.Forms.Padding(2)
        Me.txtLastOnScale.Name = "txtLastOnScale"
        Me.txtLastOnScale.Size = New System.Drawing.Size(42, 20)
        Me.txtLastOnScale.TabIndex = 3
        '
        'txtFirstOnScale
        '
        Me.txtFirstOnScale.Location = New System.Drawing.Point(30, 84)
        Me.txtFirstOnScale.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFirstOnScale.Name = "txtFirstOnScale"
        Me.txtFirstOnScale.Size = New System.Drawing.Size(42, 20)
        Me.txtFirstOnScale.TabIndex = 2
        '
        'optManualScale
        '
        Me.optManualScale.AutoSize = True
        Me.optManualScale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optManualScale.Location = New System.Drawing.Point(106, 26)
        Me.optManualScale.Margin = New System.Windows.Forms.Padding(2)
        Me.optManualScale.Name = "optManualScale"
        Me.optManualScale.Size = New System.Drawing.Size(66, 18)
        Me.optManualScale.TabIndex = 1
        Me.optManualScale.Text = "Manual"
        Me.optManualScale.UseVisualStyleBackColor = True
        '
        'optAutoScale
        '
        Me.optAutoScale.AutoSize = True
        Me.optAutoScale.Checked = True
        Me.optAutoScale.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.optAutoScale.Location = New System.Drawing.Point(11, 26)
        Me.optAutoScale.Margin = New System.Windows.Forms.Padding(2)
        Me.optAutoScale.Name = "optAutoScale"
        Me.optAutoScale.Size = New System.Drawing.Size(78, 18)
        Me.optAutoScale.TabIndex = 0
        Me.optAutoScale.TabStop = True
        Me.optAutoScale.Text = "Automatic"
        Me.optAutoScale.UseVisualStyleBackColor = True
        '
        'lable1
        '
        Me.lable1.AutoSize = True
        Me.lable1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lable1.Location = New System.Drawing.Point(39, 74)
        Me.lable1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lable1.Name = "lable1"
        Me.lable1.Size = New System.Drawing.Size(42, 13)
        Me.lable1.TabIndex = 35
        Me.lable1.Text = "Header"
        '
        'txtHeader
        '
        Me.txtHeader.Location = New System.Drawing.Point(86, 71)
        Me.txtHeader.Margin = New System.Windows.Forms.Padding(2)
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.Size = New System.Drawing.Size(134, 20)
        Me.txtHeader.TabIndex = 34
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(469, 391)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(94, 28)
        Me.cmdOK.TabIndex = 33
        Me.cmdOK.Text = "Apply && Close"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'radSourceIsFeet
        '
        Me.radSourceIsFeet.AutoSize = True
        Me.radSourceIsFeet.Checked = True
        Me.radSourceIsFeet.Location = New System.Drawing.Point(273, 70)
        Me.radSourceIsFeet.Name = "radSourceIsFeet"
        Me.radSourceIsFeet.Size = New System.Drawing.Size(46, 17)
        Me.radSourceIsFeet.TabIndex = 57
        Me.radSourceIsFeet.TabStop = True
        Me.radSourceIsFeet.Text = "Feet"
        Me.radSourceIsFeet.UseVisualStyleBackColor = True
        '
        'radSourceIsMeters
        '
        Me.radSourceIsMeters.AutoSize = True
        Me.radSourceIsMeters.Location = New System.Drawing.Point(344, 71)
        Me.radSourceIsMeters.Name = "radSourceIsMeters"
        Me.radSourceIsMeters.Size = New System.Drawing.Size(57, 17)
        Me.radSourceIsMeters.TabIndex = 58
        Me.radSourceIsMeters.Text = "Meters"
        Me.radSourceIsMeters.UseVisualStyleBackColor = True
        '
        'frmScale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 482)
        Me.Controls.Add(Me.radSourceIsMeters)
        Me.Controls.Add(Me.radSourceIsFeet)
        Me.Controls.Add(Me.chkSaveAsDefaultScale)
        Me.Controls.Add(Me.lblDefinitionFile)
        Me.Controls.Add(Me.cmdViewDataFile)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSourceFile)
        Me.Controls.Add(Me.txtXCoord)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdLastX)
        Me.Controls.Add(Me.cmdDrawScaleNow)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtScaleColumnWidth)
        Me.Controls.Add(Me.txtScaleFontSize)
        Me.Controls.Add(Me.txtScaleIncrement)
        Me.Controls.Add(Me.txtMultSamp)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lable1)
        Me.Controls.Add(Me.txtHeader)
        Me.Controls.Add(Me.cmdOK)
        Me.Name = "frmScale"
        Me.Text = "Scale"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkSaveAsDefaultScale As CheckBox
    Friend WithEvents lblDefinitionFile As Label
    Friend WithEvents cmdViewDataFile As Button
    Friend WithEvents cmdBrowse As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txtSourceFile As TextBox
    Friend WithEvents txtXCoord As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents cmdLastX As Button
    Friend WithEvents cmdDrawScaleNow As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtShiftWellValue As TextBox
    Friend WithEvents txtMultVert As TextBox
    Friend WithEvents optScale500 As RadioButton
    Friend WithEvents optSc300 As RadioButton
    Friend WithEvents optSc100 As RadioButton
    Friend WithEvents optSc50 As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmdViewTVDFile As Button
    Friend WithEvents cmdBrowseDirSurveyFile As Button
    Friend WithEvents txtTVDFile As TextBox
    Friend WithEvents chkTDVwell As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtScaleColumnWidth As TextBox
    Friend WithEvents txtScaleFontSize As TextBox
    Friend WithEvents txtScaleIncrement As TextBox
    Friend WithEvents txtMultSamp As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtLastSample As TextBox
    Friend WithEvents txtFirstSample As TextBox
    Friend WithEvents txtLastOnScale As TextBox
    Friend WithEvents txtFirstOnScale As TextBox
    Friend WithEvents optManualScale As RadioButton
    Friend WithEvents optAutoScale As RadioButton
    Friend WithEvents lable1 As Label
    Friend WithEvents txtHeader As TextBox
    Friend WithEvents cmdOK As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents radSourceIsFeet As RadioButton
    Friend WithEvents radSourceIsMeters As RadioButton
End Class
