' Reads a sample data file ordered by depth and turns the counts at each depth into the points of
' one standard curve, then saves the form's curve settings to a .crv definition file.
' GetBWCurveData reads records that open with an "@" depth line and close with a "." line. It adds
' up the bracketed counts on "=" and "-" lines, picks one total by the curve header, and fills
' PreviewX/PreviewY and XPt/YPt between a fixed opening point at index 0 and a closing point at
' NumSamp + 1. The OK button copies the header and source path into the caller's grid row, then
' writes the attributes. TypeIDString builds the ten-character Type ID pattern, which is used both
' for matching lines and in the saved file.
Option Strict Off
Option Explicit On
Partial Friend Class frmStandardCurve
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills the shared point arrays, NumSamp, AutoMaxScale and the cmbViewData list from
    ''' DataSourceFile. All five arrays must already hold at least NumSamp + 2 entries, because
    ''' index 0 is the opening point and NumSamp + 1 is the closing point.
    ''' </summary>
    Public Sub GetBWCurveData()
        Dim IntCursor As Short
        Dim BracketPos As Short
        Dim PointValue As Integer
        Dim TotalValue As Integer
        Dim AdjNumValue As Integer
        Dim ReworkedCretNumValue As Integer
        Dim PELBENEXSubTypeValue As Integer 'Shelf Restricted number
        Dim MidLowBathNumValue As Integer 'Mid-Lower Bathyal number
        Dim NumSpeciesCurveValue As Short
        Dim PlankNumValue As Integer 'Total Planktic number
        Dim BenthCalcNumValue As Integer 'Total Calc Benthic number
        Dim BenthTotalValue As Integer 'Total Benthic number
        Dim BenthArenaceousValue As Integer
        Dim PELBENEXSearchString As String
        Dim TypeIDStartChar As Short
        Dim SampStartChar As Short

        ''''''''''''''''''''''
        ' CAUTION CAUTION
        '  This routine should NOT ReDim the XPt() and YPt() variables. That could generate errors in
        '  CalculateStandardCurve().

        If MultSamp = 0 Then MultSamp = 1

        NumSelected = 0

        ' Clearing keeps the arrays at their current size, so any point left over from an earlier,
        ' longer curve is reset to zero rather than left behind.
        Array.Clear(YPt, 0, YPt.Length)
        Array.Clear(ActualXValue, 0, ActualXValue.Length)
        Array.Clear(XPt, 0, XPt.Length)
        Array.Clear(PreviewX, 0, PreviewX.Length)
        Array.Clear(PreviewY, 0, PreviewY.Length)

        ' The opening preview point is value zero at the top depth MinDepth.
        PreviewX(0) = 0
        PreviewY(0) = MinDepth
        NumSelected = 0

        AutoMaxScale = 0 'This will be filled in with maximum curve value in curve data file. Then, MaxScale (wide version of histogram) will be adjusted.
        Dim TypeIDSubTypeValue As Integer 'For Type ID curves
        CurveHeader = Trim(txtHeader.Text)
        If optTypeID.Checked Then TypeID_SearchString = TypeIDString()

        'OPEN THE DATA SOURCE TEXT FILE
        If DataSourceFile = "" Then Exit Sub

        ' Val gives 0 for blank or non-numeric text, so such a width falls back to 1.
        ColumnWidthFactor = Val(txtColumnWidth.Text)
        If ColumnWidthFactor = 0 Then ColumnWidthFactor = 1

        ' The plotted curve starts on the column baseline, where a value of zero sits, at Y 0, the
        ' scaled position of MinDepth.
        XPt(0) = XOffset + ColumnOffset
        YPt(0) = 0

        ' From here on, any run-time error jumps to DataFileErr, which closes the reader if it was
        ' opened and shows the error number.
        On Error GoTo DataFileErr

        NumSamp = 0

        ' Leaving here also skips the closing point at NumSamp + 1.
        If Not System.IO.File.Exists(DataSourceFile) Then
            MsgBox("Source file not found: " & DataSourceFile)
            Exit Sub
        End If
        ' New Tops counts the names new at each depth, between the same first and closing points.
        If CurveHeader = "New Tops" Then
            ' The jump to closecurve passes SR.Close, which is right because the reader is never
            ' opened on this path.
            GetNewTopsData()
            GoTo closecurve
        End If

        Dim SR As New System.IO.StreamReader(DataSourceFile)

        Dim Line As String
        Dim DepthText As String
        ' Peek returns -1 only at end of file, so the outer loop also ends when the inner record
        ' loop has consumed the last line.
        Do While SR.Peek <> -1
            Line = SR.ReadLine()

            If Trim(Line) <> "" Then
                ' Only lines beginning with "@" open a depth record. Any other line met out here
                ' is skipped.
                If Line.Substring(0, 1) = "@" Then
                    ' Mid from position 2 drops the "@", so "@ 1250" gives the depth text "1250".
                    DepthText = Trim(Mid(Line, 2))

                    ' Every counter restarts for each depth, so a point reflects only the lines of
                    ' its own record.
                    PointValue = 0
                    TotalValue = 0
                    NumSpeciesCurveValue = 0
                    AdjNumValue = 0
                    TypeIDSubTypeValue = 0
                    ReworkedCretNumValue = 0
                    PELBENEXSubTypeValue = 0
                    MidLowBathNumValue = 0
                    BenthTotalValue = 0
                    PlankNumValue = 0
                    BenthCalcNumValue = 0
                    BenthArenaceousValue = 0


                    'New -- for records maintained as a TVD-MD lookup table
                    If DoTVD = True Then
                        ' Reads MDSrv(IntCursor + 1), so MDSrv and TVDSrv need entries up to index
                        ' NumTVD + 2. Only the first interval that holds the depth is used. A
                        ' depth outside every interval is skipped like a depth above the view.
                        For IntCursor = 1 To NumTVD + 1
                            ' Linear interpolation worked example: with MDSrv 1000 and 1100 and
                            ' TVDSrv 990 and 1080, a depth of 1050 gives MDiffPercent 0.5, TVDiff
                            ' 90, AddtoTVD 45 and TVDInterp 1035. A depth on a shared boundary
                            ' takes the first interval.
                            If Val(DepthText) >= MDSrv(IntCursor) And Val(DepthText) <= MDSrv(IntCursor + 1) Then
                                NumSamp = NumSamp + 1

                                MDDiff = MDSrv(IntCursor + 1) - MDSrv(IntCursor)
                                NumDivide = Val(DepthText) - MDSrv(IntCursor)
                                MDiffPercent = NumDivide / MDDiff

                                TVDiff = TVDSrv(IntCursor + 1) - TVDSrv(IntCursor)

                                AddtoTVD = TVDiff * MDiffPercent

                                TVDInterp = TVDSrv(IntCursor) + AddtoTVD

                                PreviewY(NumSamp) = TVDInterp
                                ' Same vertical scaling as the plain-depth branch, but applied to
                                ' the interpolated TVD instead of the recorded depth.
                                YPt(NumSamp) = (((TVDInterp * MultSamp) - MinDepth) * -1 * 0.01) * MultVert
                                Exit For
                            End If
                        Next IntCursor
                        ' A For loop that runs to completion leaves IntCursor at NumTVD + 2, while
                        ' Exit For leaves it within range. This test therefore tells whether any
                        ' interval matched.
                        If IntCursor > NumTVD + 1 Then GoTo nextdepth5
                    Else
                        ' Reading stops at the first depth above MaxDepth, so the file is taken to
                        ' be in increasing depth order. Any later record is never read.
                        If Val(DepthText) > MaxDepth Then
                            Exit Do
                        ElseIf Val(DepthText) < MinDepth Then
                            GoTo nextdepth5 'Get next line until actual depth values found
                        Else
                            NumSamp = NumSamp + 1
                            PreviewY(NumSamp) = Val(DepthText)
                            ' Depth becomes a downward Y: with MultSamp 1, MultVert 1 and MinDepth
                            ' 1000, a depth of 1250 gives (1250 - 1000) * -1 * 0.01 = -2.5.
                            YPt(NumSamp) = (((Val(DepthText) * MultSamp) - MinDepth) * -1 * 0.01) * MultVert
                        End If

                    End If

                    'Get number and position on x axis
                    Do While Line.Length = 0 OrElse Line.Substring(0, 1) <> "."
                        ' Each depth record must be closed by a line starting with "." or by the end
                        ' of the file. Otherwise this loop keeps reading into the next record. A
                        ' blank line is passed over.
                        Line = SR.ReadLine()
                        'Read another line from the data source text file
                        If Line Is Nothing Then Exit Do 'End of file closes the last record

                        If Trim(Line) <> "" Then
                            If Line.Substring(0, 1) = "." Then Exit Do

                            ' Starting each line at zero means a line with no count to read adds
                            ' nothing to any total.
                            AdjNumValue = 0

                            ' The number from the last matching "-" line replaces
                            ' ReworkedCretNumValue instead of adding to it, so only one reworked
                            ' Cretaceous line per depth counts.
                            If CurveHeader = "Reworked Cretaceous" Or CurveHeader = "% Reworked Cretaceous" Then
                                If Line.Substring(0, 1) = "-" And InStr(UCase(Line), "CRETACEOUS") <> 0 Then
                                    BracketPos = InStr(Line, "[")
                                    ReworkedCretNumValue = Val(Mid(Line, BracketPos + 1))
                                End If

                            End If

                            ' The count is the number read just after the first "[". For example,
                            ' "= Name [12]" gives Val("12]") = 12. Lines beginning with anything
                            ' other than "=" or "-" add nothing.
                            If Line.Substring(0, 1) = "=" Or Line.Substring(0, 1) = "-" Then
                                BracketPos = InStr(Line, "[")
                                AdjNumValue = Val(Mid(Line, BracketPos + 1))
                                ' Only "=" lines add to the species count and to TotalValue. "-"
                                ' lines feed the group totals below but not the total that
                                ' percentages divide by.
                                If Line.Substring(0, 1) = "=" Then
                                    NumSpeciesCurveValue = NumSpeciesCurveValue + 1
                                    TotalValue = TotalValue + AdjNumValue
                                End If

                                If DefaultUser = "PELBENEX" Then

                                    ' For this user the group codes start at column 53, and "BN"
                                    ' or "PL" anywhere from there onward marks a benthic or
                                    ' planktic line.
                                    PELBENEXSearchString = Mid(Line, 53)
                                    If InStr(PELBENEXSearchString, "BN") <> 0 Then
                                        BenthTotalValue = BenthTotalValue + AdjNumValue
                                    End If

                                    If InStr(PELBENEXSearchString, "PL") <> 0 Then
                                        PlankNumValue = PlankNumValue + AdjNumValue
                                    End If

                                    If Mid(Line, 53, 2) = "01" Then PELBENEXSubTypeValue = PELBENEXSubTypeValue + AdjNumValue
                                    If Mid(Line, 53, 2) = "02" Then PELBENEXSubTypeValue = PELBENEXSubTypeValue + AdjNumValue
                                    If Mid(Line, 53, 2) = "05" Then MidLowBathNumValue = MidLowBathNumValue + AdjNumValue
                                    If Mid(Line, 53, 2) = "06" Then MidLowBathNumValue = MidLowBathNumValue + AdjNumValue
                                    If Mid(Line, 53, 2) = "07" Then MidLowBathNumValue = MidLowBathNumValue + AdjNumValue
                                ElseIf optTypeID.Checked = True Then
                                    ' Padding lets a line that ends inside the ten-column code
                                    ' field still give its code, filled out with spaces.
                                    Line = Line & "           "
                                    TypeID_DataFileString = Mid(Line, 53, 10)
                                    TrimSearchString = Trim(TypeID_SearchString)

                                    ' A line matches when the trimmed pattern sits at the same
                                    ' position in the data field as in the pattern. For example,
                                    ' pattern "  12      " puts "12" at 3, so a field "  12..."
                                    ' matches while "12..." gives 1 and does not.
                                    TypeIDStartChar = InStr(TypeID_SearchString, TrimSearchString)
                                    SampStartChar = InStr(TypeID_DataFileString, TrimSearchString)
                                    If TypeIDStartChar = SampStartChar Then TypeIDSubTypeValue = TypeIDSubTypeValue + AdjNumValue


                                Else

                                    ' Default code layout: "01" is calcareous benthic, "02" is
                                    ' planktic and "03" is arenaceous, read from columns 53-54.
                                    If Mid(Line, 53, 2) = "01" Then BenthCalcNumValue = BenthCalcNumValue + AdjNumValue
                                    If Mid(Line, 53, 2) = "02" Then PlankNumValue = PlankNumValue + AdjNumValue
                                    If Mid(Line, 53, 2) = "03" Then BenthArenaceousValue = BenthArenaceousValue + AdjNumValue


                                    ' "SH" in columns 55-56, in any letter case, adds the count to
                                    ' the shelf-restricted total.
                                    If UCase(Mid(Line, 55, 2)) = "SH" Then PELBENEXSubTypeValue = PELBENEXSubTypeValue + AdjNumValue


                                    ' The benthic total is rebuilt from its two parts after each
                                    ' line, not added to, so it always equals arenaceous plus
                                    ' calcareous so far.
                                    BenthTotalValue = BenthArenaceousValue + BenthCalcNumValue

                                End If


                            End If

                            ' This runs after every non-blank line. Because the totals only grow,
                            ' the value left after the last line is the full total for the depth,
                            ' and a record with no lines keeps 0. Any header not listed takes the
                            ' Type ID total, which stays 0 unless the Type ID option is checked.
                            Select Case CurveHeader
                                Case "Total Abundance"
                                    PointValue = TotalValue
                                Case "Total Planktic"
                                    PointValue = PlankNumValue
                                Case "Total Arenaceous"
                                    PointValue = BenthArenaceousValue
                                Case "Total Calc Benthic"
                                    PointValue = BenthCalcNumValue
                                Case "Total Benthic"
                                    PointValue = BenthTotalValue
                                Case "Reworked Cretaceous"
                                    PointValue = ReworkedCretNumValue
                                Case "% Reworked Cretaceous"
                                    PointValue = ReworkedCretNumValue
                                Case "Simple Diversity"
                                    PointValue = NumSpeciesCurveValue
                                Case "Shelf Restricted"
                                    PointValue = PELBENEXSubTypeValue
                                Case "Mid-Lower Bathyal"
                                    PointValue = MidLowBathNumValue
                                Case Else
                                    PointValue = TypeIDSubTypeValue
                            End Select

                        End If 'If Trim$(Line) <> "" Then
                    Loop

                    If chkPercentToTotal.CheckState = CheckState.Checked Then
                        If PointValue > 0 And TotalValue > 0 Then
                            ' PointValue is an Integer, so the percentage is rounded on
                            ' assignment. For example, 7 of 30 gives 23.33, stored as 23.
                            PointValue = (PointValue / TotalValue) * 100
                        Else
                            PointValue = 0
                        End If
                    End If

                    ' AutoMaxScale ends as the largest point value, after any percentage
                    ' conversion.
                    If AutoMaxScale < PointValue Then AutoMaxScale = PointValue

                    PreviewX(NumSamp) = PointValue
                    cmbViewData.Items.Add(DepthText & "  " & PointValue)
                    ' The first sample also becomes the text shown in the dropdown.
                    If NumSamp = 1 Then cmbViewData.Text = DepthText & "  " & PointValue 'Initial entry in dropdown box


                    'AT CALC POINT FOR MULT, ADDING ODDITY NUM
                    If optMultCurveBy.Checked = True Then
                        ' Example: a value of 50 with MultCurveBy 2 and ColumnWidthFactor 1 gives
                        ' 50 * 2 * 0.01 * 1 = 1 column unit right of the baseline. Without this
                        ' option XPt for the sample stays at its cleared 0.
                        XPt(NumSamp) = PointValue * MultCurveBy * 0.01 * ColumnWidthFactor + XOffset + ColumnOffset
                        ' With spillover on, a point is held to one unit past the baseline, and
                        ' its real value is kept in ActualXValue so it can still be shown.
                        If optSpilloverNums.Checked = True And XPt(NumSamp) > XOffset + ColumnOffset + 1 Then
                            XPt(NumSamp) = XOffset + ColumnOffset + 1
                            ActualXValue(NumSamp) = PointValue
                        End If

                        If optAllNums.Checked = True Then ActualXValue(NumSamp) = PointValue 'Used to list all values outside min and max scales

                        'THIS CAN HAPPEN W 0 SCALE TO SOMETHING VALUES
                        If XPt(NumSamp) > XOffset + ColumnOffset + ColumnWidthFactor Then
                            XPt(NumSamp) = XOffset + ColumnOffset + ColumnWidthFactor
                        End If
                    End If

' Depths that are skipped resume here, so they add no point and no dropdown entry.
nextdepth5:

                End If
            End If
        Loop

        SR.Close()
closecurve:

        Dim LastArray As Short
        ' With 12 samples the closing point goes at index 13.
        LastArray = NumSamp + 1

        PreviewX(LastArray) = 0
        ' The preview closes at MaxScale, while the plotted curve closes at MaxYCoord, both back
        ' at value zero.
        PreviewY(LastArray) = MaxScale

        XPt(LastArray) = XOffset + ColumnOffset
        YPt(LastArray) = MaxYCoord

        ' Puts the largest value found into the max scale box when automatic scaling is checked.
        If chkAutoMaxScale.CheckState = CheckState.Checked Then txtMaxHorizScale.Text = AutoMaxScale 'This loop assumes all curves are regular x-axis. Just an interim step, unfortunately.

        Exit Sub

DataFileErr:
        ' SR is Nothing when the error comes before the reader is opened, which is why the close
        ' is guarded.
        If SR IsNot Nothing Then SR.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

#Disable Warning BC42315 ' XML comment block is not set on the language element
    ''' <summary>
    ''' Write controls to file.
    ''' </summary>
#Enable Warning BC42315 ' XML comment block is not set on the language element
    ''' <summary>
    ''' The grid cells are written before the header is checked, so an empty header still reaches
    ''' the caller's row even though nothing is saved. Hide keeps the form and its values for the
    ''' next use.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        'OK - CHECKING HEADER ASSIGNMENT **********
        '******************************************

        mycallerStandardCurve.dgvMainTemplate.Rows(CurrentRow).Cells(2).Value = txtHeader.Text

        mycallerStandardCurve.dgvMainTemplate.Rows(CurrentRow).Cells(3).Value = txtSourceFile.Text
        CurrentHeader = Trim(txtHeader.Text)
        CurrentTextHeight = Val(txtHeaderFontSize.Text)
        DataSourceFile = txtSourceFile.Text

        If Trim(CurrentHeader) = "" Then
            MsgBox("You must enter a Header to save curve attributes. Hit Cancel if you don't want to do this.")
            Exit Sub
        End If
        WriteCurveAttributes() 'Save curve to hard disk for later use.
        Hide()

    End Sub
    ''' <summary>
    ''' The header names the file, so saving under an existing header replaces its .crv file. An
    ''' error, such as a header with characters not allowed in a file name, goes to CurveAttError.
    ''' </summary>
    Private Sub WriteCurveAttributes()
        'CurveHeader is the name of the standard curve. Used to populate each field on the form.
        On Error GoTo CurveAttError

        CurveHeader = Trim(txtHeader.Text) '<-- THIS IS NAME OF STANDARD CURVE, SAVED AS A .CRV FILE
        If Trim(CurveHeader) = "" Then Exit Sub
        ' The file is a series of "[Section]" lines, each followed by its value on the next line.
        Dim tw As New System.IO.StreamWriter(DefinitionsFolder & CurveHeader & ".crv")
        tw.WriteLine("[X coordinate]")
        tw.WriteLine("")

        tw.WriteLine("[Superimpose on Last Column]")
        tw.WriteLine(chkDrawOnLastCol.CheckState)

        tw.WriteLine("[Curve Header]")
        'For TypeID, type in Header name on main form, do loops in writing file, and none in reading file.
        If optTypeID.Checked = True Then
            tw.WriteLine(txtHeader.Text)
            tw.WriteLine("")
            tw.WriteLine("[Type ID Selected]")
            tw.WriteLine("TRUE")
            tw.WriteLine("")
            tw.WriteLine("[Type ID Digits]")

            tw.WriteLine(TypeIDString())

            tw.WriteLine("")
        Else
            If DefaultUser = "PELBENEX" Then
                ' An option button is checked only when the header equals its caption exactly.
                ' These checks change the form as well as preparing the save.
                If CurveHeader = optPELBENEX_TotAbund.Text Then optPELBENEX_TotAbund.Checked = True
                If CurveHeader = optPELBENEX_RewK.Text Then optPELBENEX_RewK.Checked = True
                If CurveHeader = optPELBENEX_NewTops.Text Then optPELBENEX_NewTops.Checked = True
                If CurveHeader = optPELBENEX_SimpDiversity.Text Then optPELBENEX_SimpDiversity.Checked = True
                If CurveHeader = optPELBENEX_TotPlank.Text Then optPELBENEX_TotPlank.Checked = True
                If CurveHeader = optPELBENEX_TotBenth.Text Then optPELBENEX_TotBenth.Checked = True
                If CurveHeader = optPELBENEX_Shelf.Text Then optPELBENEX_Shelf.Checked = True
                If CurveHeader = optPELBENEX_MidLowBath.Text Then optPELBENEX_MidLowBath.Checked = True

            Else


                If CurveHeader = optTotalAbundance.Text Then optTotalAbundance.Checked = True
                If CurveHeader = optSimpleDiversity.Text Then optSimpleDiversity.Checked = True
                If CurveHeader = optRewK.Text Then optRewK.Checked = True
                If CurveHeader = optNewTops.Text Then optNewTops.Checked = True
                If CurveHeader = optTotalPlanktic.Text Then optTotalPlanktic.Checked = True
                If CurveHeader = optTotalBenthic.Text Then optTotalBenthic.Checked = True
                If CurveHeader = optTotalArenaceous.Text Then optTotalArenaceous.Checked = True
                If CurveHeader = optTotalCalcBenthic.Text Then optTotalCalcBenthic.Checked = True
            End If

            tw.WriteLine(CurveHeader)
        End If
        tw.WriteLine("[txtColumnWidth]")
        tw.WriteLine(txtColumnWidth.Text)
        tw.WriteLine("[Curve Type]")
        tw.WriteLine(optSawTooth.Checked)
        tw.WriteLine("[optMultCurveBy]")
        tw.WriteLine(optMultCurveBy.Checked)
        tw.WriteLine("[optMultLogBy]")
        tw.WriteLine(optMultLogBy.Checked)
        tw.WriteLine("[txtMultLogBy]")
        tw.WriteLine(txtMultLogBy.Text)
        tw.WriteLine("[txtHatchColorIndex]")
        ' The fill color text is written under two section names, here and under txtCurveColorName
        ' below.
        tw.WriteLine(txtCurveFillColor.Text)
        tw.WriteLine("[txtCurveLineColor]")
        tw.WriteLine(txtCurveLineColor.Text)
        tw.WriteLine("[txtCurveColorName]")
        tw.WriteLine(txtCurveFillColor.Text)
        tw.WriteLine("[txtBackColor]")
        tw.WriteLine(txtBackColor.Text)
        tw.WriteLine("[txtHatchPattern]")
        tw.WriteLine(txtHatchPattern.Text)
        tw.WriteLine("[txtHatchScale]")
        tw.WriteLine(txtHatchScale.Text)
        tw.WriteLine("[txtLineThickness]")
        tw.WriteLine(txtLineThickness.Text)
        tw.WriteLine("[chkVertLines]")
        tw.WriteLine(chkVertLines.CheckState)
        tw.WriteLine("[Write Data File]")
        tw.WriteLine(chkExportDataFile.CheckState)
        tw.WriteLine("[% to Total]")
        tw.WriteLine(chkPercentToTotal.CheckState)
        tw.WriteLine("[optNoNums]")
        tw.WriteLine(optNoNums.Checked)
        tw.WriteLine("[optSpilloverNums]")
        tw.WriteLine(optSpilloverNums.Checked)
        tw.WriteLine("[optAllNums]")
        tw.WriteLine(optAllNums.Checked)
        tw.WriteLine("[txtHeaderFontSize]")
        tw.WriteLine(txtHeaderFontSize.Text)

        tw.WriteLine("[chkRotateHeader]")
        tw.WriteLine(chkRotateHeader.CheckState)

        tw.WriteLine("[chkAutoMaxScale]")
        tw.WriteLine(chkAutoMaxScale.CheckState)
        ' With automatic scaling on, the saved max scale is empty and the box on the form is
        ' cleared too.
        If chkAutoMaxScale.CheckState = CheckState.Checked Then txtMaxHorizScale.Text = ""
        tw.WriteLine("[txtMaxHorizScale]")
        tw.WriteLine(txtMaxHorizScale.Text)

        tw.WriteLine("")
        tw.WriteLine("")
        tw.WriteLine("")
        tw.Close()

        Exit Sub

CurveAttError:
        MsgBox("Writing Standard Curve Attributes - " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
    ''' <summary>
    ''' The ten Type ID boxes joined, one character each and a space for an empty box, so the
    ''' later digits keep their positions.
    ''' </summary>
    Private Function TypeIDString() As String
        ' Example: boxes holding "1", "" and "37", with the rest empty, give "1 3" followed by
        ' seven spaces, always ten characters long.
        Return String.Concat({txtTypeID_1, txtTypeID_2, txtTypeID_3, txtTypeID_4, txtTypeID_5, txtTypeID_6, txtTypeID_7, txtTypeID_8, txtTypeID_9, txtTypeID_10}.Select(Function(box) Strings.Left(box.Text & " ", 1)))
    End Function
    Private Sub cmdViewDataFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdViewDataFile.Click

        ' Also sets DataSourceFile, so later data reads use this path even if OK is never pressed.
        DataSourceFile = txtSourceFile.Text

        System.Diagnostics.Process.Start("notepad.exe", DataSourceFile)

    End Sub

    Private Sub optHistogram_CheckedChanged(sender As Object, e As EventArgs) Handles optHistogram.CheckedChanged

        ' Histogram curves default to a line thickness of .1. The handler also runs when this
        ' button is unchecked.
        txtLineThickness.Text = ".1"

    End Sub

    Private Sub optSawTooth_CheckedChanged(sender As Object, e As EventArgs) Handles optSawTooth.CheckedChanged

        ' Sawtooth curves default to a much thinner line. The handler also runs when this button
        ' is unchecked.
        txtLineThickness.Text = ".001"

    End Sub
End Class
