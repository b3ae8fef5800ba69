''' <summary>
''' Tests the e-log dialog on a small LAS file and the label column dialog on BugWare age files. The
''' tests cover capturing a curve, drawing it into the shared point arrays, building label boxes,
''' and saving and reading back their settings. ElogDialog and LabelDialog set the shared depth and
''' scale values that the draws use, then return a dialog ready to capture or draw.
''' ElogLabelBoxFileTests covers blank, cut-short, locked and missing files, and browse dialogs that
''' are cancelled.
''' </summary>
Public Class ElogLabelBoxTests
    Shared Function Las() As String
        ' Five depths run from 4100 to 4140 in steps of 10; GR is null (-999.25) at 4110.
        Return Ui.DataFile("E1.LAS", "~Version", " VERS. 2.0 :", "~Well", " NULL. -999.25 :", "~Curve Information",
                           "#MNEM.UNIT  API CODE  Curve Description", "#---------  --------  -----------------",
                           "DEPT.FT  : Depth", "GR  .GAPI : Gamma Ray", "ILD .OHMM : Deep resistivity", "~A  DEPT  GR  ILD",
                           " 4100  50  1.0", " 4110  -999.25  2.0", " 4120  70  3.0", " 4130  80  4.0", " 4140  90  5.0")
    End Function

    ''' <summary>An e-log dialog on the LAS file with GR picked from the curve list, for the chart header Gamma Ray.</summary>
    Friend Shared Function ElogDialog() As frmElogs
        ' The depth window matches the file's 4100-4140, and XOffset starts at 0.
        MinDepth = 4100 : MaxDepth = 4140 : MultVert = 1 : XOffset = 0
        DataSourceFile = Las()
        CurrentHeader = "Gamma Ray"
        Dim els As New frmElogs With {.mycallerElogs = Ui.Forms.FrmBugCAD}
        els.Show()
        els.txtSourceFile.Text = DataSourceFile
        els.txtNullVal.Text = "-999.25"
        ' The header list is filled directly, and index 1 picks GR.
        els.lstElogHeaders.Items.AddRange({"DEPT", "GR", "ILD"})
        els.lstElogHeaders.SelectedIndex = 1
        els.cmbElogChartHeader.Text = "Gamma Ray"
        Return els
    End Function

    <Fact>
    Sub ChosenCurveIsCapturedWithNullsFilledAndDrawnFromTheTopToTheBottomSample()
        Dim got As New List(Of String)
        Ui.Run(Sub()
                   Dim els = ElogDialog()
                   els.cmdCaptureData.PerformClick()
                   ' The last word of each captured line is the value; in this list the null stays
                   ' as -999.25.
                   got.Add(String.Join(",", els.cmbViewData.Items.Cast(Of String).Select(Function(v) v.Split(" "c).Last())))
                   els.DrawElog()
                   ' Drawn X rises 0.15 for every 10 GR units, so 50 gives 0.75 and 90 gives 1.35.
                   ' The null at 4110 repeats the previous 0.75. The last point, 4140, lies 40
                   ' below MinDepth and lands at Y -0.4.
                   got.Add(NumSamp & " " & YPt(NumSamp - 1) & " " & String.Join(",", Enumerable.Range(0, NumSamp).Select(Function(i) XPt(i))))
                   els = ElogDialog()
                   ' With a skip of 2 only two points are drawn, at Y -0.1 and -0.3, which are the
                   ' depths 4110 and 4130.
                   els.txtSkipDataPoint.Text = "2"
                   els.DrawElog()
                   got.Add(NumSamp & " " & String.Join(",", Enumerable.Range(0, NumSamp).Select(Function(i) YPt(i))))
                   els = ElogDialog()
                   ' A MinMeasuredDepth of 4120 leaves three points, 4120 to 4140, which are
                   ' placed at Y 0, -0.1 and -0.2.
                   MinDepth = 0 : MinMeasuredDepth = 4120
                   els.DrawElog()
                   got.Add(NumSamp & " " & String.Join(",", Enumerable.Range(0, NumSamp).Select(Function(i) YPt(i))))
                   els = ElogDialog()
                   ' This builds the same table as CSV: data lines beginning " 41" are trimmed and
                   ' their double spaces become commas. Capture must give the same five values.
                   Dim commas = File.ReadAllLines(DataSourceFile).Select(Function(l) If(l.StartsWith(" 41"), l.Trim().Replace("  ", ","), l)).ToArray()
                   els.txtSourceFile.Text = Ui.DataFile("E2.CSV", commas)
                   DataSourceFile = els.txtSourceFile.Text
                   els.cmdCaptureData.PerformClick()
                   got.Add(String.Join(",", els.cmbViewData.Items.Cast(Of String).Select(Function(v) v.Split(" "c).Last())))
               End Sub)
        Assert.Equal({"50,-999.25,70,80,90", "5 -0.4 0.75,0.75,1.05,1.2,1.35", "2 -0.1,-0.3", "3 0,-0.1,-0.2", "50,-999.25,70,80,90"}, got.ToArray())
    End Sub

    <Fact>
    Sub ElogSettingsAreSavedAndReadBackForTheChartHeader()
        Dim raw As String = Nothing
        Ui.Run(Sub()
                   Ui.Forms.FrmBugCAD.Show()
                   ElogDialog().cmdOK.PerformClick()
                   Dim again As New frmElogs
                   CurrentHeader = "Gamma Ray"
                   ' The new dialog finds the saved settings from the chart header alone, so
                   ' txtRawFileHeader comes back as GR.
                   again.GetElogAttribs()
                   raw = again.txtRawFileHeader.Text
               End Sub)
        Assert.Equal("GR", raw)
    End Sub

    ''' <summary>A label column of the ages in a BugWare file, on the scale 4100-4500.</summary>
    Friend Shared Function LabelDialog() As frmLabelColumn
        ' The scale runs from 4100 to 4500, with depth 4100 at the top of the column and no well
        ' shift.
        MinScale = 4100 : MaxScale = 4500 : MinDepth = 4100 : MultVert = 1 : MultSamp = 1 : ShiftWellValue = 0 : XOffset = 0
        DataSourceFile = Path.Combine(Ui.Folder, "Data", "W1.BWD")
        Dim lc As New frmLabelColumn With {.mycallerLabelColumn = Ui.Forms.FrmBugCAD}
        lc.txtLabelColumnHeader.Text = "Age"
        ' Ages start at 4050, 4250 and 4400; the first one lies above the scale top.
        lc.txtBW_AgeZoneSource.Text = Ui.DataFile("Ages.BWD", "@4050", "AGE: Pleistocene", ".", "@4250", "AGE: Pliocene", ".", "@4400", "AGE: Miocene", ".")
        lc.LoadBWfile()
        lc.AutoColor()
        Return lc
    End Function

    <Fact>
    Sub BugWareAgesLoadIntoTheGridWithTheirColoursAndTheLastBoxReachesTheScaleBottom()
        Dim rows As New List(Of String)
        Ui.Run(Sub()
                   Dim lc = LabelDialog()
                   For i = 0 To 2
                       ' Cells 0 to 3 hold top, bottom, name and colour. Each bottom is the next
                       ' row's top, the last bottom is 0, and AutoColor gives the colours 2, 3 and
                       ' 4.
                       rows.Add(String.Join("|", Enumerable.Range(0, 4).Select(Function(c) CStr(lc.dgvLabelGrid.Rows(i).Cells(c).Value))))
                   Next
                   lc.txtLabelColumnHeader.Text = ""
                   lc.optLoadAge.Checked = True
                   ' The 4100 block holds only a taxon line and a blank line, so it gives no row;
                   ' without AutoColor the colour cells stay empty.
                   lc.txtBW_AgeZoneSource.Text = Ui.DataFile("Short.BWD", "@4100", "=x [1", ".", "@4150", "", "AGE: Oligocene", ".", "@4450", "AGE: Eocene")
                   lc.LoadBWfile()
                   For i = 0 To 1
                       rows.Add(String.Join("|", Enumerable.Range(0, 4).Select(Function(c) CStr(lc.dgvLabelGrid.Rows(i).Cells(c).Value))))
                   Next
               End Sub)
        Assert.Equal({"4050|4250|Pleistocene|2", "4250|4400|Pliocene|3", "4400|0|Miocene|4", "4150|4450|Oligocene|", "4450|0|Eocene|"}, rows.ToArray())
    End Sub

    <Fact>
    Sub LabelColumnClipsAtTheScaleTopRotatesAndHandsOnOnlyItsOwnBoxes()
        Dim boxes As New List(Of String)
        Ui.Run(Sub()
                   Dim lc = LabelDialog()
                   ' Cell 9 of the Pliocene row is ticked, and row 5 holds text from an earlier
                   ' column that the draw must clear.
                   lc.dgvLabelGrid.Rows(1).Cells(9).Value = True
                   lc.txtLabelColumnWidth.Text = "0.7"
                   LabelBoxData(5, 0) = "from an earlier column"
                   lc.DrawLabelColumn()
                   For i = 0 To 5
                       ' Cells 2 and 4 hold top and bottom Y. Pleistocene is clipped to 0 at the
                       ' scale top, 4250 gives -1.5 and 4400 gives -3. Miocene's open bottom runs
                       ' to the scale bottom at -4, and rows 3 to 5 come back empty.
                       boxes.Add(LabelBoxData(i, 0) & " " & LabelBoxData(i, 2) & " " & LabelBoxData(i, 4) & " " & LabelBoxData(i, 10))
                   Next
                   boxes.Add(ColumnWidth & " " & RectWidth & " " & CurrentHeader)
                   ' With no width given, the column falls back to 0.5, both in box cell 5 and in
                   ' RectWidth.
                   lc.txtLabelColumnWidth.Text = ""
                   lc.DrawLabelColumn()
                   boxes.Add(LabelBoxData(0, 5) & " " & RectWidth)
               End Sub)
        Assert.Equal({"Pleistocene 0 -1.5 90", "Pliocene -1.5 -3 90", "Miocene -3 -4 90", "   ", "   ", "   ", "0.7 0.7 Age", "0.5 0.5"}, boxes.ToArray())
    End Sub

    <Fact>
    Sub LabelRowWithRotTickedByTheUserPastesRotated()
        Dim pasted As Object = Nothing
        Ui.Run(Sub()
                   Dim lc = LabelDialog()
                   lc.Show()
                   lc.dgvLabelGrid.Rows(1).Cells(9).Value = True
                   lc.dgvLabelGrid.CurrentCell = lc.dgvLabelGrid.Rows(1).Cells(0)
                   lc.cmdRowCopy.PerformClick()
                   lc.dgvLabelGrid.CurrentCell = lc.dgvLabelGrid.Rows(2).Cells(0)
                   lc.cmdRowPaste.PerformClick()
                   ' The Rot cell, ticked as True, is pasted into row 2 as the value 1.
                   pasted = lc.dgvLabelGrid.Rows(2).Cells(9).Value
               End Sub)
        Assert.Equal(1, pasted)
    End Sub

    <Fact>
    Sub LabelDefinitionKeepsItsXAndItsDefaultServesAnotherWell()
        Dim x As New List(Of String)
        Ui.Run(Sub()
                   Ui.Forms.FrmBugCAD.Show()
                   Dim lc = LabelDialog()
                   lc.Show()
                   lc.txtXCoord.Text = "4"
                   lc.chkSaveAsDefaultLabelBox.Checked = True
                   lc.cmdOK.PerformClick()
                   ' W1 is the prefix of the dialog's data file and W7 is another prefix; both
                   ' reads must give X 4.
                   For Each prefix In {"W1", "W7"}
                       DefinitionFile = DefinitionsFolder & prefix & " Age.CRV"
                       CurrentHeader = "Age"
                       Dim again As New frmLabelColumn With {.mycallerLabelColumn = Ui.Forms.FrmBugCAD}
                       again.ReadLabelColumnAttributes()
                       x.Add(again.txtXCoord.Text)
                   Next
               End Sub)
        Assert.Equal({"4", "4"}, x.ToArray())
    End Sub
End Class

Public Class ElogLabelBoxFileTests
    <Fact>
    Sub CurvesOnTheLastColumnStackTheirScaleLabelsFromTheShiftedStart()
        Dim positions As New List(Of Double)
        Ui.Run(Sub()
                   ' With the well shifted by 1, a second curve drawn on the last column puts its
                   ' scale labels at Y -0.5; the shift is reset afterwards.
                   ShiftWellValue = 1
                   ElogLabelBoxTests.ElogDialog().DrawElog()
                   Dim again = ElogLabelBoxTests.ElogDialog()
                   again.chkDrawOnLastCol.CheckState = CheckState.Checked
                   again.DrawElog()
                   positions.Add(Math.Round(Current_Y_ScalePos, 2))
                   ShiftWellValue = 0
               End Sub)
        Assert.Equal({-0.5}, positions.ToArray())
    End Sub

    <Fact>
    Sub ElogAndLabelFilesThatCannotBeReadOrChosenLeaveTheDialogsWorking()
        Dim seen As New List(Of String)
        Dim shown = Ui.Run(Sub()
                               Dim els = ElogLabelBoxTests.ElogDialog()
                               ' Blank.LAS has an empty line inside its curve section, which gives
                               ' "Blank lines not allowed"; Cut.LAS ends inside that section. Both
                               ' files must be free after capture.
                               For Each las In {Ui.DataFile("Blank.LAS", "~Curve Information", "#MNEM", "#----", "#", "", "GR  .GAPI : Gamma Ray", "~A", " 4100  50"),
                                                Ui.DataFile("Cut.LAS", "~Curve Information", "#MNEM")}
                                   els.txtSourceFile.Text = las
                                   DataSourceFile = las
                                   els.cmdCaptureData.PerformClick()
                                   seen.Add(Ui.IsFree(las).ToString())
                               Next
                               File.WriteAllText(DefinitionsFolder & "Gamma Ray.elg", "[txtNullVal]" & vbCrLf & "-1" & vbCrLf)
                               CurrentHeader = "Gamma Ray"
                               ' The settings are read while their file is locked.
                               Ui.WhileLocked(DefinitionsFolder & "Gamma Ray.elg", Sub() els.GetElogAttribs())
                               ' A cancelled browse keeps Cut.LAS as the source.
                               Ui.Browse(els.cmdBrowse, els.OpenFileDialog1, Nothing)
                               seen.Add(Path.GetFileName(els.txtSourceFile.Text))

                               Dim lc = ElogLabelBoxTests.LabelDialog()
                               lc.Show()
                               Ui.Browse(lc.cmdBW_AgeZoneSourcefile, lc.OpenFileDialog1, Nothing)
                               seen.Add(Path.GetFileName(lc.txtBW_AgeZoneSource.Text))
                               ' A missing BugWare file gives "Error Loading BugWare labels", the
                               ' fourth message.
                               lc.txtBW_AgeZoneSource.Text = Path.Combine(Ui.Folder, "Data", "Gone.BWD")
                               lc.LoadBWfile()
                               DataSourceFile = ""
                               lc.cmdOK.PerformClick()
                               DefinitionFile = DefinitionsFolder & "W1 Weights.CRV"
                               ' An empty line weight value reads back as 20.
                               File.WriteAllText(DefinitionFile, "[User Line Weight]" & vbCrLf & "" & vbCrLf)
                               lc.ReadLabelColumnAttributes()
                               seen.Add(lc.cmbLineWeights.Text)
                               Dim chronostrat = ChronostratFolder
                               ChronostratFolder = Ui.Folder & "Lookup" & Path.DirectorySeparatorChar
                               Directory.CreateDirectory(ChronostratFolder)
                               ' The colour lookup contains a line with no commas, and AutoColor
                               ' must still release the file.
                               File.WriteAllText(ChronostratFolder & "Age Event Color Lookup.txt", "Pliocene,Pliocene,3" & vbCrLf & "Miocene" & vbCrLf)
                               lc.AutoColor()
                               seen.Add(Ui.IsFree(ChronostratFolder & "Age Event Color Lookup.txt").ToString())
                               ChronostratFolder = chronostrat
                           End Sub)
        Assert.Equal({"True", "True", "Cut.LAS", "Ages.BWD", "20", "True"}, seen.ToArray())
        ' There are five messages in all: the first comes from the blank LAS line and the fourth
        ' from the missing label file.
        Assert.Equal(5, shown.Count)
        Assert.StartsWith("Blank lines not allowed", shown(0))
        Assert.StartsWith("Error Loading BugWare labels", shown(3))
    End Sub
End Class
