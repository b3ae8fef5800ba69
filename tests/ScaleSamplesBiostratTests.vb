Public Class ScaleSamplesBiostratTests
    Shared ReadOnly Well As String = Path.Combine(Ui.Folder, "Data", "W1.BWD")

    ''' <summary>A survey of eleven stations, MD 4000 to 5000, whose TVD is nine tenths of MD.</summary>
    Shared Function Survey() As String
        Return Ui.DataFile("W1.TVD", Enumerable.Range(0, 11).Select(Function(k) String.Format("{0,10}{1,10}", 4000 + 100 * k, 3600 + 90 * k)).ToArray())
    End Function

    <Fact>
    Sub ScaleReadsWellsRoundsToCoverTheDataAndWritesItsDefinition()
        Dim found As New List(Of String)
        Ui.Run(Sub()
                   Dim sc As New frmScale
                   For Each source In {Well, Ui.DataFile("W2.CSV", "Depth,Count", "4150,3", "4480,5")}
                       DataSourceFile = source
                       AutoVerticleScale = True
                       DoTVD = False
                       MaxYCoord = 0
                       MultVert = 1
                       sc.GetScale()
                       found.Add(String.Join("|", WellPrefix, MinScale, MaxScale, Math.Round(MaxYCoord, 2)))
                   Next
                   DefinitionFile = DefinitionsFolder & "W2 Scale.CRV"
                   sc.txtHeader.Text = "Scale"
                   sc.WriteScaleAttributes()
                   sc.DrawScaleNow()
                   found.Add(ScaleTextValues(NumberOfScales - 1))
               End Sub)
        Assert.Equal({"W1|4100|4500|-4.2", "W2|4100|4500|-4.2", " 4400"}, found.ToArray())
        Assert.Contains("[txtLastOnScale]" & Environment.NewLine & "4500", File.ReadAllText(Ui.Folder & "Definitions/W2 Scale.CRV"))
    End Sub

    <Fact>
    Sub DirectionalWellConvertsTheScaleToTrueVerticalDepth()
        Dim limits As String = Nothing
        Ui.Run(Sub()
                   Dim sc As New frmScale
                   DataSourceFile = Well
                   TVDFile = Survey()
                   AutoVerticleScale = True
                   DoTVD = True
                   sc.GetScale()
                   DoTVD = False
                   limits = MinScale & "-" & MaxScale
               End Sub)
        Assert.Equal("3700-4100", limits)
    End Sub

    <Fact>
    Sub SampleColumnListsEverySampleOfAWellFileAndOfACsvInItsUnits()
        Dim counts As New List(Of String)
        Ui.Run(Sub()
                   Dim sm As New frmSamples
                   SourceIsFeetOrMeters = "FEET"
                   sm.txtSourceFile.Text = Well
                   sm.LoadSamples()
                   counts.Add(NumSamp & ":" & Samples_Feet(NumSamp - 1))
                   SourceIsFeetOrMeters = "METERS"
                   sm.txtSourceFile.Text = Ui.DataFile("W3.CSV", "Depth,Count", "1200,3", "1300,5", "1400,1")
                   sm.LoadSamples()
                   counts.Add(NumSamp & ":" & Samples_Meters(NumSamp - 1))
                   SourceIsFeetOrMeters = "FEET"
               End Sub)
        Assert.Equal({"3:4450", "3:1400"}, counts.ToArray())
    End Sub

    <Fact>
    Sub BiostratListsEachTopAtItsDepthInItsColumnOnStraightAndDirectionalWells()
        Dim tops As New List(Of String)
        Ui.Run(Sub()
                   Dim bs As New frmBiostrat
                   MinScale = 4100 : MaxScale = 4500 : MinDepth = 4100 : MultVert = 1 : MultSamp = 1 : ShiftWellValue = 0
                   XOffset = 2
                   CurrentTextColorIndex = 0
                   DataSourceFile = Well
                   bs.DrawBiostrat()
                   For i = 0 To BiostratArray_Count - 1
                       tops.Add(BiostratArray(i) & "@" & XPt(i) & "," & Math.Round(YPt(i), 2))
                   Next
                   tops.Add("colour " & CurrentTextColorIndex)
                   Dim sc As New frmScale
                   TVDFile = Survey()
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
