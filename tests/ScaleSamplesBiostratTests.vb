''' <summary>
''' Checks the scale, sample-depth and biostrat dialogs against the W1 well file, small CSV files
''' and a directional survey. The tests cover how scale limits are rounded, how true vertical depth
''' changes depths, how samples and tops are listed and placed, and how definitions and defaults are
''' written and read back. The later classes reopen columns through the main grid and cover missing,
''' locked, empty or overflowing files and cancelled browsing. Each test sets the shared values the
''' dialogs read, such as MinScale, DoTVD and MultVert.
''' </summary>
Public Class ScaleSamplesBiostratTests
    Shared ReadOnly Well As String = Path.Combine(Ui.Folder, "Data", "W1.BWD")

    ''' <summary>A survey of eleven stations, MD 4000 to 5000, whose TVD is nine tenths of MD.</summary>
    Shared Function Survey() As String
        ' The columns are right-aligned in fields of 10. Station k is MD 4000 + 100k and TVD 3600
        ' + 90k, so MD 4250 falls at TVD 3825.
        Return Ui.DataFile("W1.TVD", Enumerable.Range(0, 11).Select(Function(k) String.Format("{0,10}{1,10}", 4000 + 100 * k, 3600 + 90 * k)).ToArray())
    End Function

    <Fact>
    Sub ScaleReadsWellsRoundsToCoverTheDataAndWritesItsDefinition()
        Dim found As New List(Of String)
        Ui.Run(Sub()
                   Dim sc As New frmScale
                   ' Limits round out to hundreds: 915-1005 gives 900-1100 and 4150-4480 gives
                   ' 4100-4500. MaxYCoord is minus the span over 100, less 0.2, which gives -2.2
                   ' for a span of 200 and -4.2 for 400. The prefix is the file name without its
                   ' extension.
                   For Each source In {Ui.DataFile("S.CSV", "Depth,Count", "915,4", "990,2", "1005,3"), Well, Ui.DataFile("W2.CSV", "Depth,Count", "4150,3", "4480,5")}
                       DataSourceFile = source
                       AutoVerticleScale = True
                       DoTVD = False
                       ' MaxYCoord is cleared on each pass so every source sets it afresh.
                       MaxYCoord = 0
                       MultVert = 1
                       sc.GetScale()
                       found.Add(String.Join("|", WellPrefix, MinScale, MaxScale, Math.Round(MaxYCoord, 2)))
                   Next
                   DefinitionFile = DefinitionsFolder & "W2 Scale.CRV"
                   sc.txtHeader.Text = "Scale"
                   sc.WriteScaleAttributes()
                   sc.DrawScaleNow()
                   ' The last scale label is 4400 with a leading space, while 4500 is written as
                   ' txtLastOnScale.
                   found.Add(ScaleTextValues(NumberOfScales - 1))
               End Sub)
        Assert.Equal({"S|900|1100|-2.2", "W1|4100|4500|-4.2", "W2|4100|4500|-4.2", " 4400"}, found.ToArray())
        Assert.Contains("[txtLastOnScale]" & Environment.NewLine & "4500", File.ReadAllText(Ui.Folder & "Definitions/W2 Scale.CRV"))
    End Sub

    <Fact>
    Sub DirectionalWellConvertsTheScaleToTrueVerticalDepthAndDoublesTheSampleColumnOnce()
        Dim limits As String = Nothing
        Ui.Run(Sub()
                   Dim sc As New frmScale
                   DataSourceFile = Well
                   ' The W1 samples at 4150 and 4450 become TVD 3735 and 4005, which round out to
                   ' a scale of 3700-4100.
                   TVDFile = Survey()
                   AutoVerticleScale = True
                   DoTVD = True
                   sc.GetScale()
                   limits = MinScale & "-" & MaxScale
                   Dim sm As New frmSamples
                   sm.txtSourceFile.Text = Well
                   sm.LoadSamples()
                   sm.DrawSamplesNow()
                   ' After two draws the column is still width 1, so a repeat draw does not widen
                   ' it again.
                   sm.DrawSamplesNow()
                   DoTVD = False
                   limits &= " width " & ColumnWidth
               End Sub)
        Assert.Equal("3700-4100 width 1", limits)
    End Sub

    <Fact>
    Sub SampleColumnListsEverySampleOfAWellFileAndOfACsvInItsUnits()
        Dim counts As New List(Of String)
        Ui.Run(Sub()
                   Dim sm As New frmSamples
                   SourceIsFeetOrMeters = "FEET"
                   sm.txtSourceFile.Text = Well
                   sm.LoadSamples()
                   ' W1 has three samples, the last at 4450 feet; W3, in metres, has three samples
                   ' ending at 1400.
                   counts.Add(NumSamp & ":" & Samples_Feet(NumSamp - 1))
                   SourceIsFeetOrMeters = "METERS"
                   sm.txtSourceFile.Text = Ui.DataFile("W3.CSV", "Depth,Count", "1200,3", "1300,5", "1400,1")
                   sm.LoadSamples()
                   counts.Add(NumSamp & ":" & Samples_Meters(NumSamp - 1))
                   SourceIsFeetOrMeters = "FEET"
                   sm.txtSourceFile.Text = Ui.DataFile("W4.CSV", "Depth,Count", "1200,3", "1300,5")
                   ' The final line break is removed, so the last row ends the file; that row must
                   ' still be counted, giving 2 samples ending at 1300.
                   File.WriteAllText(sm.txtSourceFile.Text, File.ReadAllText(sm.txtSourceFile.Text).TrimEnd())
                   sm.LoadSamples()
                   counts.Add(NumSamp & ":" & Samples_Feet(NumSamp - 1))
               End Sub)
        Assert.Equal({"3:4450", "3:1400", "2:1300"}, counts.ToArray())
    End Sub

    <Fact>
    Sub BiostratListsEachTopAtItsDepthInItsColumnOnStraightAndDirectionalWells()
        Dim tops As New List(Of String)
        Ui.Run(Sub()
                   Dim bs As New frmBiostrat
                   MinScale = 4100 : MaxScale = 4500 : MinDepth = 4100 : MultVert = 1 : MultSamp = 1 : ShiftWellValue = 0
                   ' Tops are drawn at X 2.1, which is 0.1 to the right of XOffset 2.
                   XOffset = 2
                   CurrentTextColorIndex = 0
                   DataSourceFile = Well
                   ' 4250 lies 150 below the top at 4100 and lands at -1.44, while 4450 lands at
                   ' -3.44. The text colour index goes from 0 to 5.
                   bs.DrawBiostrat()
                   For i = 0 To BiostratArray_Count - 1
                       tops.Add(BiostratArray(i) & "@" & XPt(i) & "," & Math.Round(YPt(i), 2))
                   Next
                   tops.Add("colour " & CurrentTextColorIndex)
                   Dim sc As New frmScale
                   TVDFile = Survey()
                   ' The survey is loaded before DoTVD is set. The tops then show TVD first with
                   ' MD in brackets, so 4250 shows as 3825 and 4450 as 4005.
                   sc.LoadTVD()
                   DoTVD = True
                   bs.DrawBiostrat()
                   DoTVD = False
                   For i = 0 To BiostratArray_Count - 1
                       tops.Add(BiostratArray(i) & "@" & XPt(i))
                   Next
               End Sub)
        Assert.Equal({"4250 - Top Pliocene@2.1,-1.44", "4450 - Top Miocene@2.1,-3.44", "colour 5",
                      " 3825 [4250] Top Pliocene@2.1", " 4005 [4450] Top Miocene@2.1"}, tops.ToArray())
    End Sub

    <Fact>
    Sub BiostratDefaultWrittenForOneWellIsReadForAnother()
        Dim x As Double
        Ui.Run(Sub()
                   Dim first As New frmBiostrat
                   first.txtXCoord.Text = "5"
                   CurveHeader = "Tops"
                   first.WriteDefaultBiostratAttributes()
                   ' XOffset is cleared so that the value 5 can only come from the read; no W9
                   ' definition is written here.
                   XOffset = 0
                   WellPrefix = "W9"
                   CurrentHeader = "Tops"
                   Dim other As New frmBiostrat
                   other.ReadBiostratAttributes()
                   x = XOffset
               End Sub)
        Assert.Equal(5, x)
    End Sub
End Class

Public Class ReopenedColumnTests
    <Fact>
    Sub NewWellsScaleDialogOpensWithTheAutomaticScale()
        Dim limits As String = Nothing
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   main.NewTemplateToolStripMenuItem.PerformClick()
                   ' N1's samples run from 5120 to 5690, and the scale dialog opens with 5100-5700
                   ' even though AutoVerticleScale is False.
                   TemplateTests.SetRow(main.dgvMainTemplate, 0, 1, "Scale", "Scale", Ui.DataFile("N1.BWD", "Well N1", "@5120-5130", ".", "@5680-5690", ".", "..."))
                   AutoVerticleScale = False
                   Ui.Later(Sub()
                                Dim sc = Application.OpenForms.OfType(Of frmScale).Single()
                                limits = sc.txtFirstOnScale.Text & "-" & sc.txtLastOnScale.Text
                                sc.Close()
                            End Sub)
                   DialogTests.DoubleClickRow(main.dgvMainTemplate, 0)
               End Sub)
        Assert.Equal("5100-5700", limits)
    End Sub

    <Fact>
    Sub SamplesAndBiostratRowsKeepTheirXAndTheirOwnHeaderThroughReopenAndApply()
        Dim well = Path.Combine(Ui.Folder, "Data", "W1.BWD")
        ' The per-well files give Samples an X of 3 and Tops an X of 4, and the Biostrat default
        ' header is Tops.
        File.WriteAllText(Ui.Folder & "Definitions/W1 Sample Depths.CRV", "[X coordinate]" & vbCrLf & "3" & vbCrLf)
        File.WriteAllText(Ui.Folder & "Definitions/W1 Tops.CRV", "[X coordinate]" & vbCrLf & "4" & vbCrLf & "[txtHeader]" & vbCrLf & "Tops" & vbCrLf)
        File.WriteAllText(Ui.Folder & "Definitions/Default Biostrat.CRV", "[txtHeader]" & vbCrLf & "Tops" & vbCrLf)
        Dim shown As New List(Of String)
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   main.NewTemplateToolStripMenuItem.PerformClick()
                   TemplateTests.SetRow(main.dgvMainTemplate, 1, 1, "Sample Depths", "Samples", well)
                   TemplateTests.SetRow(main.dgvMainTemplate, 2, 1, "Biostrat", "Tops", well)
                   TemplateTests.SetRow(main.dgvMainTemplate, 3, 1, "Biostrat", "Comments", well)
                   Ui.Later(Sub()
                                Dim sd = Application.OpenForms.OfType(Of frmSamples).Single()
                                shown.Add(sd.txtXCoord.Text)
                                sd.cmdOK.PerformClick()
                            End Sub)
                   DialogTests.DoubleClickRow(main.dgvMainTemplate, 1)
                   ' The For Each variable is fresh on each pass, so each queued callback sees its
                   ' own row; only row 2's X is recorded.
                   For Each row In {2, 3}
                       Ui.Later(Sub()
                                    Dim bs = Application.OpenForms.OfType(Of frmBiostrat).Single()
                                    shown.Add(If(row = 2, bs.txtXCoord.Text & " ", "") & bs.txtHeader.Text)
                                    bs.cmdOK.PerformClick()
                                End Sub)
                       DialogTests.DoubleClickRow(main.dgvMainTemplate, row)
                   Next
                   ' The Comments row opens with its own header rather than the default Tops, and
                   ' after OK its cell 2 reads Comments.
                   shown.Add(main.dgvMainTemplate.Rows(3).Cells(2).Value)
               End Sub)
        Assert.Equal({"3", "4 Tops", "Comments", "Comments"}, shown.ToArray())
        Assert.Contains("[X coordinate]" & Environment.NewLine & "3", File.ReadAllText(Ui.Folder & "Definitions/W1 Sample Depths.CRV"))
        Assert.Contains("[X coordinate]" & Environment.NewLine & "4", File.ReadAllText(Ui.Folder & "Definitions/W1 Tops.CRV"))
        Assert.True(File.Exists(Ui.Folder & "Definitions/W1 Comments.CRV"))
        ' Applying keeps the X values in the per-well files, creates W1 Comments.CRV and leaves
        ' the default header as Tops.
        Assert.Contains("Tops", File.ReadAllText(Ui.Folder & "Definitions/Default Biostrat.CRV"))
    End Sub

    <Fact>
    Sub BiostratWithAMissingSourceHandsNoTopsAndOneEndingInsideATopReturns()
        Dim counts As New List(Of Integer)
        Dim shown = Ui.Run(Sub()
                               Dim bs As New frmBiostrat
                               MinScale = 4100 : MaxScale = 4500 : MinDepth = 4100 : MultVert = 1 : MultSamp = 1 : DoTVD = False
                               Ui.DataFile("Open.BWD", "Well O", "@4300-4310", "=Globigerina bulloides           [3")
                               ' W1 gives its two tops. A missing file gives 0 tops and the one
                               ' message. Open.BWD stops after a taxon line and gives 0 tops
                               ' without a message.
                               For Each source In {"W1.BWD", "Gone.BWD", "Open.BWD"}
                                   DataSourceFile = Path.Combine(Ui.Folder, "Data", source)
                                   bs.DrawBiostrat()
                                   counts.Add(BiostratArray_Count)
                               Next
                           End Sub)
        Assert.Equal({2, 0, 0}, counts.ToArray())
        Assert.StartsWith("Data source file not found", shown.Single())
    End Sub
End Class

Public Class ScaleSamplesBiostratFileTests
    Shared ReadOnly Well As String = Path.Combine(Ui.Folder, "Data", "W1.BWD")

    <Fact>
    Sub BrowseKeepsTheFileOnCancelAndReadsTheNewFileAfresh()
        Dim seen As New List(Of String)
        ' The dot in the folder name checks that the extension is taken from the file name:
        ' CurrentExtension must be BWD.
        Dim dotted = Path.Combine(Ui.Folder, "Data.1", "W1.BWD")
        Directory.CreateDirectory(Path.GetDirectoryName(dotted))
        File.Copy(Well, dotted, True)
        Dim shown = Ui.Run(Sub()
                   Dim sc As New frmScale, sm As New frmSamples, bs As New frmBiostrat, hd As New frmHeaders
                   For Each f As Form In {sc, sm, bs, hd}
                       f.Show()
                   Next
                   DataSourceFile = Well
                   sc.txtSourceFile.Text = Well : sm.txtSourceFile.Text = Well : bs.txtSourceFile.Text = Well
                   sc.txtTVDFile.Text = "W1.TVD"
                   ' Each of these browses is cancelled with Nothing. Every source box, the TVD
                   ' box and DataSourceFile keep their values.
                   Ui.Browse(sc.cmdBrowse, sc.OpenFileDialog1, Nothing)
                   Ui.Browse(sc.cmdBrowseDirSurveyFile, sc.OpenFileDialog1, Nothing)
                   Ui.Browse(sm.cmdBrowse, sm.OpenFileDialog1, Nothing)
                   Ui.Browse(bs.cmdBrowse, bs.OpenFileDialog1, Nothing)
                   seen.Add(String.Join("|", sc.txtSourceFile.Text, sc.txtTVDFile.Text, sm.txtSourceFile.Text, bs.txtSourceFile.Text, DataSourceFile))
                   sc.txtFirstOnScale.Text = "4100"
                   MaxYCoord = 0
                   ' A new file chosen by browse is read afresh: the scale that showed 4100
                   ' becomes 900-1100.
                   Ui.Browse(sc.cmdBrowse, sc.OpenFileDialog1, Ui.DataFile("Shallow.CSV", "Depth,Count", "915,4", "1005,3"))
                   seen.Add(sc.txtFirstOnScale.Text & "-" & sc.txtLastOnScale.Text)
                   Ui.Browse(hd.cmdBrowse, hd.OpenFileDialog1, dotted)
                   seen.Add(CurrentExtension)
               End Sub)
        ' None of these browses shows a message.
        Assert.Empty(shown)
        Assert.Equal({String.Join("|", Well, "W1.TVD", Well, Well, Well), "900-1100", "BWD"}, seen.ToArray())
    End Sub

    <Fact>
    Sub FilesThatCannotBeOpenedOrWrittenGiveAMessageAndNoCrash()
        Dim shown = Ui.Run(Sub()
                               Dim bs As New frmBiostrat, sc As New frmScale, sm As New frmSamples
                               MinScale = 4100 : MaxScale = 4500 : MinDepth = 4100 : DoTVD = False
                               DataSourceFile = Well
                               ' Drawing while the well file is locked gives the first message,
                               ' "Error drawing Biostrat column".
                               Ui.WhileLocked(Well, Sub() bs.DrawBiostrat())
                               Dim definitions = DefinitionsFolder
                               ' These writes go into a missing folder, and the two scale writes
                               ' give the fourth and fifth of the six messages.
                               DefinitionsFolder = Ui.Folder & "Gone" & Path.DirectorySeparatorChar
                               CurveHeader = "Tops" : CurrentHeader = "Tops"
                               bs.WriteBiostratAttributes()
                               bs.WriteDefaultBiostratAttributes()
                               sc.txtHeader.Text = "Scale"
                               DefinitionFile = DefinitionsFolder & "W1 Scale.CRV"
                               sc.WriteScaleAttributes()
                               sc.WriteDefualtScaleAttributes()
                               DefinitionsFolder = definitions
                               DefinitionFile = DefinitionsFolder & "W1 Sample Depths.CRV"
                               File.WriteAllText(DefinitionFile, "[txtTextSize]" & vbCrLf & ".1" & vbCrLf)
                               sm.txtHeader.Text = "Samples"
                               ' The samples definition is read while its file is locked.
                               Ui.WhileLocked(DefinitionFile, Sub() sm.ReadSamDepthsAttributes())
                           End Sub)
        Assert.Equal(6, shown.Count)
        Assert.StartsWith("Error drawing Biostrat column", shown(0))
        Assert.All(shown.Skip(3).Take(2), Sub(m) Assert.StartsWith("Error writing Scale attributes", m))
    End Sub

    <Fact>
    Sub ReadersLeaveTheirFilesFreeAndReadToTheEnd()
        Dim free As New List(Of Boolean)
        Dim units As String = Nothing
        Ui.Run(Sub()
                   Dim sc As New frmScale, sm As New frmSamples
                   Dim csv = Ui.DataFile("Free.CSV", "Depth,Count", "915,4", "1005,3")
                   Dim empty = Ui.DataFile("Empty.BWD", "Well E", "...")
                   AutoVerticleScale = True : DoTVD = False
                   ' Each reader must leave its file free once it has read it, whether the file is
                   ' CSV, a well file or an empty file.
                   For Each source In {csv, Well}
                       DataSourceFile = source
                       sc.GetScale()
                       free.Add(Ui.IsFree(source))
                   Next
                   For Each source In {csv, empty}
                       sm.txtSourceFile.Text = source
                       sm.LoadSamples()
                       free.Add(Ui.IsFree(source))
                   Next
                   DefinitionFile = DefinitionsFolder & "Bad Scale.CRV"
                   ' 99999999999 is larger than an Integer can hold, and reading it must still
                   ' release the file.
                   File.WriteAllText(DefinitionFile, "[txtFirstOnScale]" & vbCrLf & "99999999999" & vbCrLf)
                   sc.ReadScaleAttributes()
                   free.Add(Ui.IsFree(DefinitionFile))
                   ' Here auto scale is off, the manual maximum is empty and feet is unticked. The
                   ' units read back as METERS, and FEET is restored afterwards.
                   File.WriteAllText(DefinitionFile, String.Join(vbCrLf, "[AutoManualScale]", "False", "[ManualMaxScale]", "", "[radSourceIsFeet]", "False", ""))
                   sc.ReadScaleAttributes()
                   units = SourceIsFeetOrMeters
                   SourceIsFeetOrMeters = "FEET"
               End Sub)
        Assert.Equal({True, True, True, True, True}, free.ToArray())
        Assert.Equal("METERS", units)
    End Sub
End Class
