Public Class ElogLabelBoxTests
    Shared Function Las() As String
        Return Ui.DataFile("E1.LAS", "~Version", " VERS. 2.0 :", "~Well", " NULL. -999.25 :", "~Curve Information",
                           "#MNEM.UNIT  API CODE  Curve Description", "#---------  --------  -----------------",
                           "DEPT.FT  : Depth", "GR  .GAPI : Gamma Ray", "ILD .OHMM : Deep resistivity", "~A  DEPT  GR  ILD",
                           " 4100  50  1.0", " 4110  -999.25  2.0", " 4120  70  3.0", " 4130  80  4.0", " 4140  90  5.0")
    End Function

    ''' <summary>An e-log dialog on the LAS file with GR picked from the curve list, for the chart header Gamma Ray.</summary>
    Friend Shared Function ElogDialog() As frmElogs
        MinDepth = 4100 : MaxDepth = 4140 : MultVert = 1 : XOffset = 0
        DataSourceFile = Las()
        CurrentHeader = "Gamma Ray"
        Dim els As New frmElogs With {.mycallerElogs = Ui.Forms.FrmBugCAD}
        els.Show()
        els.txtSourceFile.Text = DataSourceFile
        els.txtNullVal.Text = "-999.25"
        els.lstElogHeaders.Items.AddRange({"DEPT", "GR", "ILD"})
        els.lstElogHeaders.SelectedIndex = 1
        els.cmbElogChartHeader.Text = "Gamma Ray"
        Return els
    End Function

    <Fact>
    Sub ChosenCurveIsCapturedWithNullsFilledAndDrawnToTheBottomSample()
        Dim got As New List(Of String)
        Ui.Run(Sub()
                   Dim els = ElogDialog()
                   els.cmdCaptureData.PerformClick()
                   got.Add(String.Join(",", els.cmbViewData.Items.Cast(Of String).Select(Function(v) v.Split(" "c).Last())))
                   els.DrawElog()
                   got.Add(NumSamp & " " & YPt(NumSamp - 1) & " " & String.Join(",", Enumerable.Range(0, NumSamp).Select(Function(i) XPt(i))))
                   els = ElogDialog()
                   els.txtSkipDataPoint.Text = "2"
                   els.DrawElog()
                   got.Add(NumSamp & " " & String.Join(",", Enumerable.Range(0, NumSamp).Select(Function(i) YPt(i))))
               End Sub)
        Assert.Equal({"50,-999.25,70,80,90", "5 -0.4 0.75,0.75,1.05,1.2,1.35", "2 -0.1,-0.3"}, got.ToArray())
    End Sub

    <Fact>
    Sub ElogSettingsAreSavedAndReadBackForTheChartHeader()
        Dim raw As String = Nothing
        Ui.Run(Sub()
                   Ui.Forms.FrmBugCAD.Show()
                   ElogDialog().cmdOK.PerformClick()
                   Dim again As New frmElogs
                   CurrentHeader = "Gamma Ray"
                   again.GetElogAttribs()
                   raw = again.txtRawFileHeader.Text
               End Sub)
        Assert.Equal("GR", raw)
    End Sub

    ''' <summary>A label column of the ages in a BugWare file, on the scale 4100-4500.</summary>
    Friend Shared Function LabelDialog() As frmLabelColumn
        MinScale = 4100 : MaxScale = 4500 : MinDepth = 4100 : MultVert = 1 : MultSamp = 1 : ShiftWellValue = 0 : XOffset = 0
        DataSourceFile = Path.Combine(Ui.Folder, "Data", "W1.BWD")
        Dim lc As New frmLabelColumn With {.mycallerLabelColumn = Ui.Forms.FrmBugCAD}
        lc.txtLabelColumnHeader.Text = "Age"
        lc.txtBW_AgeZoneSource.Text = Ui.DataFile("Ages.BWD", "@4050", "AGE: Pleistocene", ".", "@4250", "AGE: Pliocene", ".", "@4400", "AGE: Miocene", ".")
        lc.LoadBWfile()
        lc.AutoColor()
        Return lc
    End Function

    <Fact>
    Sub BugWareAgesLoadIntoTheGridWithTheirColours()
        Dim rows As New List(Of String)
        Ui.Run(Sub()
                   Dim lc = LabelDialog()
                   For i = 0 To 2
                       rows.Add(String.Join("|", Enumerable.Range(0, 4).Select(Function(c) CStr(lc.dgvLabelGrid.Rows(i).Cells(c).Value))))
                   Next
               End Sub)
        Assert.Equal({"4050|4250|Pleistocene|2", "4250|4400|Pliocene|3", "4400|4400|Miocene|4"}, rows.ToArray())
    End Sub

    <Fact>
    Sub LabelColumnClipsAtTheScaleTopRotatesAndHandsOnOnlyItsOwnBoxes()
        Dim boxes As New List(Of String)
        Ui.Run(Sub()
                   Dim lc = LabelDialog()
                   lc.dgvLabelGrid.Rows(1).Cells(9).Value = True
                   lc.txtLabelColumnWidth.Text = "0.7"
                   LabelBoxData(5, 0) = "from an earlier column"
                   lc.DrawLabelColumn()
                   For i = 0 To 5
                       boxes.Add(LabelBoxData(i, 0) & " " & LabelBoxData(i, 2) & " " & LabelBoxData(i, 4) & " " & LabelBoxData(i, 10))
                   Next
                   boxes.Add(ColumnWidth & " " & RectWidth & " " & CurrentHeader)
               End Sub)
        Assert.Equal({"Pleistocene 0 -1.5 90", "Pliocene -1.5 -3 90", "Miocene -3 -3 90", "   ", "   ", "   ", "0.7 0.7 Age"}, boxes.ToArray())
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
