''' <summary>
''' Draws templates built in the main grid, either with CmdDrawChart or with a dialog's draw button,
''' and checks what each column hands to the drawing. Each test replaces main.doSmth1 with a lambda
''' that records the shared values at the moment a column is handed. The recorded lists therefore
''' show the order of the handed columns and what each one carried. Define writes the per-well and
''' default definition files that the draws read back.
''' </summary>
Public Class DrawChartTests
    ''' <summary>What Module1 holds each time a column is handed to the drawing.</summary>
    Shared Function Snapshot() As String
        ' The fields keep a fixed order and are read by index after splitting on "|": 0 type, 1
        ' header, 2 Tier1BoxHt, 3 RectXval, 4 RectWidth, 5 RectHeight, 6 well header caption.
        Return String.Join("|", EntityType, CurrentHeader, Tier1BoxHt, RectXval, RectWidth, RectHeight, MainWellHeaderCaption)
    End Function

    Shared Sub Define(name As String, ParamArray lines As String())
        ' Keys such as "[X coordinate]" and their values go on alternate lines, each ended by
        ' vbCrLf, in DefinitionsFolder.
        File.WriteAllText(DefinitionsFolder & name, String.Join(vbCrLf, lines) & vbCrLf)
    End Sub

    <Fact>
    Sub TwoWellTemplateHandsEveryColumnWithItsOwnWellsValues()
        Dim w1 = Ui.DataFile("D1.BWD", "@4150-4160", "!Top A", ".", "@4450-4480", ".", "...")
        Dim w2 = Ui.DataFile("D2.BWD", "Well two", "@5150-5160", "!Top B", ".", "...")
        Dim handed As New List(Of String)
        Ui.Run(Sub()
                   ' The two wells' individual frames differ, with tier 1 heights of 3 and 1, so
                   ' each handed column shows which well's definition it read.
                   Define("D1 I_Frame.CRV", "[txtTier1HeaderBox]", "3", "[txtTier3HeaderBox]", "2")
                   Define("D2 I_Frame.CRV", "[txtTier1HeaderBox]", "1", "[txtTier3HeaderBox]", "1")
                   Define("D1 Tops.CRV", "[X coordinate]", "2")
                   Define("D2 Tops.CRV", "[X coordinate]", "6")
                   Define("Spacer.crv", "[Spacer Distance]", "1")
                   Define("Default Well Header.CRV", "[Big Well Header]", "Another Well")
                   NumWellsDrawn = 0
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   main.NewTemplateToolStripMenuItem.PerformClick()
                   main.doSmth1 = Sub() handed.Add(Snapshot())
                   ' Twelve rows form two well groups separated by a Spacer; the Spacer and Label
                   ' Boxes rows are not among the ten handed types asserted below.
                   Dim rows = {
                       {"Scale", "Scale", w1}, {"Sample Depths", "Samples", w1}, {"Biostrat", "Tops", w1},
                       {"Framing", "Individual Frame", ""}, {"Spacer", "", ""},
                       {"Scale", "Scale", w2}, {"Sample Depths", "Samples", w2}, {"Biostrat", "Tops", w2},
                       {"Framing", "Individual Frame", ""}, {"Framing", "Overall Frame", ""},
                       {"Well Header Info", "", w2}, {"Label Boxes", "Ages", ""}}
                   For i = 0 To rows.GetUpperBound(0)
                       TemplateTests.SetRow(main.dgvMainTemplate, i, 1, rows(i, 0), rows(i, 1), rows(i, 2))
                   Next
                   main.CurrentBCT = DefinitionsFolder & "TwoWells.BCT"
                   main.CmdDrawChart.PerformClick()
               End Sub)
        Assert.Equal({"Scale", "Sample Depths", "Biostrat", "Framing", "Scale", "Sample Depths", "Biostrat", "Framing", "Overall Frame", "Well Header Info"},
                     handed.Select(Function(h) h.Split("|"c)(0)).ToArray())
        ' handed(4) is D2's Scale and carries tier 1 height 1 from D2's frame definition, not D1's
        ' 3.
        Assert.Equal("1", handed(4).Split("|"c)(2))
        Assert.StartsWith("Sample Depths|Samples", handed(1))
        Assert.StartsWith("Biostrat|Tops|", handed(6))
        ' D1's frame has tier 1 height 3, X 0 and width 2. D2's frame starts at X 3, which matches
        ' D1's width of 2 plus the Spacer Distance of 1, and Well_2_LeftEdge records the same 3.
        Assert.Contains("|3|0|2|", handed(3))
        Assert.Contains("|1|3|3|", handed(7))
        Assert.Equal(3, Well_2_LeftEdge)
        Assert.True(CDbl(handed(8).Split("|"c)(4)) > 0)
        ' The caption is D2, the prefix of the row's file, and not "Another Well" from the default
        ' file.
        Assert.EndsWith("|D2", handed(9))
    End Sub

    <Fact>
    Sub DialogDrawNowHandsTheColumnToTheDrawing()
        Dim handed As New List(Of String)
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   ' Only the type is recorded here; the Spacer's XOffset moves are added after it
                   ' as text.
                   main.doSmth1 = Sub() handed.Add(EntityType)
                   Dim spacer As New frmSpacer With {.mycallerSpacer = main}
                   Dim samples As New frmSamples With {.myCallerSamples = main}
                   samples.Show()
                   samples.cmdDrawSamplesNow.PerformClick()
                   spacer.Show()
                   Dim before = XOffset
                   spacer.cmdDrawNow.PerformClick()
                   ' Both differences are taken from the same starting XOffset. The first draw
                   ' moves X by 1 and the second, with an empty size, adds nothing, so "1" is
                   ' recorded twice.
                   handed.Add(CStr(XOffset - before))
                   spacer.txtSpacerSize.Text = ""
                   spacer.cmdDrawNow.PerformClick()
                   handed.Add(CStr(XOffset - before))
               End Sub)
        Assert.Equal({"Sample Depths", "1", "1"}, handed.ToArray())
    End Sub

    <Fact>
    Sub OverallFrameSetUpFromANewFramingRowIsReadBackAndHandedOnceByEachDraw()
        Dim handed As New List(Of String)
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   main.NewTemplateToolStripMenuItem.PerformClick()
                   ' RectXval is recorded with the header so that the saved left margin shows: a
                   ' margin of 2 gives -2.
                   main.doSmth1 = Sub() handed.Add(EntityType & "|" & CurrentHeader & "|" & RectXval)
                   TemplateTests.SetRow(main.dgvMainTemplate, 0, 1, "Scale", "Scale", Path.Combine(Ui.Folder, "Data", "W1.BWD"))
                   TemplateTests.SetRow(main.dgvMainTemplate, 1, 1, "Framing", "", "")
                   main.CurrentBCT = DefinitionsFolder & "Framed.BCT"
                   ' The first opening of the Framing dialog fills the overall tab and saves. The
                   ' second opening reads those values back, draws the overall frame once and
                   ' saves again.
                   Ui.Later(Sub()
                                Dim fr = Application.OpenForms.OfType(Of frmFraming).Single()
                                fr.TabControl1.SelectedIndex = 1
                                fr.txtOverallTitle.Text = "Example chart"
                                fr.txtOverallLeftMarg.Text = "2"
                                fr.cmdQuitSaveOverall.PerformClick()
                            End Sub)
                   DialogTests.DoubleClickRow(main.dgvMainTemplate, 1)
                   Ui.Later(Sub()
                                Dim fr = Application.OpenForms.OfType(Of frmFraming).Single()
                                fr.cmdDrawOverall.PerformClick()
                                fr.cmdQuitSaveOverall.PerformClick()
                            End Sub)
                   DialogTests.DoubleClickRow(main.dgvMainTemplate, 1)
                   main.CmdDrawChart.PerformClick()
               End Sub)
        ' Scale entries are cut down to their type, so only the order and the two overall frames
        ' are compared: one frame comes from the dialog and one from CmdDrawChart.
        Assert.Equal({"Overall Frame|Example chart|-2", "Scale", "Overall Frame|Example chart|-2"}, handed.Select(Function(h) If(h.StartsWith("Scale"), "Scale", h)).ToArray())
    End Sub

    <Fact>
    Sub BiostratRowReadsItsOwnWellsDefinitionAfterAnotherWellsColumn()
        Dim w5 = Ui.DataFile("D5.BWD", "@4250-4260", "!Top C", ".", "...")
        Dim x As New List(Of Double)
        Ui.Run(Sub()
                   Define("W1 Tops.CRV", "[X coordinate]", "2")
                   ' The Scale row reads W1 but the Biostrat row's file is D5, so its X must be
                   ' D5's 6 and not W1's 2.
                   Define("D5 Tops.CRV", "[X coordinate]", "6")
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   main.NewTemplateToolStripMenuItem.PerformClick()
                   main.doSmth1 = Sub() If EntityType = "Biostrat" Then x.Add(XOffset)
                   TemplateTests.SetRow(main.dgvMainTemplate, 0, 1, "Scale", "Scale", Path.Combine(Ui.Folder, "Data", "W1.BWD"))
                   TemplateTests.SetRow(main.dgvMainTemplate, 1, 1, "Biostrat", "Tops", w5)
                   main.CurrentBCT = DefinitionsFolder & "OtherWell.BCT"
                   main.CmdDrawChart.PerformClick()
               End Sub)
        Assert.Equal({6.0}, x.ToArray())
    End Sub

    <Fact>
    Sub FrameThatCannotBeSavedKeepsItsDialogOpenAndTheRowUnlabelled()
        Dim kept As New List(Of String)
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   main.NewTemplateToolStripMenuItem.PerformClick()
                   ' The dialog writes to this template row, and its label cell 2 must stay empty
                   ' when the save fails.
                   CurrentRow = 1
                   Dim fr As New frmFraming With {.myCallerFraming = main}
                   fr.Show()
                   Dim definitions = DefinitionsFolder
                   ' The definitions folder now points at a folder that does not exist, so both
                   ' save buttons fail; the real folder is put back afterwards.
                   DefinitionsFolder = Ui.Folder & "Gone" & Path.DirectorySeparatorChar
                   WellPrefix = "W1"
                   fr.cmdQuitSaveIndividual.PerformClick()
                   main.CurrentBCT = DefinitionsFolder & "Lost.BCT"
                   fr.cmdQuitSaveOverall.PerformClick()
                   DefinitionsFolder = definitions
                   kept.Add(fr.Visible & " " & CStr(main.dgvMainTemplate.Rows(1).Cells(2).Value))
               End Sub)
        ' "True " means the dialog is still visible and row 1's cell 2 is empty.
        Assert.Equal({"True "}, kept.ToArray())
    End Sub
End Class
