''' <summary>
''' Stand-in for the CAD drawing program that owns FrmBugCAD and takes each computed column into
''' its drawing, a host that is not rebuilt here. FrmBugCAD.doSmth1 points at TakeColumn, which
''' writes to standard output what the column just computed into Module1 and changes nothing.
''' </summary>
Module CadDrawing
    Sub TakeColumn()
        Dim i As Integer
        Console.WriteLine("[" & EntityType & "]")
        Select Case EntityType
            Case "Scale"
                For i = 1 To NumberOfScales - 1
                    Console.WriteLine(ScaleTextValues(i) & " at " & ScaleXvalue & ", " & ScaleYvalues(i))
                Next
            Case "Sample Depths"
                For i = 0 To NumSamp - 1
                    Console.WriteLine(If(SourceIsFeetOrMeters = "FEET", Samples_Feet(i), Samples_Meters(i)))
                Next
            Case "Abundance Column"
                Console.WriteLine(CurrentHeader & " (" & CurrentCurveStyle & ")")
                For i = 0 To NumSamp + 1
                    Console.WriteLine(XPt(i) & ", " & YPt(i))
                Next
            Case "Biostrat"
                For i = 0 To BiostratArray_Count - 1
                    Console.WriteLine(BiostratArray(i) & " at " & XPt(i) & ", " & YPt(i))
                Next
            Case "Label Boxes"
                For i = 0 To NumLabelRows - 1
                    Console.WriteLine(String.Join(" | ", Enumerable.Range(0, 11).Select(Function(c) LabelBoxData(i, c))))
                Next
            Case "Well Header Info"
                Console.WriteLine(MainWellHeaderCaption)
                For i = 0 To 7
                    Console.WriteLine(WellHeaderInfo(i))
                Next
            Case "Framing", "Overall Frame"
                If EntityType = "Overall Frame" Then Console.WriteLine(CurrentHeader)
                Console.WriteLine("Rectangle " & RectXval & ", " & RectYval & " size " & RectWidth & " x " & RectHeight)
        End Select
    End Sub
End Module
