<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSamples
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSamples))
        Me.chkSaveAsDefaultSamples = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSubheadTxtSize = New System.Windows.Forms.TextBox()
        Me.chkRotateHeader = New System.Windows.Forms.CheckBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdDrawSamplesNow = New System.Windows.Forms.Button()
        Me.cmdViewDataFile = New System.Windows.Forms.Button()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTextSize = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtColumnWidth = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSampleDepthHeaderSize = New System.Windows.Forms.TextBox()
        Me.cmdLoadSamples = New System.Windows.Forms.Button()
        Me.cmbSampleList = New System.Windows.Forms.ComboBox()
        Me.cmdLastX = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtXCoord = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSourceFile = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHeader = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.chkPlotDualDepths = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'chkSaveAsDefaultSamples
        '
        Me.chkSaveAsDefaultSamples.AutoSize = True
        Me.chkSaveAsDefaultSamples.Checked = True
        Me.chkSaveAsDefaultSamples.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveAsDefaultSamples.Location = New System.Drawing.Point(184, 497)
        Me.chkSaveAsDefaultSamples.Name = "chkSaveAsDefaultSamples"
        Me.chkSaveAsDefaultSamples.Size = New System.Drawing.Size(277, 24)
        Me.chkSaveAsDefaultSamples.TabIndex = 45
        Me.chkSaveAsDefaultSamples.Text = "Save as Default Samples Settings"
        Me.chkSaveAsDefaultSamples.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(388, 231)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(161, 20)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "Subheader Text Size:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSubheadTxtSize
        '
        Me.txtSubheadTxtSize.Enabled = False
        Me.txtSubheadTxtSize.Location = New System.Drawing.Point(561, 226)
        Me.txtSubheadTxtSize.Name = "txtSubheadTxtSize"
        Me.txtSubheadTxtSize.Size = New System.Drawing.Size(44, 26)
        Me.txtSubheadTxtSize.TabIndex = 43
        Me.txtSubheadTxtSize.Text = ".06"
        '
        'chkRotateHeader
        '
        Me.chkRotateHeader.AutoSize = True
        Me.chkRotateHeader.Location = New System.Drawing.Point(448, 135)
        Me.chkRotateHeader.Name = "chkRotateHeader"
        Me.chkRotateHeader.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkRotateHeader.Size = New System.Drawing.Size(145, 24)
        Me.chkRotateHeader.TabIndex = 42
        Me.chkRotateHeader.Text = "Rotate Header "
        Me.chkRotateHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRotateHeader.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(501, 485)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(130, 48)
        Me.cmdOK.TabIndex = 41
        Me.cmdOK.Text = "Apply && Close"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdDrawSamplesNow
        '
        Me.cmdDrawSamplesNow.Location = New System.Drawing.Point(280, 128)
        Me.cmdDrawSamplesNow.Name = "cmdDrawSamplesNow"
        Me.cmdDrawSamplesNow.Size = New System.Drawing.Size(102, 34)
        Me.cmdDrawSamplesNow.TabIndex = 40
        Me.cmdDrawSamplesNow.Text = "Draw Now"
        Me.cmdDrawSamplesNow.UseVisualStyleBackColor = True
        '
        'cmdViewDataFile
        '
        Me.cmdViewDataFile.Image = CType(resources.GetObject("cmdViewDataFile.Image"), System.Drawing.Image)
        Me.cmdViewDataFile.Location = New System.Drawing.Point(558, 68)
        Me.cmdViewDataFile.Name = "cmdViewDataFile"
        Me.cmdViewDataFile.Size = New System.Drawing.Size(50, 40)
        Me.cmdViewDataFile.TabIndex = 39
        Me.cmdViewDataFile.UseVisualStyleBackColor = True
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Image = CType(resources.GetObject("cmdBrowse.Image"), System.Drawing.Image)
        Me.cmdBrowse.Location = New System.Drawing.Point(501, 68)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(50, 40)
        Me.cmdBrowse.TabIndex = 38
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(414, 308)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 20)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Sample Text Size:"
        '
        'txtTextSize
        '
        Me.txtTextSize.Location = New System.Drawing.Point(561, 303)
        Me.txtTextSize.Name = "txtTextSize"
        Me.txtTextSize.Size = New System.Drawing.Size(44, 26)
        Me.txtTextSize.TabIndex = 36
        Me.txtTextSize.Text = ".06"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(440, 269)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 20)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Column Width:"
        '
        'txtColumnWidth
        '
        Me.txtColumnWidth.Location = New System.Drawing.Point(561, 265)
        Me.txtColumnWidth.Name = "txtColumnWidth"
        Me.txtColumnWidth.Size = New System.Drawing.Size(44, 26)
        Me.txtColumnWidth.TabIndex = 34
        Me.txtColumnWidth.Text = ".5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(414, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 20)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Header Text Size:"
        '
        'txtSampleDepthHeaderSize
        '
        Me.txtSampleDepthHeaderSize.Location = New System.Drawing.Point(561, 188)
        Me.txtSampleDepthHeaderSize.Name = "txtSampleDepthHeaderSize"
        Me.txtSampleDepthHeaderSize.Size = New System.Drawing.Size(44, 26)
        Me.txtSampleDepthHeaderSize.TabIndex = 32
        Me.txtSampleDepthHeaderSize.Text = ".08"
        '
        'cmdLoadSamples
        '
        Me.cmdLoadSamples.Location = New System.Drawing.Point(228, 366)
        Me.cmdLoadSamples.Name = "cmdLoadSamples"
        Me.cmdLoadSamples.Size = New System.Drawing.Size(171, 31)
        Me.cmdLoadSamples.TabIndex = 31
        Me.cmdLoadSamples.Text = "List Samples"
        Me.cmdLoadSamples.UseVisualStyleBackColor = True
        '
        'cmbSampleList
        '
        Me.cmbSampleList.FormattingEnabled = True
        Me.cmbSampleList.Location = New System.Drawing.Point(184, 417)
        Me.cmbSampleList.Name = "cmbSampleList"
        Me.cmbSampleList.Size = New System.Drawing.Size(253, 28)
        Me.cmbSampleList.TabIndex = 30
        Me.cmbSampleList.Text = "Sample List"
        '
        'cmdLastX
        '
        Me.cmdLastX.Location = New System.Drawing.Point(201, 128)
        Me.cmdLastX.Name = "cmdLastX"
        Me.cmdLastX.Size = New System.Drawing.Size(62, 34)
        Me.cmdLastX.TabIndex = 29
        Me.cmdLastX.Text = "Last X"
        Me.cmdLastX.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(57, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 20)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "X Coord:"
        '
        'txtXCoord
        '
        Me.txtXCoord.Location = New System.Drawing.Point(135, 131)
        Me.txtXCoord.Name = "txtXCoord"
        Me.txtXCoord.Size = New System.Drawing.Size(43, 26)
        Me.txtXCoord.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 20)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Source File:"
        '
        'txtSourceFile
        '
        Me.txtSourceFile.Location = New System.Drawing.Point(141, 32)
        Me.txtSourceFile.Name = "txtSourceFile"
        Me.txtSourceFile.Size = New System.Drawing.Size(548, 26)
        Me.txtSourceFile.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(69, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 20)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Header:"
        '
        'txtHeader
        '
        Me.txtHeader.Location = New System.Drawing.Point(141, 74)
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.Size = New System.Drawing.Size(272, 26)
        Me.txtHeader.TabIndex = 23
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'chkPlotDualDepths
        '
        Me.chkPlotDualDepths.AutoSize = True
        Me.chkPlotDualDepths.Location = New System.Drawing.Point(102, 192)
        Me.chkPlotDualDepths.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkPlotDualDepths.Name = "chkPlotDualDepths"
        Me.chkPlotDualDepths.Size = New System.Drawing.Size(221, 24)
        Me.chkPlotDualDepths.TabIndex = 53
        Me.chkPlotDualDepths.Text = "Plot Both Feet and Meters"
        Me.chkPlotDualDepths.UseVisualStyleBackColor = True
        '
        'frmSamples
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(768, 609)
        Me.Controls.Add(Me.chkPlotDualDepths)
        Me.Controls.Add(Me.chkSaveAsDefaultSamples)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtSubheadTxtSize)
        Me.Controls.Add(Me.chkRotateHeader)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdDrawSamplesNow)
        Me.Controls.Add(Me.cmdViewDataFile)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtTextSize)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtColumnWidth)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSampleDepthHeaderSize)
        Me.Controls.Add(Me.cmdLoadSamples)
        Me.Controls.Add(Me.cmbSampleList)
        Me.Controls.Add(Me.cmdLastX)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtXCoord)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSourceFile)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtHeader)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmSamples"
        Me.Text = "Samples"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkSaveAsDefaultSamples As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtSubheadTxtSize As TextBox
    Friend WithEvents chkRotateHeader As CheckBox
    Friend WithEvents cmdOK As Button
    Friend WithEvents cmdDrawSamplesNow As Button
    Friend WithEvents cmdViewDataFile As Button
    Friend WithEvents cmdBrowse As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents txtTextSize As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtColumnWidth As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtSampleDepthHeaderSize As TextBox
    Friend WithEvents cmdLoadSamples As Button
    Friend WithEvents cmbSampleList As ComboBox
    Friend WithEvents cmdLastX As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtXCoord As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtSourceFile As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtHeader As TextBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents chkPlotDualDepths As CheckBox
End Class
