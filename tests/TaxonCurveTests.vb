Public Class TaxonCurveTests
    Shared ReadOnly Well As String = Path.Combine(Ui.Folder, "Data", "W1.BWD")

    ''' <summary>A taxon dialog on the shipped well, with the scale 4100-4500 of that well.</summary>
    Friend Shared Function Dialog(header As String) As frmTaxonCurve
        MinScale = 4100 : MaxScale = 4500 : MinDepth = 4100 : MultVert = 1 : MultSamp = 1 : DoTVD = False
        XOffset = 0 : MaxYCoord = -4.2
        DataSourceFile = Well
        Dim tx As New frmTaxonCurve With {.mycallerTaxonCurve = Ui.Forms.FrmBugCAD}
        tx.txtSourceFile.Text = Well
        tx.cmbExistingCurves.Text = header
        Return tx
    End Function

    Shared Function Points() As String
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
        Assert.Equal("Globigerina bulloides            0/0 0.75/75 0.8/80 0.5/50 0/0", captured)
    End Sub

    <Fact>
    Sub ExistingCurvesListHoldsOnlyCurveHeadersAndEachLoads()
        Dim curves As String() = Nothing
        Dim shown = Ui.Run(Sub()
                               Dim tx = Dialog("")
                               CurrentExtension = ".BWD"
                               tx.BWorCSVframe()
                               tx.Show()
                               curves = tx.cmbExistingCurves.Items.Cast(Of String).ToArray()
                               For i = 0 To curves.Length - 1
                                   tx.cmbExistingCurves.SelectedIndex = i
                               Next
                           End Sub)
        Assert.Contains("Globigerina bulloides", curves)
        Assert.DoesNotContain("Header", curves)
        Assert.Empty(shown)
    End Sub

    <Fact>
    Sub AppliedDefinitionIsReadBackWholeAndDrawnAsTheDialogShowedIt()
        Dim read As New List(Of String)
        Ui.Run(Sub()
                   Dim tx = Dialog("Uvigerina")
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
                   read.Add(Points())
                   Dim defaults = Dialog("")
                   defaults.ReadDefaultCurveAttribs()
                   read.Add(defaults.txtCurveFillColor.Text)
               End Sub)
        Assert.Equal({"True 255_0_0 Uvigerina peregrina", "0/0 0.25/25 0.2/20 0.5/50 0/0", "255_0_0"}, read.ToArray())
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
        Assert.Equal({"3/0 3.5/12 3.5/20 3.4/8 3/0 12", "3/0 3.5/10 3.5/40 3/0"}, drawn.ToArray())
    End Sub

    <Fact>
    Sub MaxHorizontalScaleKeepsTheTypedWholeNumber()
        Dim shown As List(Of String) = Nothing
        Dim kept As String = Nothing
        shown = Ui.Run(Sub()
                           Dim tx As New frmTaxonCurve
                           tx.txtMaxHorizScale.Text = "11"
                           kept = tx.txtMaxHorizScale.Text
                       End Sub)
        Assert.Equal("11", kept)
        Assert.Empty(shown)
    End Sub
End Class
