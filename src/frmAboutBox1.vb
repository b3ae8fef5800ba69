''' <summary>
''' The About box opened by Version > About: title, version, copyright and description of the
''' program, and an OK button that closes it.
''' </summary>
Public Class frmAboutBox1
    Inherits Form
    Friend WithEvents OKButton As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}

    Public Sub New()
        Dim info = My.Application.Info
        Dim lines As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(12)}
        For Each line As String In {info.Title, "Version " & info.Version.ToString(), info.Copyright, info.Description}
            lines.Controls.Add(New Label With {.Text = line, .AutoSize = True})
        Next
        lines.Controls.Add(OKButton)
        Controls.Add(lines)
        Text = "About " & info.Title
        AcceptButton = OKButton
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(360, 170)
    End Sub
End Class
