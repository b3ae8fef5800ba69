''' <summary>
''' Tests the taxon curve dialog on the shipped well W1.BWD and on small data files. Dialog resets
''' the shared scale globals and points an unshown form at the well under a chosen header. Points
''' pairs each plotted x with its preview value. Tests fill the group list, call CaptureData,
''' DrawCurveNow, cmdOK or the Read methods, and then compare the shared arrays, Taxon
''' Definitions.CSV or the defaults file. TaxonCurveFileTests reuses Dialog for blank lines,
''' unclosed, outside-survey and locked sources, a fresh definitions folder, and the editor launch.
''' </summary>
Public Class TaxonCurveTests
    Shared ReadOnly Well As String = Path.Combine(Ui.Folder, "Data", "W1.BWD")

    ''' <summary>A taxon dialog on the shipped well, with the scale 4100-4500 of that well.</summary>
    Friend Shared Function Dialog(header As String) As frmTaxonCurve
        ' This uses the same 4100 to 4500 scale and unit multipliers as the standard curve tests,
        ' with TVD off.
        MinScale = 4100 : MaxScale = 4500 : MinDepth = 4100 : MultVert = 1 : MultSamp = 1 : DoTVD = False
        XOffset = 0 : MaxYCoord = -4.2
        DataSourceFile = Well
        Dim tx As New frmTaxonCurve With {.mycallerTaxonCurve = Ui.Forms.FrmBugCAD}
        tx.txtSourceFile.Text = Well
        ' The form is not shown here, so tests that need a shown form call Show themselves.
        tx.cmbExistingCurves.Text = header
        Return tx
    End Function

    Shared Function Points() As String
        ' Each entry is x rounded to 3 places, a "/", then the preview value, for points 0 to
        ' NumSamp + 1.
        Return String.Join(" ", Enumerable.Range(0, NumSamp + 2).Select(Function(i) Math.Round(XPt(i), 3) & "/" & PreviewX(i)))
    End Function

    <Fact>
    Sub ChosenTaxaAreCapturedAsPercentOfTotalAtEachSample()
        Dim captured As String = Nothing
        Ui.Run(Sub()
                   Dim tx = Dialog("Globigerina bulloides")
                   tx.GetSpecs()
                   tx.cmbAddGroupBug.SelectedIndex = 0
                   tx.chkPctToTotal.Checked = True
                   tx.CaptureData()
                   captured = String.Join(",", tx.lstTaxaInGroup.Items.Cast(Of String)) & " " & Points()
               End Sub)
        ' Percents 75, 80 and 50 plot at 1.1 per 100 percent: 75 × 0.011 = 0.825. Both ends sit at
        ' 0.
        Assert.Equal("Globigerina bulloides            0/0 0.825/75 0.88/80 0.55/50 0/0", captured)
    End Sub

    <Fact>
    Sub ExistingCurvesListHoldsOnlyCurveHeadersAndEachLoads()
        Dim curves As String() = Nothing
        Dim shown = Ui.Run(Sub()
                               Dim tx = Dialog("")
                               ' Every listed curve must load when selected, without any message.
                               CurrentExtension = ".BWD"
                               tx.BWorCSVframe()
                               tx.Show()
                               curves = tx.cmbExistingCurves.Items.Cast(Of String).ToArray()
                               For i = 0 To curves.Length - 1
                                   tx.cmbExistingCurves.SelectedIndex = i
                               Next
                           End Sub)
        Assert.Contains("Globigerina bulloides", curves)
        ' The CSV's column row, whose first cell is Header, must not be listed as a curve.
        Assert.DoesNotContain("Header", curves)
        Assert.Empty(shown)
    End Sub

    <Fact>
    Sub AppliedDefinitionIsReadBackWholeAndDrawnAsTheDialogShowedIt()
        Dim read As New List(Of String)
        Ui.Run(Sub()
                   Dim tx = Dialog("Uvigerina")
                   ' A two-taxon save comes first. A second save under the same header with one
                   ' taxon must then replace it.
                   tx.lstTaxaInGroup.Items.AddRange({"Uvigerina peregrina", "Globigerina bulloides"})
                   tx.Show()
                   tx.cmdOK.PerformClick()
                   tx = Dialog("Uvigerina")
                   tx.lstTaxaInGroup.Items.Add("Uvigerina peregrina")
                   tx.Show()
                   tx.txtCurveFillColor.Text = "255_0_0"
                   tx.chkPctToTotal.Checked = True
                   tx.chkSaveAsDefault.Checked = True
                   tx.cmdOK.PerformClick()
                   Dim again = Dialog("Uvigerina")
                   again.ReadDefinitionInCSV()
                   read.Add(again.chkPctToTotal.Checked & " " & again.txtCurveFillColor.Text & " " & String.Join(",", again.lstTaxaInGroup.Items.Cast(Of String)))
                   again.DrawCurveNow()
                   ' The points drawn from the read definition match the preview: 25, 20 and 50
                   ' percent at x 0.25, 0.2 and 0.5.
                   read.Add(Points())
                   Dim defaults = Dialog("")
                   defaults.ReadDefaultCurveAttribs()
                   read.Add(defaults.txtCurveFillColor.Text)
               End Sub)
        Assert.Equal({"True 255_0_0 Uvigerina peregrina", "0/0 0.25/25 0.2/20 0.5/50 0/0", "255_0_0"}, read.ToArray())
        ' The saved row holds the header, an empty field, 100, HISTOGRAM and the colour, in that
        ' order.
        Assert.Contains("Uvigerina,,100,HISTOGRAM,255_0_0,", File.ReadAllText(Ui.Folder & "Taxon Definitions/Taxon Definitions.CSV"))
    End Sub

    <Fact>
    Sub CurveOutlineStartsAndEndsAtItsColumnAndIsHeldToItsWidth()
        Dim drawn As New List(Of String)
        Ui.Run(Sub()
                   Dim tx = Dialog("Globigerina bulloides")
                   tx.lstTaxaInGroup.Items.Add("Globigerina bulloides")
                   tx.txtXCoord.Text = "3"
                   tx.txtColumnWidth.Text = "0.5"
                   tx.txtMaxHorizScale.Text = "10"
                   tx.optSpilloverNums.Checked = True
                   tx.DrawCurveNow()
                   drawn.Add(Points() & " " & ActualXValue(1))
                   Dim csv = Ui.DataFile("Counts.csv", "Depth,Globigerina bulloides", "4200,10", "4300,40")
                   tx.txtSourceFile.Text = csv
                   tx.DrawCurveNow()
                   drawn.Add(Points())
               End Sub)
        ' A value of 8 gives 3 + 8/10 × 0.5 = 3.4. Values 12, 20 and 40 exceed the scale and are
        ' held at 3.5, while ActualXValue keeps 12. Every outline starts and ends at x 3.
        Assert.Equal({"3/0 3.5/12 3.5/20 3.4/8 3/0 12", "3/0 3.5/10 3.5/40 3/0"}, drawn.ToArray())
    End Sub

    <Fact>
    Sub MaxHorizontalScaleKeepsTheTypedWholeNumber()
        Dim shown As List(Of String) = Nothing
        Dim kept As String = Nothing
        shown = Ui.Run(Sub()
                           Dim tx As New frmTaxonCurve
                           ' A typed whole number must stay as typed and raise no message.
                           tx.txtMaxHorizScale.Text = "11"
                           kept = tx.txtMaxHorizScale.Text
                       End Sub)
        Assert.Equal("11", kept)
        Assert.Empty(shown)
    End Sub
End Class

Public Class TaxonCurveFileTests
    Shared ReadOnly Sep As String = Path.DirectorySeparatorChar

    <Fact>
    Sub DefaultsAndDefinitionsReadPastBlankLinesAndGroupListsAndSaveIntoAFreshList()
        Dim seen As New List(Of String)
        Dim shown = Ui.Run(Sub()
                               Dim folder = TaxonDefinitionsFolder
                               ' TaxonDefinitionsFolder is shared, so it is saved above and
                               ' restored at the end. The fresh folder has no Taxon
                               ' Definitions.CSV.
                               TaxonDefinitionsFolder = Ui.Folder & "Fresh" & Sep
                               Directory.CreateDirectory(TaxonDefinitionsFolder)
                               Dim tx = TaxonCurveTests.Dialog("")
                               tx.LoadExistingCurves()
                               Dim defaults = TaxonDefinitionsFolder & "Default Taxon.crv"
                               ' The blank line is skipped, and [txtMaxHorizScale] ends the group
                               ' list. The taxa come back alphabetically, with a scale of 40.
                               File.WriteAllLines(defaults, {"[Group Taxa]", "Uvigerina peregrina", "", "Globigerina bulloides", "[txtMaxHorizScale]", "40"})
                               tx.ReadDefaultCurveAttribs()
                               seen.Add(String.Join(",", tx.lstTaxaInGroup.Items.Cast(Of String)) & " " & tx.txtMaxHorizScale.Text)
                               ' A non-boolean value must not leave the defaults file open.
                               File.WriteAllLines(defaults, {"[chkPicture]", "maybe"})
                               tx.ReadDefaultCurveAttribs()
                               seen.Add(Ui.IsFree(defaults).ToString())
                               ' The CSV holds only its column row, and the save must append
                               ' Uvigerina last.
                               File.WriteAllLines(TaxonDefinitionsFolder & "Taxon Definitions.CSV", {"Header,Column Width"})
                               tx = TaxonCurveTests.Dialog("Uvigerina")
                               tx.Show()
                               tx.lstTaxaInGroup.Items.Add("Uvigerina peregrina")
                               tx.cmdOK.PerformClick()
                               seen.Add(File.ReadAllLines(TaxonDefinitionsFolder & "Taxon Definitions.CSV").Last().Split(","c)(0))
                               TaxonDefinitionsFolder = folder
                           End Sub)
        Assert.Equal({"Globigerina bulloides,Uvigerina peregrina 40", "True", "Uvigerina"}, seen.ToArray())
        Assert.Equal(2, shown.Count)
    End Sub

    <Fact>
    Sub SourcesEndingWithoutACloseOrOutsideTheSurveyGiveEachSampleOnce()
        Dim seen As New List(Of String)
        Ui.Run(Sub()
                   Dim tx = TaxonCurveTests.Dialog("Globigerina bulloides")
                   tx.lstTaxaInGroup.Items.Add("Globigerina bulloides")
                   Dim name = "=Globigerina bulloides           ["
                   ' The first source has depth ranges and no closing ".", giving 12 and 20. In
                   ' the second, 5100 lies outside the survey, so only 12 is kept.
                   For Each lines In {({"@4150-4160", name & "12", ".", "@4250-4260", name & "20"}), ({"@4150", name & "12", ".", "@5100", name & "30", "."})}
                       DoTVD = lines(3) = "@5100"
                       If DoTVD Then
                           TVDFile = ScaleSamplesBiostratTests.Survey()
                           Call New frmScale().LoadTVD()
                       End If
                       DataSourceFile = Ui.DataFile("Open.BWD", lines)
                       tx.CaptureData()
                       seen.Add(NumSamp & ":" & String.Join(",", Enumerable.Range(1, NumSamp).Select(Function(i) PreviewX(i))))
                   Next
                   DoTVD = False
                   DataSourceFile = Ui.DataFile("Last.csv", "Depth,Globigerina bulloides", "4200,10", "4300,40")
                   ' Trimming removes the final line break, yet the last row, 40, must still be
                   ' read and the file released.
                   File.WriteAllText(DataSourceFile, File.ReadAllText(DataSourceFile).TrimEnd())
                   tx.CaptureData()
                   seen.Add(NumSamp & ":" & PreviewX(NumSamp) & " " & Ui.IsFree(DataSourceFile))
                   ' A locked source gives no samples.
                   Ui.WhileLocked(DataSourceFile, Sub() tx.CaptureData())
                   seen.Add(CStr(NumSamp))
               End Sub)
        Assert.Equal({"2:12,20", "1:12", "2:40 True", "0"}, seen.ToArray())
    End Sub

    <Fact>
    Sub DialogEditsKeepWhatTheUserMeant()
        Dim seen As New List(Of String)
        Dim shown = Ui.Run(Sub()
                               Dim tx = TaxonCurveTests.Dialog("Globigerina bulloides")
                               CurrentExtension = ".BWD"
                               tx.BWorCSVframe()
                               tx.Show()
                               Ui.Browse(tx.cmdBrowse, tx.OpenFileDialog1, Nothing)
                               seen.Add(Path.GetFileName(tx.txtSourceFile.Text))
                               tx.lstTaxaInGroup.Items.Clear()
                               tx.lstTaxaInGroup.Items.AddRange({"Uvigerina peregrina", "Globigerina bulloides"})
                               ' Index 0 is Globigerina bulloides, since Uvigerina peregrina is
                               ' what remains.
                               tx.lstTaxaInGroup.SetSelected(0, True)
                               tx.cmdDelete.PerformClick()
                               seen.Add(String.Join(",", tx.lstTaxaInGroup.Items.Cast(Of String)))
                               Dim stc As New frmStandardCurve
                               tx.txtMaxHorizScale.Text = "0.5"
                               stc.txtMaxHorizScale.Text = "0.5"
                               seen.Add(tx.txtMaxHorizScale.Text & " " & stc.txtMaxHorizScale.Text)
                               tx.txtMaxHorizScale.Text = "10"
                               ' Both draws report a RectWidth of 1.1 despite the typed 8. A
                               ' single CSV value of 8 on a scale of 10 plots at 8/10 × 1.1 =
                               ' 0.88.
                               tx.txtColumnWidth.Text = "8"
                               tx.DrawCurveNow()
                               seen.Add(Enumerable.Range(1, NumSamp).Max(Function(i) XPt(i)) & " " & RectWidth)
                               tx.txtSourceFile.Text = Ui.DataFile("Wide.csv", "Depth,Globigerina bulloides", "4200,8")
                               tx.DrawCurveNow()
                               seen.Add(XPt(1) & " " & RectWidth)
                               tx.txtSourceFile.Text = Path.Combine(Ui.Folder, "Data", "W1.BWD")
                               ' This file has a padded name with a type code, a blank line and a
                               ' bare name. The add list then holds 3 entries and the file is
                               ' released.
                               Dim mas = Ui.DataFile("Taxa.MAS", "Globigerina bulloides".PadRight(40) & "01", "", "Orbulina")
                               Ui.Browse(tx.cmdBrowseGroupBug, tx.OpenFileDialog1, mas)
                               seen.Add(tx.cmbAddGroupBug.Items.Count & " " & Ui.IsFree(mas))
                               ' A locked CSV gives a single WriteDefinitionsCSV error, and the
                               ' form stays open.
                               Ui.WhileLocked(TaxonDefinitionsFolder & "Taxon Definitions.CSV", Sub() tx.cmdOK.PerformClick())
                               seen.Add(tx.Visible.ToString())
                           End Sub)
        Assert.Equal({"W1.BWD", "Uvigerina peregrina", "0.5 0.5", "0.88 1.1", "0.88 1.1", "3 True", "True"}, seen.ToArray())
        Assert.StartsWith("Error in WriteDefinitionsCSV", shown.Single())
    End Sub

    <Fact>
    Sub ViewingTheDataFileOpensOneEditor()
        Dim editors = Path.Combine(Ui.Folder, "Editors")
        Directory.CreateDirectory(editors)
        Dim log = Path.Combine(editors, "opened")
        For Each editor In {"Write", "notepad.exe"}
            ' Each fake editor appends its own name to the log, which shows which one was started.
            File.WriteAllText(Path.Combine(editors, editor), "#!/bin/sh" & vbLf & "echo " & editor & " >> '" & log & "'" & vbLf)
            Process.Start("chmod", "+x '" & Path.Combine(editors, editor) & "'").WaitForExit()
        Next
        Dim path0 = Environment.GetEnvironmentVariable("PATH")
        ' The script folder goes first on PATH, ahead of real editors, and Finally restores it.
        Environment.SetEnvironmentVariable("PATH", editors & IO.Path.PathSeparator & path0)
        Try
            Ui.Run(Sub()
                       Dim tx = TaxonCurveTests.Dialog("Globigerina bulloides")
                       tx.Show()
                       tx.cmdViewDataFile.PerformClick()
                   End Sub)
            ' This gives the started script time to write the log.
            Threading.Thread.Sleep(1500)
        Finally
            Environment.SetEnvironmentVariable("PATH", path0)
        End Try
        Assert.Equal({"Write"}, File.ReadAllLines(log))
    End Sub
End Class
