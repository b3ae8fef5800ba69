''' <summary>
''' Starts the program through Program.Main and checks two things. Its first template row must be a
''' Scale row that draws once it is given a file, and the About menu must open the About box.
''' </summary>
Public Class ProgramTests
    <Fact>
    Sub StartsWithScaleRowAndDrawChartHandsTheColumnToTheDrawing()
        Dim data = Path.Combine(Path.GetTempPath(), "W1.BWD")
        ' The file has samples at 4150-4160 and at 4440-4450.
        File.WriteAllText(data, "@4150-4160" & vbCrLf & "." & vbCrLf & "@4440-4450" & vbCrLf & "." & vbCrLf & "...")
        Dim rowType As String = Nothing
        Ui.Run(Sub()
                               AddHandler Ui.Forms.FrmBugCAD.Shown, Sub()
                                            Dim main = Ui.Forms.FrmBugCAD
                                            rowType = main.dgvMainTemplate.Rows(0).Cells(1).Value
                                            main.dgvMainTemplate.Rows(0).Cells(3).Value = data
                                            AutoVerticleScale = False : MinScale = 0 : MaxScale = 0 ' as the program starts
                                            main.CmdDrawChart.PerformClick()
                                        End Sub
                               Program.Main()
                           End Sub)
        Assert.Equal("Scale", rowType)
        Assert.Contains("[Scale]", Ui.Output)
        ' The lines come as TakeColumn prints a scale: the label, then ScaleXvalue, then the
        ' label's Y. With both limits left at 0, the draw still gives label 4200 at X 0.4, Y -1.
        Assert.Contains("4200 at 0.4, -1", Ui.Output)
    End Sub

    <Fact>
    Sub VersionAboutOpensTheAboutBox()
        Dim caption As String = Nothing
        Ui.Run(Sub()
                   Ui.Later(Sub()
                                Dim about = Application.OpenForms.OfType(Of frmAboutBox1).Single()
                                caption = about.Text
                                about.OKButton.PerformClick()
                            End Sub)
                   Ui.Forms.FrmBugCAD.AboutToolStripMenuItem.PerformClick()
               End Sub)
        Assert.Equal("About BugCAD", caption)
    End Sub
End Class
