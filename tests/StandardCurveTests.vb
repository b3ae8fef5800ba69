''' <summary>
''' Tests the standard curve dialog. Species builds species lines with fixed columns, and Dialog
''' writes them to a data file, resets the shared scale and user globals, deletes saved .crv
''' definitions and shows a form. Each test then clicks options or calls CaptureData,
''' ReadCurveAttributes or DrawCurveNow. It compares the shared arrays XPt, YPt, PreviewX and
''' PreviewY, saved files, or the list Ui.Run returns. DefaultUser, DoTVD and MultCurveBy are
''' shared, so tests that change them rely on Dialog to reset them.
''' </summary>
Public Class StandardCurveTests
    ''' <summary>A species line: its count after "[", its type code from column 53.</summary>
    Shared Function Species(sign As String, name As String, count As Integer, code As String) As String
        ' With "=", "Calc A", 10 and "01": sign plus padded name fill 33 characters, "[10]" brings
        ' the line to 37, PadRight(52) pads it, and the code starts at character 53. An empty code
        ' leaves a 52-character line.
        Return (sign & name.PadRight(32) & "[" & count & "]").PadRight(52) & code
    End Function

    ''' <summary>
    ''' At 4150 the "=" lines total 35 (10 + 20 + 5), and the "-" line's 3 is kept apart. At 4250
    ''' the total is 11, and New E is the only name not seen before.
    ''' </summary>
    Shared ReadOnly Counts As String() = {
        "@4150", Species("=", "Calc A", 10, "01"), Species("=", "Plank B", 20, "02"), Species("=", "Aren C", 5, "03SH"), Species("-", "Cretaceous D", 3, ""), ".",
        "@4250", Species("=", "Calc A", 4, "01"), Species("=", "New E", 7, "02"), "."}

    ''' <summary>A standard curve dialog, shown, on a well of the given lines and the scale 4100-4500.</summary>
    Friend Shared Function Dialog(ParamArray lines As String()) As frmStandardCurve
        ' A fixed scale of 4100 to 4500 with unit multipliers makes depth 4150 plot at y -0.5 in
        ' the later checks.
        MinScale = 4100 : MaxScale = 4500 : MinDepth = 4100 : MaxDepth = 4500 : MultVert = 1 : MultSamp = 1
        XOffset = 0 : MaxYCoord = -4.2 : DoTVD = False : DefaultUser = "" : MultCurveBy = 1
        DataSourceFile = Ui.DataFile("Std.BWD", lines)
        ' Without this, a curve saved by an earlier test would be read back into this one.
        Array.ForEach(Directory.GetFiles(DefinitionsFolder, "*.crv"), AddressOf File.Delete)
        Dim st As New frmStandardCurve With {.mycallerStandardCurve = Ui.Forms.FrmBugCAD}
        st.txtSourceFile.Text = DataSourceFile
        st.Show()
        Return st
    End Function

    <Fact>
    Sub EachCurveButtonSetsItsHeaderAndCapturesItsCount()
        Dim values As New List(Of String)
        Ui.Run(Sub()
                   Dim st = Dialog(Counts)
                   For Each button In {st.optTotalAbundance, st.optTotalPlanktic, st.optTotalBenthic, st.optTotalArenaceous, st.optTotalCalcBenthic,
                                       st.optSimpleDiversity, st.optRewK, st.optShelfRestricted, st.optNewTops}
                       button.PerformClick()
                       st.CaptureData()
                       ' The closing points XPt(0) and XPt(NumSamp + 1) are 0, and the last y is
                       ' MaxYCoord -4.2, so the outline returns to the axis.
                       values.Add(st.txtHeader.Text & " " & PreviewX(1) & "/" & PreviewX(2) & " " & XPt(0) & "," & XPt(NumSamp + 1) & "," & YPt(NumSamp + 1))
                   Next
                   st.optTotalPlanktic.PerformClick()
                   ' As a percent of total, 20 planktic of 35 at 4150 is 57.14, recorded as 57.
                   st.chkPercentToTotal.Checked = True
                   st.CaptureData()
                   values.Add("% " & PreviewX(1))
               End Sub)
        ' Diversity counts the "=" names (3 and 2), and reworked counts only the "-" line. Shelf
        ' finds SH in 03SH. New tops counts Calc A, Plank B and Aren C, then only New E.
        Assert.Equal({"Total Abundance 35/11 0,0,-4.2", "Total Planktic 20/7 0,0,-4.2", "Total Benthic 15/4 0,0,-4.2", "Total Arenaceous 5/0 0,0,-4.2",
                      "Total Calc Benthic 10/4 0,0,-4.2", "Simple Diversity 3/2 0,0,-4.2", "Reworked Cretaceous 3/0 0,0,-4.2", "Shelf Restricted 5/0 0,0,-4.2",
                      "New Tops 3/1 0,0,-4.2", "% 57"}, values.ToArray())
    End Sub

    <Fact>
    Sub NewTopsPlotsTheNamesNewAtEachDepth()
        Dim points As New List(Of String)
        Ui.Run(Sub()
                   Dim st = Dialog(Counts)
                   st.optNewTops.PerformClick()
                   st.CaptureData()
                   points.Add(String.Join(" ", Enumerable.Range(0, NumSamp + 2).Select(Function(i) XPt(i) & "," & YPt(i))))
                   points.Add(String.Join(" ", Enumerable.Range(0, NumSamp + 2).Select(Function(i) PreviewX(i) & ":" & PreviewY(i))))
                   points.Add(String.Join(",", st.cmbViewData.Items.Cast(Of String)))
                   st.chkAutoMaxScale.CheckState = CheckState.Checked
                   points.Add(st.txtMaxHorizScale.Text)
               End Sub)
        ' A count of 3 plots at x 0.03. The preview row starts at 4100 and ends at 4500 with value
        ' 0. Auto max scale takes the largest value, 3.
        Assert.Equal({"0,0 0.03,-0.5 0.01,-1.5 0,-4.2", "0:4100 3:4150 1:4250 0:4500", "4150  3,4250  1", "3"}, points.ToArray())
    End Sub

    <Fact>
    Sub CurveReopensWithTheButtonItWasSavedFromForEachUser()
        Dim selected As New List(Of Boolean)
        Ui.Run(Sub()
                   Dim st = Dialog(Counts)
                   st.optShelfRestricted.PerformClick()
                   st.cmdOK.PerformClick()
                   DefaultUser = "PELBENEX"
                   st = New frmStandardCurve With {.mycallerStandardCurve = Ui.Forms.FrmBugCAD}
                   st.Show()
                   st.optPELBENEX_TotPlank.PerformClick()
                   st.cmdOK.PerformClick()
                   For Each user In {"", "PELBENEX"}
                       DefaultUser = user
                       ' A fresh form per user reads the .crv named by its header. Each user gets
                       ' back the option saved under that user, and the plain planktic option is
                       ' never selected.
                       Dim again As New frmStandardCurve
                       again.txtHeader.Text = If(user = "", "Shelf Restricted", "Total Planktic")
                       again.ReadCurveAttributes()
                       selected.AddRange({again.optShelfRestricted.Checked, again.optPELBENEX_TotPlank.Checked, again.optTotalPlanktic.Checked})
                   Next
                   DefaultUser = ""
                   ' This definition has only a header and no option entry, so CurveType comes
                   ' from the option whose text matches the header.
                   File.WriteAllText(DefinitionsFolder & "Total Calc Benthic.crv", "[Curve Header]" & vbCrLf & "Total Calc Benthic" & vbCrLf)
                   Dim calc As New frmStandardCurve
                   calc.txtHeader.Text = "Total Calc Benthic"
                   calc.ReadCurveAttributes()
                   selected.Add(CurveType = calc.optTotalCalcBenthic.Text)
               End Sub)
        Assert.Equal({True, False, False, False, True, False, True}, selected.ToArray())
    End Sub

    <Fact>
    Sub TypeIdTypedIntoTheBoxesIsSearchedAtItsPositionAndSavedSo()
        Dim found As New List(Of String)
        Ui.Run(Sub()
                   Dim st = Dialog(Counts)
                   st.txtHeader.Text = "Shelf code"
                   ' S and H in boxes 3 and 4 match only Aren C's 03SH at those positions, giving
                   ' 5.
                   st.txtTypeID_3.Text = "S"
                   st.txtTypeID_4.Text = "H"
                   st.CaptureData()
                   found.Add(CStr(PreviewX(1)))
                   st.cmdOK.PerformClick()
                   ' The saved line keeps each box at its position and turns empty boxes into
                   ' spaces.
                   found.Add(File.ReadAllLines(DefinitionsFolder & "Shelf code.crv").SkipWhile(Function(l) l <> "[Type ID Digits]").ElementAt(1))
               End Sub)
        Assert.Equal({"5", "  SH      "}, found.ToArray())
    End Sub

    <Fact>
    Sub DefinitionSavedWithAutoMaxScaleReopensAndDrawsFinitePoints()
        Dim result As New List(Of String)
        Ui.Run(Sub()
                   Dim st = Dialog(Counts)
                   st.optTotalAbundance.PerformClick()
                   st.chkAutoMaxScale.CheckState = CheckState.Checked
                   result.Add(st.txtMaxHorizScale.Text)
                   st.optHistogram.Checked = True
                   st.cmdOK.PerformClick()
                   ' Even with MultCurveBy at 0, the reloaded definition restores auto max scale,
                   ' so 35 still plots at x 1. The histogram option is reported as BARS.
                   MultCurveBy = 0
                   Dim again As New frmStandardCurve With {.mycallerStandardCurve = Ui.Forms.FrmBugCAD}
                   again.txtSourceFile.Text = DataSourceFile
                   again.Show()
                   again.txtHeader.Text = "Total Abundance"
                   again.DrawCurveNow()
                   result.Add(again.chkAutoMaxScale.Checked & " " & Math.Round(XPt(1), 3) & " " & CurrentCurveStyle)
               End Sub)
        Assert.Equal({"35", "True 1 BARS"}, result.ToArray())
    End Sub

    <Fact>
    Sub AutoMaxScaleOfElevenEndsWithEleven()
        Dim scale As String = Nothing
        Ui.Run(Sub()
                   ' A single total of 11 must come back as a scale of exactly 11.
                   Dim st = Dialog("@4150", Species("=", "Calc A", 11, "01"), ".")
                   st.txtHeader.Text = "Total Abundance"
                   st.chkAutoMaxScale.CheckState = CheckState.Checked
                   scale = st.txtMaxHorizScale.Text
               End Sub)
        Assert.Equal("11", scale)
    End Sub

    <Fact>
    Sub BlankLinesAndAnUnclosedLastSampleAreReadForEveryCurve()
        Dim shown As List(Of String) = Nothing
        Dim values As New List(Of String)
        shown = Ui.Run(Sub()
                           ' Blank lines, and a last sample with no closing ".", still give 2
                           ' samples: totals 30 and 11, new tops 2 and 1.
                           Dim st = Dialog("@4150", Species("=", "Calc A", 10, "01"), "", Species("=", "Plank B", 20, "02"), ".", "", "@4250", Species("=", "Calc A", 4, "01"), Species("=", "New E", 7, "02"))
                           For Each header In {"Total Abundance", "New Tops"}
                               st.txtHeader.Text = header
                               st.CaptureData()
                               values.Add(NumSamp & ":" & PreviewX(1) & "/" & PreviewX(2))
                           Next
                           values.Add(Ui.IsFree(DataSourceFile).ToString())
                       End Sub)
        Assert.Equal({"2:30/11", "2:2/1", "True"}, values.ToArray())
        Assert.Empty(shown)
    End Sub

    <Fact>
    Sub PelbenexButtonsShowForThatUserOnly()
        Dim visible As New List(Of Boolean)
        Ui.Run(Sub()
                   ' DefaultUser is taken when the form is built, because it is reset before
                   ' either Show.
                   DefaultUser = "PELBENEX"
                   Dim forPelbenex As New frmStandardCurve
                   DefaultUser = ""
                   Dim forOthers As New frmStandardCurve
                   forPelbenex.Show()
                   forOthers.Show()
                   visible.AddRange({forPelbenex.optPELBENEX_Shelf.CanSelect, forPelbenex.optTotalAbundance.Visible, forOthers.optPELBENEX_Shelf.Visible, forOthers.optTotalAbundance.CanSelect})
               End Sub)
        Assert.Equal({True, False, False, True}, visible.ToArray())
    End Sub

    <Fact>
    Sub DirectionalWellLeavesOutSamplesOutsideTheSurvey()
        Dim values As New List(Of String)
        Ui.Run(Sub()
                   Dim st = Dialog("@4150", Species("=", "Calc A", 10, "01"), ".", "@4250", Species("=", "New E", 4, "02"), ".", "@5100", Species("=", "Plank Z", 9, "02"), ".")
                   TVDFile = ScaleSamplesBiostratTests.Survey()
                   ' The survey is loaded before DoTVD is set. Depths 4150 and 4250 become 3735
                   ' and 3825, and the 5100 sample is dropped.
                   Call New frmScale().LoadTVD()
                   DoTVD = True
                   For Each header In {"Total Abundance", "New Tops"}
                       st.txtHeader.Text = header
                       st.CaptureData()
                       values.Add(NumSamp & ":" & PreviewX(1) & "@" & PreviewY(1) & "/" & PreviewX(2) & "@" & PreviewY(2))
                   Next
                   DoTVD = False
               End Sub)
        Assert.Equal({"2:10@3735/4@3825", "2:1@3735/1@3825"}, values.ToArray())
    End Sub

    <Fact>
    Sub FilesThatCannotBeReadAndACancelledColourLeaveTheCurveSettings()
        Dim kept As New List(Of String)
        Dim shown = Ui.Run(Sub()
                               ' This is one unclosed sample of 801 species. The file must still
                               ' be released after capture.
                               Dim st = Dialog(Enumerable.Range(0, 801).Select(Function(k) Species("=", "Taxon " & k, 1, "01")).Prepend("@4150").ToArray())
                               st.txtHeader.Text = "New Tops"
                               st.CaptureData()
                               kept.Add(Ui.IsFree(DataSourceFile).ToString())
                               File.WriteAllText(DefinitionsFolder & "Locked.crv", "[txtHatchColorIndex]" & vbCrLf & "255_0_0" & vbCrLf)
                               st.txtHeader.Text = "Locked"
                               ' A read while the file is locked raises the second message checked
                               ' at the end.
                               Ui.WhileLocked(DefinitionsFolder & "Locked.crv", Sub() st.ReadCurveAttributes())
                               st.ReadCurveAttributes()
                               ' ShowDialog blocks, so the cancel click is queued through Ui.Later
                               ' and reached through the private cancelButton field. Cancelling
                               ' keeps the text Red.
                               Ui.Later(Sub() CType(GetType(ColorDialog).GetField("cancelButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(st.ColorDialog1), Button).PerformClick())
                               st.cmdPickCurveFillColor.PerformClick()
                               kept.Add(st.txtCurveFillColor.Text)
                               ' A browse that returns Nothing leaves both the source box and
                               ' DataSourceFile on Std.BWD.
                               Ui.Browse(st.cmdBrowse, st.OpenFileDialog1, Nothing)
                               kept.Add(Path.GetFileName(st.txtSourceFile.Text) & " " & Path.GetFileName(DataSourceFile))
                           End Sub)
        Assert.Equal({"True", "Red", "Std.BWD Std.BWD"}, kept.ToArray())
        Assert.Equal(2, shown.Count)
        Assert.StartsWith("Error reading Standard Curve attributes", shown(1))
    End Sub
End Class
