<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpacer
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdDrawNow = New System.Windows.Forms.Button()
        Me.txtSpacerSize = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(330, 217)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(180, 62)
        Me.cmdOK.TabIndex = 11
        Me.cmdOK.Text = "Apply && Close"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdDrawNow
        '
        Me.cmdDrawNow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDrawNow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDrawNow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDrawNow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDrawNow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDrawNow.Location = New System.Drawing.Point(120, 217)
        Me.cmdDrawNow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmdDrawNow.Name = "cmdDrawNow"
        Me.cmdDrawNow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDrawNow.Size = New System.Drawing.Size(165, 62)
        Me.cmdDrawNow.TabIndex = 12
        Me.cmdDrawNow.Text = "Add Now"
        Me.cmdDrawNow.UseVisualStyleBackColor = False
        '
        'txtSpacerSize
        '
        Me.txtSpacerSize.AcceptsReturn = True
        Me.txtSpacerSize.BackColor = System.Drawing.SystemColors.Window
        Me.txtSpacerSize.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSpacerSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpacerSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSpacerSize.Location = New System.Drawing.Point(360, 109)
        Me.txtSpacerSize.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpacerSize.MaxLength = 0
        Me.txtSpacerSize.Name = "txtSpacerSize"
        Me.txtSpacerSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSpacerSize.Size = New System.Drawing.Size(88, 27)
        Me.txtSpacerSize.TabIndex = 13
        Me.txtSpacerSize.Text = "1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(60, 109)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(285, 31)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Spacing distance (inches):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(60, 32)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(465, 31)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "How much space to put between wells..."
        '
        'frmSpacer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 414)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdDrawNow)
        Me.Controls.Add(Me.txtSpacerSize)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmSpacer"
        Me.Text = "Spacer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdDrawNow As System.Windows.Forms.Button
    Public WithEvents txtSpacerSize As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
#End Region 
End Class
