Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Math
Imports System.Drawing

Imports CADImport
Imports CADImport.Other
Imports CADImport.Helper
Imports CADImport.Common
Imports CADImport.Points
Imports CADImport.Dxf
Imports CADImport.Mapping

Partial Friend Class frmTaxonCurve
    Inherits System.Windows.Forms.Form

    Sub GetBWCurveData()
        Dim TextLine As String
        Dim SpDataLine As String
        Dim TaxonName As String
        Dim Ival As Integer
        Dim NumberOfTaxon As Short
        Dim TotalTaxon As Integer
        Dim i As Short
        Dim TaxonToFind As String
        Dim TaxonFound As String
        Dim SampleValue As Integer
        Dim FoundPos As Short

        On Error GoTo L0

        If Not (System.IO.File.Exists(DataSourceFile)) Then
            MsgBox("Data Source File not found: " & DataSourceFile)
            Exit Sub
        End If
        ' A zero multiplier would collapse every depth to MinDepth, so 1 is used instead.
        If MultSamp = 0 Then MultSamp = 1
        ' The same width DrawCurveNow gives the column, so the points fit it.
        ColumnWidthFactor = DrawnColumnWidth()

        'Clear previous data in the array
        Array.Clear(YPt, 0, YPt.Length)
        ' ActualXValue must hold at least 999 entries for this reset.
        For i = 0 To 998
            ActualXValue(i) = 0
        Next i
        Array.Clear(XPt, 0, XPt.Length)
        Array.Clear(PreviewX, 0, PreviewX.Length)
        Array.Clear(PreviewY, 0, PreviewY.Length)
        NumSelected = 0

        AutoMaxScale = 1

        If VB.Trim(cmbExistingCurves.Text) <> "" Then _
                            CurveHeader = VB.Trim(cmbExistingCurves.Text)
        '************Process if no variables added to list ****************
        If lstTaxaInGroup.Items.Count = 0 Then
            ' With no taxa chosen, the current header is used as the only taxon name to match.
            lstTaxaInGroup.Items.Add(CurrentHeader)
        End If
        XPt(0) = XOffset + ColumnOffset
        YPt(0) = 0
        NumSamp = 0
        Dim srcFile As System.IO.StreamReader
        srcFile = New System.IO.StreamReader(DataSourceFile)
        Do While srcFile.Peek <> -1
            TextLine = srcFile.ReadLine()
            ' A blank line would make Substring(0, 1) throw, so every line read is padded with
            ' spaces first.
            TextLine = TextLine & "        "
            If TextLine.Substring(0, 1) = "@" Then
                SpDataLine = VB.Trim(Mid(TextLine, 2))
                ' MinDepth is taken from MinScale at the first sample, so Y values are measured
                ' from the top of the scale.
                If NumSamp = 0 Then MinDepth = Val(MinScale)
                SampleValue = 0
                TotalTaxon = 0
                Ival = 0
                NumberOfTaxon = 0
                '*******************below converts from md to tvd if necessary******************
                If DoTVD = True Then
                    ' A measured depth is turned into true vertical depth by linear interpolation
                    ' between the survey points that bracket it. Example: MD 1050 between MD
                    ' 1000/1100 with TVD 950/1040 gives fraction 0.5 and TVD 995. A sample is
                    ' counted only when such a bracket is found; otherwise it is skipped.
                    For i = 1 To NumTVD + 1
                        If Val(SpDataLine) >= MDSrv(i) And Val(SpDataLine) <= MDSrv(i + 1) Then
                            NumSamp = NumSamp + 1
                            MDDiff = MDSrv(i + 1) - MDSrv(i)
                            NumDivide = (Val(SpDataLine) - MDSrv(i))
                            MDiffPercent = (NumDivide / MDDiff)
                            TVDiff = TVDSrv(i + 1) - TVDSrv(i)
                            AddtoTVD = TVDiff * MDiffPercent
                            TVDInterp = TVDSrv(i) + AddtoTVD
                            PreviewY(NumSamp) = TVDInterp
                            ' Depth below MinDepth is scaled to drawing units going down as
                            ' negative Y. Example: depth 1500, MinDepth 1000, MultSamp 1, MultVert
                            ' 1 gives -5.
                            YPt(NumSamp) = ((TVDInterp * MultSamp) - MinDepth) * -0.01 * MultVert
                            Exit For
                        End If
                    Next i
                    If i > NumTVD + 1 Then GoTo GoGetNext
                Else
                    ' Reading stops at the first sample deeper than MaxScale. Samples later in the
                    ' file are never read, so the file is expected in ascending depth.
                    If Val(SpDataLine) > MaxScale Then Exit Do
                    If Val(SpDataLine) < MinScale Then
                        GoTo GoGetNext
                    Else
                        NumSamp = NumSamp + 1
                        PreviewY(NumSamp) = Val(SpDataLine)
                        YPt(NumSamp) = ((Val(SpDataLine) * MultSamp) - MinDepth) * -0.01 * MultVert
                    End If
                End If
                'search down for the line starting with "."
                TextLine = TextLine & "       "
                ' This reads the taxon lines of one sample until a line starting with "." or the end
                ' of the file ends it.
                ' Lines starting with "=" or "-" carry a name in columns 2 to 33 and a count after
                ' "[". Any other line is skipped.
                Do While TextLine.Substring(0, 1) <> "."
                    TextLine = srcFile.ReadLine()
                    If TextLine Is Nothing Then Exit Do 'End of file closes the last sample
                    TextLine = TextLine & "       "
                    If TextLine.Substring(0, 1) = "=" Or TextLine.Substring(0, 1) = "-" Then
                        TaxonName = Mid(TextLine, 2, 32)
                        FoundPos = InStr(TextLine, "[")
                        Ival = Val(Mid(TextLine, FoundPos + 1))
                        If TextLine.Substring(0, 1) = "=" Then
                            ' Only "=" lines add to TotalTaxon, so a percentage is taken against
                            ' the "=" entries alone. "-" entries can still match the group.
                            NumberOfTaxon = NumberOfTaxon + 1
                            TotalTaxon = TotalTaxon + Ival
                        End If
                        'Below loops through all taxa in the group
                        For i = 0 To lstTaxaInGroup.Items.Count - 1
                            ' Each group entry is tested twice. A "*" entry matches any name
                            ' containing the rest of the entry, ignoring case. The exact
                            ' comparison below keeps the asterisk, so a "*" entry matches exactly
                            ' only when the name itself begins with "*". A name matching several
                            ' entries is counted once per entry.
                            TextLine = lstTaxaInGroup.Items(i) & "                        "
                            'taxa proceeded by an asterisk(*) match on part of the name
                            If TextLine.Substring(0, 1) = "*" Then
                                'value to be added if variable is matched
                                TaxonToFind = Mid(CType(lstTaxaInGroup.Items(i), String), 2)
                                '***************Comparing names ****************
                                FoundPos = InStr(UCase(TaxonName), UCase(TaxonToFind))
                                If FoundPos <> 0 Then
                                    SampleValue = SampleValue + Ival
                                End If
                            End If
                            '***************Comparing ONLY NAMES (no asterisk) ****************
                            TaxonFound = UCase(Trim(TaxonName))
                            TaxonToFind = UCase(Trim(lstTaxaInGroup.Items(i)))
                            If TaxonFound = TaxonToFind Then
                                SampleValue = SampleValue + Ival
                            End If
                        Next i
                    End If
                Loop                ' end of TAXON names

                'to convert to PCT, divide by total taxon, then multiply by 100
                If chkPctToTotal.CheckState = CheckState.Checked Then
                    If SampleValue > 0 And TotalTaxon > 0 Then
                        ' Example: 12 of a total of 48 gives 25. CInt rounds, so small shares may
                        ' become 0.
                        SampleValue = CInt(SampleValue / TotalTaxon * 100)
                    Else
                        SampleValue = 0
                    End If
                End If
                ' AutoMaxScale starts at 1, so the value written to txtMaxHorizScale is never 0.
                ' That keeps 100 / scale finite in its TextChanged handler.
                If (AutoMaxScale < SampleValue) Then AutoMaxScale = SampleValue

                PreviewX(NumSamp) = SampleValue
                If NumSamp = 1 Then
                    cmbViewData.Text = SpDataLine & "  " & CStr(SampleValue)
                End If
                If (optMultCurveBy.Checked = True) Then
                    cmbViewData.Items.Add(SpDataLine & "  " & CStr(SampleValue))
                    If (optButterfly.Checked = True) Then
                        ' Butterfly X holds only the scaled value, with no column offset added.
                        XPt(NumSamp) = (SampleValue * MultCurveBy) * (0.01)
                    Else
                        If chkRightSideOrigin.Checked = True Then
                            ' With the origin on the right, the curve grows leftward from the
                            ' column's right edge XOffset + ColumnWidth. Example: XOffset 2, width
                            ' 1.1, value 40, MultCurveBy 1, factor 1.1 gives 3.1 - 0.44 = 2.66.
                            XPt(NumSamp) = (XOffset + ColumnWidth) - (SampleValue * MultCurveBy * 0.01 * ColumnWidthFactor)
                        Else
                            ' Example: value 40, MultCurveBy 1, factor 1.1, XOffset 2 gives 2.44.
                            XPt(NumSamp) = (SampleValue * MultCurveBy * 0.01 * ColumnWidthFactor) + XOffset + ColumnOffset
                        End If
                        ' In spillover mode a point is held to the column width right of the column
                        ' start, and its real value is kept in ActualXValue.
                        If optSpilloverNums.Checked = True And XPt(NumSamp) > XOffset + ColumnOffset + ColumnWidthFactor Then
                            XPt(NumSamp) = XOffset + ColumnOffset + ColumnWidthFactor
                            ActualXValue(NumSamp) = SampleValue
                        End If
                        If optAllNums.Checked = True Or chkSymbols.Checked = True Then
                            ActualXValue(NumSamp) = SampleValue
                        End If
                        If chkRightSideOrigin.Checked = True Then       ' allows symbols on white area of curve
                            If XPt(NumSamp) < XOffset Then XPt(NumSamp) = XOffset
                        Else        'prevent curve from going beyond right-most edge
                            If (XPt(NumSamp) > XOffset + ColumnOffset + ColumnWidthFactor) Then
                                XPt(NumSamp) = (XOffset + ColumnOffset) + ColumnWidthFactor
                            End If
                        End If
                    End If
                End If
                If (optMultLogBy.Checked = True) Then
                    If SampleValue > 0 Then
                        ' Natural log. Example: value 20 with MultLogBy 10 gives about 3.0 * 10 *
                        ' 0.01 = 0.30 right of the column start. Values of 0 or less take the
                        ' linear branch, because Log(0) is negative infinity.
                        XPt(NumSamp) = Log(SampleValue) * MultLogBy * (0.01) + XOffset + ColumnOffset
                        cmbViewData.Items.Add(SpDataLine & "  " & CStr(SampleValue) & " [" & CStr(Int(Log(SampleValue) * MultLogBy)) & "]")
                    Else
                        XPt(NumSamp) = (SampleValue * 0.01) + XOffset + ColumnOffset
                        cmbViewData.Items.Add(SpDataLine & "  " & CStr(SampleValue))
                    End If
                End If                ' end of MultLogBy
                'prevent curve from going beyond right-most edge
                If XPt(NumSamp) > (XOffset + ColumnOffset + ColumnWidthFactor) Then
                    XPt(NumSamp) = (XOffset + ColumnOffset) + ColumnWidthFactor
                    ActualXValue(NumSamp) = SampleValue
                End If
' A sample shallower than MinScale, or outside the survey, jumps here. Its taxon lines are then read by the outer loop,
' which ignores every line not starting with "@".
GoGetNext:
            End If                ' end of line beginning with "@"
        Loop
        If NumSamp = 0 Then
            srcFile.Close()
            MsgBox("There are no samples in the depth range. Adjust your Scale to match this project.")
            Exit Sub
        Else
            srcFile.Close()
        End If

        'closing line from the last sample to tier 2
        i = NumSamp + 1
        ' The points are closed by a return to the column baseline at MaxScale, which is MaxYCoord
        ' in drawing space. Index 0 holds the top and NumSamp + 1 the bottom.
        PreviewX(0) = 0
        PreviewY(0) = MinDepth
        PreviewX(i) = 0
        PreviewY(i) = MaxScale
        XPt(i) = XOffset + ColumnOffset
        YPt(i) = MaxYCoord        ' tier 2

        If chkAutoMaxScale.CheckState = CheckState.Checked Then
            txtMaxHorizScale.Text = CStr(AutoMaxScale)
        End If
        Exit Sub
L0:
        ' The reader is closed on error as well, so the file is not left open.
        If srcFile IsNot Nothing Then srcFile.Close()
        MsgBox(CurveHeader & "  " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' The width typed in the column width box. A width outside 0.2 to 5 falls back to the nominal
    ''' 1.1. The curve readers and DrawCurveNow share it, so the points fit the column drawn.
    ''' </summary>
    Private Function DrawnColumnWidth() As Double
        DrawnColumnWidth = Val(txtColumnWidth.Text)
        If DrawnColumnWidth < 0.2 Or DrawnColumnWidth > 5 Then DrawnColumnWidth = 1.1
    End Function

    Public Sub DrawCurveNow()
        Dim k As Short
        Dim RectPts(3) As Double
        Dim SymbolTextBox(2) As Double
        Dim ActualDepth(2) As Double
        Dim XOffsetSaved(2) As Double
        Dim CurrentTextHeightSaved(2) As Double

        '************Draws a TaxonCurve Data streams in structure below:***
        '*=HavAngST        ('[0]'-Sample Type(Grab,Trench,Chip) [1]Total [2]Detail
        '*-ABSO VENTRICOS   ('.47' - Avg spore/pollen width in mm Blank if not gathered
        '*-MONOCOLPATES      '[1]3  Total count and detail entries following
        '*-BRACHYSPHAERIDIUM A

        On Error GoTo DrawTCurve
        ColumnOffset = 0

        DataSourceFile = VB.Trim(txtSourceFile.Text)
        CurveType = VB.Trim(cmbExistingCurves.Text)
        HatchPat = VB.Trim(txtHatchPattern.Text)
        ' Any pattern text that reads as a number above 0 means a solid fill.
        If Val(HatchPat) > 0 Then
            HatchPat = "Solid"
        End If

        If chkSymbols.Checked = True Then
            If VB.Trim(txtSymbol.Text) = "" Then
                txtSymbol.Text = "."
            End If
            If VB.Trim(txtSymbolSize.Text) = "" Then
                txtSymbolSize.Text = 0.1
            End If
        End If
        If Val(txtXCoord.Text) > 0 Then
            XOffset = Val(txtXCoord.Text)
        End If

        ' Drawing on the last column reuses the XOffset stored in LastX by the previous curve and
        ' counts one more overlay.
        If chkDrawOnLastCol.CheckState = CheckState.Checked Then        ' draw on last column
            XOffset = LastX
            NumberOfOverlays = NumberOfOverlays + 1
        Else
            NumberOfOverlays = 0
        End If

        HatchPatScale = Val(txtHatchScale.Text)
        If HatchPatScale <= 0 Then HatchPatScale = 1
        MultLogBy = Val(txtMultLogBy.Text)
        If MultLogBy <= 0 Then MultLogBy = 10
        MultCurveBy = Val(txtMultCurveBy.Text)
        If MultCurveBy <= 0 Then MultCurveBy = 1

        If VB.Trim(cmbExistingCurves.Text) = "" Then
            MsgBox("Please enter Header text for this curve.")
            Exit Sub
        End If
        If txtSourceFile.Text = "" Then
            MsgBox("No source file for date was entered.")
            Exit Sub
        End If


        CurrentExtension = Path.GetExtension(DataSourceFile)
        ' The extension is compared upper-cased. ".CSV" or ".csv" goes to GetCSVdata, and all
        ' other names are read as the "@"/"=" format.
        If UCase(CurrentExtension) = ".CSV" Then
            GetCSVdata()
        Else
            GetBWCurveData()
        End If

        ColumnWidth = DrawnColumnWidth()

        ColumnWidthFactor = Val(ColumnWidth)
        If ColumnWidthFactor = 0 Then ColumnWidthFactor = 1
        ColumnOffset = 0


        CurrentHeader = cmbExistingCurves.Text
        MultCurveBy = Val(txtMultCurveBy.Text)
        If MultCurveBy = 0 Then MultCurveBy = 1

        If MultSamp = 0 Then MultSamp = 1

        ' Header text is centred across the column, shifted by half the text height.
        Xval = XOffset + ((ColumnWidth / 2) + (CurrentTextHeight / 2))
        Yval = 0.3 - ShiftWellValue

        If (chkVertLines.CheckState = CheckState.Checked) Then        'vert line
            CurrentLineColorIndex = 253 'black
            CurrentLineWidth = 0.001
            LineStartX = XOffset
            LineEndX = XOffset
            CurrentLineStyle = "Solid"
            SendObjectToBack = True
            LineStartY = 0.1 - ShiftWellValue
            If MaxYCoord < 0 Then
                LineEndY = MaxYCoord - ShiftWellValue
            Else
                LineEndY = ((MaxDepth - MinDepth) * -0.01 * MultVert) - 0.2 - ShiftWellValue
            End If
            If ColumnWidth <= 0.5 Then
                For k = 1 To 3
                    LineStartX = LineStartX + ColumnWidth / 3
                    LineEndX = LineStartX
                Next k
            Else
                For k = 1 To 5
                    LineStartX = LineStartX + ColumnWidth / 5
                    LineEndX = LineStartX
                Next k
            End If
        End If
        Dim SampleNumber(1) As Double
        If (optSawTooth.Checked = True) Then        ' **************SawTooth(TaxonCurve) Coding
            CurrentCurveStyle = "SAWTOOTH"
            CurrentLineColorIndex = Val(txtCurveLineColor.Text)
            CurrentHatchColorIndex = Val(txtCurveFillColor.Text)
            CurrentLineThickness = CDbl(txtLineThickness.Text)
        ElseIf (optHistogram.Checked = True) Then        'histogram
            CurrentCurveStyle = "BARS"
        ElseIf (optButterfly.Checked = True) Then        'butterfly
        End If

        'Sets Dimensions for Tier one, data box
        RectHatchColor = 999
        RectXval = XOffset
        RectYval = Tier1BoxHt - ShiftWellValue
        RectHeight = MaxYCoord - Tier1BoxHt
        RectWidth = ColumnWidth
        SendObjectToBack = False
        If FrmBugCAD.mnuTracers.Checked = True Then
            NumTracers = 4
            If NumTracers > 1 Then
                DrawTracers()
            End If
        End If
        ' Kept so the next curve can overlay this column when chkDrawOnLastCol is checked.
        LastX = XOffset
        Exit Sub
DrawTCurve:
        MsgBox(Err.Number & " " & ErrorToString(Err.Number) & "  Drawing Taxon curve.")

    End Sub

    Private Sub txtMaxHorizScale_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMaxHorizScale.TextChanged
        If Val(txtMaxHorizScale.Text) <= 0 Then Exit Sub
        ' Example: a maximum of 200 gives MultCurveBy 0.5, and scale labels 100 and 200.
        MultCurveBy = 100 / Val(txtMaxHorizScale.Text)
        txtMultCurveBy.Text = CStr(MultCurveBy)        'multiply sample by this factor to produce 0 to 1
        Dim TempDouble As Double
        TempDouble = 50 / MultCurveBy
        txtScaleNum2.Text = CStr(Int(TempDouble))
        TempDouble = Val(txtMaxHorizScale.Text)
        txtScaleNum3.Text = CStr(Int(TempDouble))
        ' Writing the text back raises this handler again. It stops once the integer equals the
        ' text already shown, so a typed whole number stays as it is. A value below 1 stays as
        ' typed, since its integer part would be 0.
        If TempDouble >= 1 Then txtMaxHorizScale.Text = CStr(Int(TempDouble))
        If Trim(txtSourceFile.Text) <> "" Then
            CaptureData()
            DrawBox()
            DrawPreviewCurve()
        End If
    End Sub

    Sub GetSpecs()
        '****Loads taxa list with the taxa names in the data file
        Dim TaxonName As String
        Dim CurrentData As String
        Dim x As Short
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim Swap As String
        Dim Flag As Boolean
        Dim TaxonList(1000) As String

        On Error GoTo GetSpecAdvise        'get all taxa names from the data source

        cmbAddGroupBug.Items.Clear()
        x = 0
        Array.Clear(TaxonList, 0, TaxonList.Length)
        If Not File.Exists(DataSourceFile) Then Exit Sub
        Dim GPSFile As System.IO.StreamReader
        GPSFile = New System.IO.StreamReader(DataSourceFile)
        Do While GPSFile.Peek <> -1
            CurrentData = GPSFile.ReadLine()
            If Trim(CurrentData) <> "" Then
                If CurrentData.Substring(0, 1) = "=" Or CurrentData.Substring(0, 1) = "-" Then
                    TaxonName = Mid(CurrentData, 2, 32)
                    ' The scan appends a name only when j reaches x without a match, so each name
                    ' appears once. TaxonList holds at most 1001 names.
                    For j = 0 To x
                        If TaxonName = TaxonList(j) Then Exit For
                        If j = x Then
                            TaxonList(x) = TaxonName
                            x = x + 1
                        End If
                    Next j
                End If
            End If
        Loop
        GPSFile.Close()
        'bubble sort to sort list
        ReDim Preserve TaxonList(x + 1)

        Do
            Flag = False
            For k = 0 To x - 2
                If TaxonList(k) > TaxonList(k + 1) Then        'ascending order
                    Flag = True
                    Swap = TaxonList(k)
                    TaxonList(k) = TaxonList(k + 1)
                    TaxonList(k + 1) = Swap
                End If
            Next k
        Loop While (Flag = True)
        For i = 0 To x - 1
            cmbAddGroupBug.Items.Add(TaxonList(i))
        Next i
        Exit Sub

GetSpecAdvise:
        If GPSFile IsNot Nothing Then GPSFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & " - Getting Taxa list(sub GetSpecs).")
    End Sub

    Private Sub UserForm_Initialize()
    End Sub

    Private Sub cmdShowPreview_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowPreview.Click
        DrawBox()
        DrawPreviewCurve()
    End Sub

    Public Sub DrawBox()
        On Error GoTo L0
        Dim penBlue As Pen = New Pen(Color.Blue)
        Dim penred As Pen = New Pen(Color.Red)
        Dim penCoral As New Pen(Brushes.Coral, 3)
        Dim Sol As SolidBrush = New SolidBrush(Color.Blue)
        ' Preview box fixed at 932,165 on the form, 170 by 450 pixels. DrawPreviewCurve uses
        ' BoxWidth and BoxHeight set here, so DrawBox must run first.
        Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
        BoxHeight = 450
        BoxWidth = 170
        Dim bounds As Rectangle = New Rectangle(932, 165, BoxWidth, BoxHeight)
        g.FillRectangle(Sol, bounds)
        g.Dispose()
        Sol.Dispose()
        penBlue.Dispose()
        penred.Dispose()
        penCoral.Dispose()
        Exit Sub
L0:
        MsgBox("Error in DrawBox.  " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Public Sub DrawPreviewCurve()
        Dim pen As Pen = New Pen(Color.White)
        On Error GoTo L0
        Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
        Dim i As Integer
        Dim XPointWidth As Single
        Dim YPointLength As Single
        Dim MaxHorizScale As Single
        Dim NormalizeY As Single
        Dim NormalizeX As Single
        Dim x As Single
        Dim y As Single
        Dim z As Single
        Dim Points() As Point

        MaxHorizScale = (Val(txtMaxHorizScale.Text))
        If NumSamp = 0 Then
            MsgBox("There are no samples in the depth range. Adjust your Scale to match this project.")
            GoTo ReleaseGraphics
        End If
        ' The vertical scale spans from the first preview depth to the closing point.
        YPointLength = PreviewY(NumSamp + 1) - PreviewY(0)
        If YPointLength = 0 Then GoTo ReleaseGraphics
        NormalizeY = BoxHeight / YPointLength
        NormalizeX = BoxWidth / MaxHorizScale
        x = 932
        y = 165
        ReDim Points(NumSamp + 1)
        Points(0) = New Point(x, y)
        For i = 1 To NumSamp
            XPointWidth = x + (PreviewX(i) * NormalizeX)
            ' Values past the box are drawn 5 pixels inside its right edge.
            If XPointWidth >= (x + BoxWidth) Then XPointWidth = x + BoxWidth - 5
            z = XPointWidth
            YPointLength = y + ((PreviewY(0) - PreviewY(i)) * -NormalizeY)
            Points(i) = New Point(XPointWidth, YPointLength)
            ' Each sample also gets a horizontal bar from the box's left edge.
            g.DrawLine(pen, x, YPointLength, z, YPointLength)
        Next i
        ' The closing point is the box's bottom-left corner, which closes the polygon.
        Points(NumSamp + 1) = New Point(x, (y + BoxHeight))
        Dim pen2 As Pen = New Pen(Color.White, 2)
        g.DrawPolygon(pen2, Points)
        pen2.Dispose()
ReleaseGraphics:
        g.Dispose()
        pen.Dispose()
        Exit Sub
L0:
        If g IsNot Nothing Then g.Dispose()
        pen.Dispose()
        MsgBox("Error in DrawPreviewCurve.  " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub optHistogram_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optHistogram.CheckedChanged
        If optHistogram.Checked = True Then txtLineThickness.Text = ".1"
    End Sub

    Private Sub optSawTooth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSawTooth.CheckedChanged
        If optSawTooth.Checked = True Then txtLineThickness.Text = ".001"
    End Sub

    Private Sub cmdRandomColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRandomColor.Click
        Dim i As Integer

        ' Rnd lies in [0, 1), so the index runs from 1 to 254.
        i = Int(254 * Rnd() + 1)
        txtCurveFillColor.Text = CStr(i)

    End Sub

    Private Sub cmdPickCurveColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPickCurveColor.Click
        Dim NewColor As New ColorConverter
        If ColorDialog1.ShowDialog <> DialogResult.Cancel Then  'open the color pick window
            BugCAD_Color = ColorDialog1.Color
        End If

        BugCAD_Color_Saved_To_Txt = NewColor.ConvertToString(ColorDialog1.Color)
        ' Commas are replaced with underscores so the stored colour text contains none.
        BugCAD_Color_Saved_To_Txt = BugCAD_Color_Saved_To_Txt.Replace(",", "_")

        txtCurveFillColor.BackColor = BugCAD_Color
        txtCurveFillColor.Text = BugCAD_Color_Saved_To_Txt
    End Sub

    Private Sub txtColumnWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtColumnWidth.TextChanged
        If Val(txtColumnWidth.Text) <= 0 Then Exit Sub
        ColumnWidth = Val(txtColumnWidth.Text)
        ColumnWidthFactor = ColumnWidth
    End Sub

    Private Sub frmTaxonCurve_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Order matters: data first, then DrawBox sets the box size, then the curve is drawn.
        CaptureData()
        DrawBox()
        DrawPreviewCurve()
    End Sub

    Private Sub cmbExistingCurves_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExistingCurves.SelectedIndexChanged
        CurveHeader = cmbExistingCurves.Text
        ReadDefinitionInCSV()
        CaptureData()
        DrawBox()
        DrawPreviewCurve()
    End Sub


End Class
