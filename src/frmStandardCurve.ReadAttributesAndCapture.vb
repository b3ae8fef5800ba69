' Loads a saved standard curve definition into this form and handles the buttons that pick a data
' file, capture curve data and draw the curve. ReadCurveAttributes opens the file named by the
' header in DefinitionsFolder with a ".crv" extension and reads it as bracketed key lines, each
' followed by one value line. Each value fills form controls and shared variables such as
' CurveType, MultCurveBy, ColumnWidth, BugCAD_Color, HeaderFontSize and RotateHeader. Browsing
' stores the chosen path in both txtSourceFile and DataSourceFile, and CaptureData checks the
' header and source file before calling GetBWCurveData. Checking the auto max scale box runs
' GetBWCurveData in AutoMaxScaleMode and copies AutoMaxScale into the max scale box.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmStandardCurve
	Inherits System.Windows.Forms.Form
	
	
#Region "Windows Form Designer generated code "

#End Region 

    ''' <summary>
    ''' Keys may come in any order, and a key missing from the file leaves its controls unchanged.
    ''' When two keys set the same state, the later one wins: a TRUE "[Type ID Selected]" replaces
    ''' the CurveType set by "[Curve Header]".
    ''' </summary>
    Public Sub ReadCurveAttributes()
        Dim strInputFromCurve As String

        On Error GoTo BugErrorHandler

        InReadAttribs = True

        ' The trimmed header names the definition file and appears in the error message.
        CurveHeader = Trim(txtHeader.Text)
        If CurveHeader = "" Then
            InReadAttribs = False
            Exit Sub
        End If

        ' A missing definition file returns before any control is changed.
        If System.IO.File.Exists(DefinitionsFolder & CurveHeader & ".crv") = False Then
            Exit Sub
        End If

        Dim objReader As New System.IO.StreamReader(DefinitionsFolder & CurveHeader & ".crv")

        Do While objReader.Peek() <> -1

            strInputFromCurve = objReader.ReadLine()

            ' Keys must match the whole line exactly, with case and spaces, and lines matching no
            ' key are skipped. Each case reads its own value line, so value lines are not tested
            ' as keys.
            Select Case strInputFromCurve

                Case "[X coordinate]"
                    strInputFromCurve = objReader.ReadLine()
                    ' Val gives 0 for "0", blank or non-numeric text, so any of these keeps the
                    ' current X coordinate.
                    If Val(strInputFromCurve) = 0 Then
                        'Do nothing
                    Else
                        txtXCoord.Text = strInputFromCurve
                    End If

                Case "[Superimpose on Last Column]"
                    strInputFromCurve = objReader.ReadLine()
                    ' With Option Strict Off, the Double from Val converts to a CheckState, so "1"
                    ' checks the box and "0" clears it.
                    chkDrawOnLastCol.CheckState = Val(strInputFromCurve)
                Case "[Curve Header]"
                    ' When the flag is set, the value line is not read here, so the next loop pass
                    ' tests it as a key and skips it unless it matches one. The flag is cleared
                    ' only at the normal end of the read.
                    If CallingFromStandardCurveWindow = True Then

                    Else
                        strInputFromCurve = objReader.ReadLine()
                        ' The button is picked from the set that WriteCurveAttributes uses for this
                        ' user; the PELBENEX user's buttons replace the hidden standard ones.
                        If DefaultUser = "PELBENEX" Then
                            ' CurveType takes the caption of the button whose text equals the
                            ' saved value, and no match leaves CurveType unchanged.
                            For Each opt In {optPELBENEX_TotAbund, optPELBENEX_RewK, optPELBENEX_NewTops, optPELBENEX_SimpDiversity, optPELBENEX_TotPlank, optPELBENEX_TotBenth, optPELBENEX_Shelf, optPELBENEX_MidLowBath}
                                If opt.Text = strInputFromCurve Then opt.Checked = True : CurveType = opt.Text
                            Next
                        Else
                            ' The value is compared with each button's current caption and the
                            ' first match is used. A value matching no caption leaves the buttons
                            ' and CurveType as they were.
                            Select Case strInputFromCurve
                                Case optTotalAbundance.Text
                                    optTotalAbundance.Checked = True
                                    CurveType = optTotalAbundance.Text
                                Case optSimpleDiversity.Text
                                    optSimpleDiversity.Checked = True
                                    CurveType = optSimpleDiversity.Text
                                Case optRewK.Text
                                    optRewK.Checked = True
                                    CurveType = optRewK.Text
                                Case optNewTops.Text
                                    optNewTops.Checked = True
                                    CurveType = optNewTops.Text
                                Case optTotalPlanktic.Text
                                    optTotalPlanktic.Checked = True
                                    CurveType = optTotalPlanktic.Text
                                Case optTotalBenthic.Text
                                    optTotalBenthic.Checked = True
                                    CurveType = optTotalBenthic.Text
                                Case optTotalArenaceous.Text
                                    optTotalArenaceous.Checked = True
                                    CurveType = optTotalArenaceous.Text
                                Case optTotalCalcBenthic.Text
                                    optTotalCalcBenthic.Checked = True
                                    CurveType = optTotalCalcBenthic.Text
                                Case optShelfRestricted.Text
                                    optShelfRestricted.Checked = True
                                    CurveType = optShelfRestricted.Text
                            End Select
                        End If
                    End If

                Case "[Type ID Selected]"
                    strInputFromCurve = objReader.ReadLine()

                    ' Only TRUE, in any case, changes anything, so FALSE keeps the CurveType
                    ' chosen from the header.
                    If UCase(strInputFromCurve) = "TRUE" Then
                        optTypeID.Checked = True
                        CurveType = "Type_ID"
                    End If

                Case "[Type ID Digits]"
                    strInputFromCurve = objReader.ReadLine()

                    'This is to take care of shorter strings because the bwd file
                    'is fixed length.  If the string is too short, everything fouls up.
                    strInputFromCurve = strInputFromCurve & "           "
                    ' The search string keeps the eleven padding spaces. For example, "AB" fills
                    ' box 1 with "A", box 2 with "B" and boxes 3 to 10 with a space each.
                    TypeID_SearchString = strInputFromCurve
                    txtTypeID_1.Text = strInputFromCurve.Substring(0, 1)
                    txtTypeID_2.Text = strInputFromCurve.Substring(1, 1)
                    txtTypeID_3.Text = strInputFromCurve.Substring(2, 1)
                    txtTypeID_4.Text = strInputFromCurve.Substring(3, 1)
                    txtTypeID_5.Text = strInputFromCurve.Substring(4, 1)
                    txtTypeID_6.Text = strInputFromCurve.Substring(5, 1)
                    txtTypeID_7.Text = strInputFromCurve.Substring(6, 1)
                    txtTypeID_8.Text = strInputFromCurve.Substring(7, 1)
                    txtTypeID_9.Text = strInputFromCurve.Substring(8, 1)
                    txtTypeID_10.Text = strInputFromCurve.Substring(9, 1)

                Case "[Curve Type]"
                    strInputFromCurve = objReader.ReadLine()

                    ' Only the exact text "True" selects saw-tooth, and any other value, including
                    ' "true", selects histogram.
                    If strInputFromCurve = "True" Then
                        optSawTooth.Checked = True
                    Else
                        optHistogram.Checked = True
                    End If
                Case "[txtColumnWidth]"
                    strInputFromCurve = objReader.ReadLine()
                    ' A blank or zero width becomes 1, so ColumnWidth and ColumnWidthFactor are
                    ' never zero when loaded.
                    If Val(strInputFromCurve) = 0 Then
                        strInputFromCurve = "1"
                    End If
                    txtColumnWidth.Text = strInputFromCurve
                    ColumnWidth = Val(strInputFromCurve)
                    ColumnWidthFactor = ColumnWidth
                Case "[txtMaxHorizScale]"
                    strInputFromCurve = objReader.ReadLine()
                    txtMaxHorizScale.Text = strInputFromCurve
                    ' This scales the curve so the maximum scale fills 100. For example, a maximum
                    ' of 25 gives a multiplier of 4. A blank or zero value, as saved with Auto Max
                    ' Scale, keeps the multiplier the auto scale found.
                    If Val(txtMaxHorizScale.Text) > 0 Then MultCurveBy = 100 / Val(txtMaxHorizScale.Text)
                Case "[txtMultLogBy]"
                    strInputFromCurve = objReader.ReadLine()
                    txtMultLogBy.Text = strInputFromCurve
                Case "[optMultCurveBy]"
                    strInputFromCurve = objReader.ReadLine()
                    ' CBool raises an error on text that is neither boolean nor numeric. Control
                    ' then jumps to the handler and the rest of the file is not read.
                    optMultCurveBy.Checked = CBool(strInputFromCurve)
                Case "[optMultLogBy]"
                    strInputFromCurve = objReader.ReadLine()
                    optMultLogBy.Checked = CBool(strInputFromCurve)

                Case "[txtHatchColorIndex]"
                    strInputFromCurve = objReader.ReadLine()
                    txtCurveFillColor.Text = strInputFromCurve
                    'Get the BugCAD_Color
                    txtCurveFillColor.Text = strInputFromCurve
                    ' Commas are saved as underscores, so "255_0_0" becomes "255,0,0", which
                    ' ColorConverter reads as red. A colour name without underscores passes
                    ' through unchanged.
                    Dim s As String = strInputFromCurve.Replace("_", ",")
                    BugCAD_Color =
                            CType(New System.Drawing.ColorConverter().ConvertFromString(s), System.Drawing.Color)


                Case "[txtCurveLineColor]"
                    strInputFromCurve = objReader.ReadLine()
                    txtCurveLineColor.Text = strInputFromCurve
                    ' The index is the numeric value of the text, so non-numeric text gives 0.
                    CurrentLineColorIndex = Val(txtCurveLineColor.Text)

                Case "[txtBackColor]"
                    strInputFromCurve = objReader.ReadLine()
                    txtBackColor.Text = strInputFromCurve
                Case "[txtHatchPattern]"
                    strInputFromCurve = objReader.ReadLine()
                    txtHatchPattern.Text = strInputFromCurve
                Case "[txtHatchScale]"
                    strInputFromCurve = objReader.ReadLine()
                    txtHatchScale.Text = strInputFromCurve
                Case "[txtLineThickness]"
                    strInputFromCurve = objReader.ReadLine()
                    txtLineThickness.Text = strInputFromCurve
                    ' Unlike Val, CDbl raises an error on blank or non-numeric text, which ends
                    ' the read at this key.
                    LineThickness = CDbl(strInputFromCurve)
                Case "[chkVertLines]"
                    strInputFromCurve = objReader.ReadLine()
                    If Trim(strInputFromCurve) = "1" Then
                        chkVertLines.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        chkVertLines.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                Case "[chkAutoMaxScale]"
                    strInputFromCurve = objReader.ReadLine()
                    If Trim(strInputFromCurve) = "1" Then
                        chkAutoMaxScale.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        chkAutoMaxScale.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                Case "[Write Data File]"
                    strInputFromCurve = objReader.ReadLine()
                    ' Val is used here, so a value such as "1.0" also checks the box, while the
                    ' nearby flags compare the trimmed text with "1".
                    If Val(strInputFromCurve) = 1 Then
                        chkExportDataFile.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        chkExportDataFile.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                Case "[% to Total]"
                    strInputFromCurve = objReader.ReadLine()
                    If Trim(strInputFromCurve) = "1" Then
                        chkPercentToTotal.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        chkPercentToTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                Case "[optNoNums]"
                    strInputFromCurve = objReader.ReadLine
                    If UCase(strInputFromCurve) = "TRUE" Then
                        optNoNums.Checked = True
                    Else
                        optNoNums.Checked = False
                    End If
                Case "[optSpilloverNums]"
                    strInputFromCurve = objReader.ReadLine
                    If UCase(strInputFromCurve) = "TRUE" Then
                        optSpilloverNums.Checked = True
                    Else
                        optSpilloverNums.Checked = False
                    End If
                Case "[optAllNums]"
                    strInputFromCurve = objReader.ReadLine
                    If UCase(strInputFromCurve) = "TRUE" Then
                        optAllNums.Checked = True
                    Else
                        optAllNums.Checked = False
                    End If
                Case "[txtHeaderFontSize]"
                    strInputFromCurve = objReader.ReadLine
                    txtHeaderFontSize.Text = strInputFromCurve
                    ' CurrentTextHeight keeps the raw value even when it is 0, but HeaderFontSize
                    ' falls back to 0.15.
                    CurrentTextHeight = Val(strInputFromCurve)
                    'just to resolve glitches with unset values
                    HeaderFontSize = Val(strInputFromCurve)
                    If HeaderFontSize = 0 Then
                        HeaderFontSize = 0.15
                    End If
                Case "[chkRotateHeader]"
                    strInputFromCurve = objReader.ReadLine
                    If Trim(strInputFromCurve) = "1" Then
                        chkRotateHeader.CheckState = System.Windows.Forms.CheckState.Checked
                        RotateHeader = True
                    Else
                        chkRotateHeader.CheckState = System.Windows.Forms.CheckState.Unchecked
                        RotateHeader = False
                    End If
            End Select
        Loop
        ' Only this normal ending clears both InReadAttribs and CallingFromStandardCurveWindow.
        objReader.Close()
        InReadAttribs = False
        CallingFromStandardCurveWindow = False
        Exit Sub

BugErrorHandler:
        ' The handler closes the reader and reports the error number, but leaves both flags as
        ' they were.
        If objReader IsNot Nothing Then objReader.Close()
        MsgBox("Error reading Standard Curve attributes for: " & CurveHeader & ". " & Err.Number & " - " & ErrorToString(Err.Number))

    End Sub
    ''' <summary>
    ''' Setting this box to Checked while a definition loads also fires this handler, so loading can
    ''' start a data pass. Clearing the box does nothing.
    ''' </summary>
    Private Sub chkAutoMaxScale_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAutoMaxScale.CheckStateChanged

        If chkAutoMaxScale.CheckState = System.Windows.Forms.CheckState.Checked Then
            AutoMaxScaleMode = True
            GetBWCurveData()
            AutoMaxScaleMode = False
            ' GetBWCurveData runs with AutoMaxScaleMode set, and its AutoMaxScale result becomes
            ' the max scale text.
            txtMaxHorizScale.Text = CStr(AutoMaxScale)
        End If
    End Sub

    Private Sub chkPercentToTotal_Change()
    End Sub

    Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click

        ' LastDepth is reset before the dialog opens, so cancelling still clears it.
        LastDepth = 0
        On Error GoTo BugErrorHandler
        OpenFileDialog1.DefaultExt = CurrentBrowserExtension
        OpenFileDialog1.Filter = "ElnoNia Data Files (*.BWD)|*.bwd|ElnoNia DEF Files (*.DEF)|*.def|ElnoNia DEN Files (*.DEN)|*.den"
        OpenFileDialog1.FileName = Nothing
        If DefaultDataFolder <> "" Then
            OpenFileDialog1.InitialDirectory = DefaultDataFolder
        Else
            OpenFileDialog1.InitialDirectory = DataFolder
        End If

        ' A cancelled dialog keeps the current file.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtSourceFile.Text = OpenFileDialog1.FileName
        'added 11/12/2012
        'set the input file variable so the standard curve capture subroutine has it!
        DataSourceFile = OpenFileDialog1.FileName

        Exit Sub
BugErrorHandler:
        ' FileClose with no arguments closes every file opened through the Visual Basic file
        ' functions.
        FileClose()
        If Err.Number <> 32755 Then  'ERROR IF NO FILE PICKED
            MsgBox("Error opening or reading " & DataSourceFile & ". " & Err.Number & " - " & ErrorToString(Err.Number))
        End If

    End Sub

    Private Sub cmdCaptureData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCaptureData.Click

        CaptureData()

    End Sub
    ''' <summary>
    ''' The view list is cleared first, even when a check below stops the capture. A zero MaxScale
    ''' only warns, while a blank header or source file ends the capture before any data is read.
    ''' </summary>
    Public Sub CaptureData()

        cmbViewData.Items.Clear()

        If MaxScale = 0 Then
            MsgBox("Scale is not set properly.  Exit this window and define the chart Scale.")
        End If

        ' A zero or negative multiplier becomes 1, so the values are not rescaled.
        If MultCurveBy <= 0 Then
            MultCurveBy = 1
        End If


        If txtHeader.Text = "" Then
            MsgBox("Please enter Header text for this curve.")
            Exit Sub
        End If
        If txtSourceFile.Text = "" Then
            MsgBox("No source file for date was entered.")
            Exit Sub
        End If

        GetBWCurveData()

    End Sub

    Private Sub cmdDrawCurveNow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDrawCurveNow.Click

        DrawCurveNow()
        ' EntityType is set after drawing and before the caller's doSmth1 delegate is invoked.
        EntityType = "Abundance Column"
        mycallerStandardCurve.doSmth1.Invoke()
    End Sub

    Private Sub cmdLastX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLastX.Click
        ' Copies LastX into the X coordinate box as text.
        txtXCoord.Text = CStr(LastX)
    End Sub


End Class
