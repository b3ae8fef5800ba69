' Loads and saves this form's per-curve display settings as .crv text files in
' TaxonDefinitionsFolder. In each file a bracketed header line is followed by one value line,
' except the taxa group list, which runs until the next line starting with a bracket.
' ReadCurveAttributes picks the file named after the trimmed combo box text, or else Default
' Taxon.crv, and copies each recognised value into a control and, for some settings, into Module1
' fields. WriteCurveAttributes writes the named file from the controls, and
' WriteDefaultCurveAttributes writes a smaller set to Default Taxon.crv. All three first set
' Module1.CurveHeader from the combo box and report file errors through message boxes.
Imports VB = Microsoft.VisualBasic
Imports System.IO ' All File Functions

Partial Friend Class frmTaxonCurve
    Inherits System.Windows.Forms.Form

#Region "Subroutines"

    ''' <summary>
    ''' Headers may come in any order, and lines matching no case, including blank ones, fall
    ''' through the Select and are skipped; a setting absent from the file leaves its control as it
    ''' was.
    ''' </summary>
    Sub ReadCurveAttributes()

        ' Any runtime error, including a failed value conversion, jumps to OpenError, which closes
        ' the reader and shows a message; settings already applied stay applied.
        On Error GoTo OpenError

        'Get Curve Name
        Module1.CurveHeader = Trim(cmbExistingCurves.Text)

        ' First look for curve definition based on taxon name in the Taxon Definitions folder
        If System.IO.File.Exists(TaxonDefinitionsFolder & CurveHeader & ".crv") = True Then
            Module1.DefinitionFile = TaxonDefinitionsFolder & CurveHeader & ".crv"
        Else    ' Default to Default Taxon curve definition
            ' With no file for this curve the shared default is used, which holds no group list,
            ' line color, symbol or picture settings, so those controls keep their current values.
            If System.IO.File.Exists(TaxonDefinitionsFolder & "Default Taxon.crv") = True Then
                Module1.DefinitionFile = TaxonDefinitionsFolder & "Default Taxon.crv"
            Else    ' Bail out
                ' With neither file present nothing is loaded and the form keeps its current
                ' settings.
                Exit Sub
            End If
        End If

        ' The file lookup above runs first, so an empty header exits here before anything is
        ' opened.
        If Trim(CurveHeader) = "" Then Exit Sub
        ' Quotes, forward slashes and backslashes (Chr(92)) only raise a warning; reading goes on
        ' with the file already chosen.
        If InStr(Module1.CurveHeader, ControlChars.Quote) <> 0 Or InStr(Module1.CurveHeader, "/") <> 0 Or InStr(Module1.CurveHeader, Chr(92)) <> 0 Then
            VB.MsgBox("Illegal character encountered in column header, probably quotes or slashes, please edit headers and remove these symbols.")
        End If

        Dim MyFileReader As StreamReader
        Dim LineIn As String

        'Instantiate a new SteamReader object and specify the file.
        MyFileReader = New StreamReader(Module1.DefinitionFile)

        ' Peek returns -1 at end of stream; each pass reads one header line, and the matching case
        ' reads its own value line.
        Do While MyFileReader.Peek <> -1
            LineIn = MyFileReader.ReadLine()
            Select Case LineIn
                Case "[X coordinate]"
                    LineIn = MyFileReader.ReadLine
                    ' A zero or non-numeric coordinate leaves txtXCoord untouched; the jump lands
                    ' in the empty [chkOverRideGlobal] case, so the loop moves on to the next
                    ' header.
                    If Val(LineIn) = 0 Then GoTo GotoNextCase
                    txtXCoord.Text = LineIn
                ' [chkOverRideGlobal] is written with no value line, so this case must read
                ' nothing or it would swallow the following header.
                Case "[chkOverRideGlobal]"
GotoNextCase:
                Case "[Group Taxa]"
                    ' The group list is rebuilt from scratch: every line up to the next one
                    ' starting with "[" is a taxon name.
                    lstTaxaInGroup.Items.Clear()
                    Do Until MyFileReader.Peek = -1
                        LineIn = MyFileReader.ReadLine
                        ' The bracket line that ends the list is consumed here and never reaches
                        ' the Select; the writer follows the names with [End Groups] for this
                        ' purpose, and it writes no empty names, so Substring(0, 1) has a
                        ' character to read.
                        If LineIn.Substring(0, 1) = "[" Then GoTo GotoNextDo
                        lstTaxaInGroup.Items.Add(LineIn)
                    Loop
GotoNextDo:
                Case "[Superimpose on Last Column]"
                    LineIn = MyFileReader.ReadLine
                    ' Val reads the stored value as a number for the CheckState, e.g. "1" gives
                    ' Checked and "0" Unchecked.
                    chkDrawOnLastCol.CheckState = Val(LineIn)
                Case "[Percent To Total]"
                    LineIn = MyFileReader.ReadLine
                    chkPctToTotal.CheckState = Val(LineIn)
                Case "[optSawTooth]"
                    LineIn = MyFileReader.ReadLine()
                    ' Options are compared against TRUE without regard to case, and any other text
                    ' clears the option.
                    If UCase(LineIn) = "TRUE" Then optSawTooth.Checked = True Else optSawTooth.Checked = False
                Case "[optHistogram]"
                    LineIn = MyFileReader.ReadLine()
                    If UCase(LineIn) = "TRUE" Then optHistogram.Checked = True Else optHistogram.Checked = False
                Case "[optButterfly]"
                    LineIn = MyFileReader.ReadLine()
                    If UCase(LineIn) = "TRUE" Then optButterfly.Checked = True Else optButterfly.Checked = False
                Case "[txtMaxHorizScale]"
                    LineIn = MyFileReader.ReadLine()
                    ' A zero or non-numeric scale becomes 100.
                    If Val(LineIn) = 0 Then LineIn = "100"
                    txtMaxHorizScale.Text = LineIn
                Case "[txtColumnWidth]"
                    LineIn = MyFileReader.ReadLine
                    ' Width falls back to 1: "0.5" is kept and sets both ColumnWidth and
                    ' ColumnWidthFactor to 0.5, while "abc" puts 1 in the box and in both fields.
                    If Val(LineIn) = 0 Then LineIn = "1"
                    txtColumnWidth.Text = LineIn
                    Module1.ColumnWidth = Val(LineIn)
                    Module1.ColumnWidthFactor = Module1.ColumnWidth
                Case "[optMultCurveBy]"
                    LineIn = MyFileReader.ReadLine()
                    If UCase(LineIn) = "TRUE" Then optMultCurveBy.Checked = True Else optMultCurveBy.Checked = False
                Case "[optMultLogBy]"
                    LineIn = MyFileReader.ReadLine()
                    If UCase(LineIn) = "TRUE" Then optMultLogBy.Checked = True Else optMultLogBy.Checked = False
                Case "[txtMultLogBy]"
                    LineIn = MyFileReader.ReadLine()
                    txtMultLogBy.Text = LineIn
                Case "[txtCurveFillColor]"
                    Dim MyColor As New System.Drawing.ColorConverter

                    LineIn = MyFileReader.ReadLine()
                    ' A blank value keeps the color already held in Module1.
                    If LineIn <> "" Then Module1.BugCAD_Color_Saved_To_Txt = LineIn
                    ' The box keeps the stored form, as the CSV row holds it, so applying again
                    ' writes no commas into that row.
                    txtCurveFillColor.Text = Module1.BugCAD_Color_Saved_To_Txt
                    ' The stored color separates its components with underscores, e.g. "255_0_0",
                    ' which becomes "255,0,0" so ColorConverter can parse it as red 255, green 0,
                    ' blue 0.
                    Module1.BugCAD_Color_Saved_To_Txt = BugCAD_Color_Saved_To_Txt.Replace("_", ",")

                    ' A string ColorConverter cannot parse raises an error that is handled at
                    ' OpenError.
                    Module1.BugCAD_Color = MyColor.ConvertFromString(Module1.BugCAD_Color_Saved_To_Txt)

                Case "[txtCurveLineColor]"
                    LineIn = MyFileReader.ReadLine()
                    txtCurveLineColor.Text = LineIn
                    ' The line color is kept both as text and as a number, e.g. "7" gives index 7.
                    Module1.CurrentLineColorIndex = Val(LineIn)
                Case "[txtBackColor]"
                    LineIn = MyFileReader.ReadLine()
                    txtBackColor.Text = LineIn
                Case "[txtHatchPattern]"
                    LineIn = MyFileReader.ReadLine()
                    txtHatchPattern.Text = LineIn
                Case "[txtHatchScale]"
                    LineIn = MyFileReader.ReadLine()
                    txtHatchScale.Text = LineIn
                Case "[txtLineThickness]"
                    LineIn = MyFileReader.ReadLine()
                    txtLineThickness.Text = LineIn
                Case "[chkVertLines]"
                    LineIn = MyFileReader.ReadLine()
                    chkVertLines.CheckState = Val(LineIn)
                Case "[chkAutoMaxScale]"
                    LineIn = MyFileReader.ReadLine()
                    chkAutoMaxScale.CheckState = Val(LineIn)
                    ' AutoMaxScaleMode is True only during the GetBWCurveData call and is reset
                    ' right after, so later code runs with it off.
                    If chkAutoMaxScale.CheckState = CheckState.Checked Then
                        Module1.AutoMaxScaleMode = True
                        Call GetBWCurveData()
                        Module1.AutoMaxScaleMode = False
                    End If
                Case "[optAllNums]"
                    LineIn = MyFileReader.ReadLine()
                    If UCase(LineIn) = "TRUE" Then optAllNums.Checked = True Else optAllNums.Checked = False
                Case "[optSpilloverNums]"
                    LineIn = MyFileReader.ReadLine()
                    If UCase(LineIn) = "TRUE" Then optSpilloverNums.Checked = True Else optSpilloverNums.Checked = False
                Case "[Write Data File]"
                    LineIn = MyFileReader.ReadLine()
                    chkExportDataFile.CheckState = Val(LineIn)
                Case "[txtHeaderFontSize]"
                    LineIn = MyFileReader.ReadLine()
                    txtHeaderFontSize.Text = LineIn
                    Module1.HeaderFontSize = Val(LineIn)
                    ' A zero or non-numeric size makes Module1 use 0.15, while the box keeps the
                    ' file text.
                    If Module1.HeaderFontSize = 0 Then Module1.HeaderFontSize = 0.15
                Case "[chkRotateHeader]"
                    LineIn = MyFileReader.ReadLine()
                    chkRotateHeader.CheckState = Val(LineIn)
                    ' The Module1 flag follows the check box, as WriteCurveAttributes also does.
                    If chkRotateHeader.CheckState = CheckState.Checked Then Module1.RotateHeader = True Else RotateHeader = False
                Case "[chkSaveAsDefault]"
                    LineIn = MyFileReader.ReadLine()
                    chkSaveAsDefault.CheckState = Val(LineIn)
                Case "[chkPicture]"
                    LineIn = MyFileReader.ReadLine()
                    ' These picture values are True or False text converted implicitly to Boolean;
                    ' other text raises a conversion error.
                    chkPicture.Checked = LineIn
                Case "[chkPicTopOfRange]"
                    LineIn = MyFileReader.ReadLine()
                    chkPicTopOfRange.Checked = LineIn
                Case "[chkPicMidRange]"
                    LineIn = MyFileReader.ReadLine()
                    chkPicMidRange.Checked = LineIn
                Case "[chkRightSideOrigin]"
                    LineIn = MyFileReader.ReadLine()
                    ' The text is converted implicitly to a CheckState value.
                    chkRightSideOrigin.CheckState = LineIn
                Case "[chkSymbols]"
                    LineIn = MyFileReader.ReadLine()
                    chkSymbols.CheckState = LineIn
                Case "[txtSymbol]"
                    LineIn = MyFileReader.ReadLine()
                    txtSymbol.Text = LineIn
                Case "[txtSymbolSize]"
                    LineIn = MyFileReader.ReadLine()
                    txtSymbolSize.Text = LineIn
            End Select
        Loop

        MyFileReader.Close()

        Exit Sub

OpenError:
        If MyFileReader IsNot Nothing Then MyFileReader.Close()
        ' Error 53 is file not found; every other error gets a general message naming the curve.
        If Err.Number = 53 Then
            VB.MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & ".  The file containing the attributes for this curve, " & CurveHeader & ".crv, was not found or could not be saved.  Check for illegal characters such as quotes, slashes, etc., in the Header name.")
        Else
            VB.MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & ".  You may need to set up the attributes for this column again: " & CurveHeader)
        End If

    End Sub

    ''' <summary>
    ''' Saves the current controls as the shared Default Taxon.crv, read for any curve without its
    ''' own file; a curve name is required to proceed but is not part of the path or the content.
    ''' </summary>
    Sub WriteDefaultCurveAttributes()

        On Error GoTo WriteError

        Dim MyFileWriter As StreamWriter
        'Get Curve Header Name
        Module1.CurveHeader = Trim(cmbExistingCurves.Text)

        If Module1.CurveHeader = "" Then Exit Sub

        'Instantiate new StreamWriter object and specify file
        MyFileWriter = New StreamWriter(TaxonDefinitionsFolder & "Default Taxon.crv")
        ' The group list, superimpose flag, line color, symbol and picture settings are not
        ' written here, so loading the default leaves those controls unchanged.
        MyFileWriter.WriteLine("[X coordinate]")
        MyFileWriter.WriteLine(txtXCoord.Text)
        MyFileWriter.WriteLine("[Percent To Total]")
        MyFileWriter.WriteLine(chkPctToTotal.CheckState)
        MyFileWriter.WriteLine("[optSawTooth]")
        MyFileWriter.WriteLine(optSawTooth.Checked)
        MyFileWriter.WriteLine("[optHistogram]")
        MyFileWriter.WriteLine(optHistogram.Checked)
        MyFileWriter.WriteLine("[optButterfly]")
        MyFileWriter.WriteLine(optButterfly.Checked)
        MyFileWriter.WriteLine("[txtMaxHorizScale]")
        MyFileWriter.WriteLine(txtMaxHorizScale.Text)
        MyFileWriter.WriteLine("[txtColumnWidth]")
        ' A zero or non-numeric width is corrected in the box itself before writing, so form and
        ' file both show 1.
        If Val(txtColumnWidth.Text) = 0 Then txtColumnWidth.Text = "1"
        MyFileWriter.WriteLine(txtColumnWidth.Text)
        MyFileWriter.WriteLine("[optMultCurveBy]")
        MyFileWriter.WriteLine(optMultCurveBy.Checked)
        MyFileWriter.WriteLine("[optMultLogBy]")
        MyFileWriter.WriteLine(optMultLogBy.Checked)
        MyFileWriter.WriteLine("[txtMultLogBy]")
        MyFileWriter.WriteLine(txtMultLogBy.Text)
        MyFileWriter.WriteLine("[txtCurveFillColor]")
        ' The box text is written, in the stored form the reader expects.
        MyFileWriter.WriteLine(txtCurveFillColor.Text)
        MyFileWriter.WriteLine("[txtBackColor]")
        MyFileWriter.WriteLine(txtBackColor.Text)
        MyFileWriter.WriteLine("[txtHatchPattern]")
        MyFileWriter.WriteLine(txtHatchPattern.Text)
        MyFileWriter.WriteLine("[txtHatchScale]")
        MyFileWriter.WriteLine(txtHatchScale.Text)
        MyFileWriter.WriteLine("[txtLineThickness]")
        MyFileWriter.WriteLine(txtLineThickness.Text)
        MyFileWriter.WriteLine("[chkVertLines]")
        MyFileWriter.WriteLine(chkVertLines.CheckState)
        MyFileWriter.WriteLine("[chkAutoMaxScale]")
        MyFileWriter.WriteLine(chkAutoMaxScale.CheckState)
        MyFileWriter.WriteLine("[txtHeaderFontSize]")
        MyFileWriter.WriteLine(txtHeaderFontSize.Text)
        MyFileWriter.WriteLine("[chkRotateHeader]")
        MyFileWriter.WriteLine(chkRotateHeader.CheckState)
        MyFileWriter.WriteLine("[chkSaveAsDefault]")
        MyFileWriter.WriteLine(chkSaveAsDefault.CheckState)
        MyFileWriter.WriteLine("[optSpilloverNums]")
        MyFileWriter.WriteLine(optSpilloverNums.Checked)
        MyFileWriter.WriteLine("[optAllNums]")
        MyFileWriter.WriteLine(optAllNums.Checked)
        MyFileWriter.WriteLine("[chkRightSideOrigin]")
        MyFileWriter.WriteLine(chkRightSideOrigin.CheckState)
        MyFileWriter.WriteLine("[Write Data File]")
        MyFileWriter.WriteLine(chkExportDataFile.CheckState)

        MyFileWriter.Close()

        Exit Sub

WriteError:
        ' Error 52 is a bad file name; the case below ends without a message, and any other error
        ' shows its number and text.
        If Err.Number = 52 Then
            VB.MsgBox("A file (" & CurveHeader & ".crv) storing information for this curve has an invalid name.  Be sure that the file name has no invalid characters, i.e. <,>,\, etc.  Change the Curve Header text box.")
        ElseIf Err.Number = 32755 Then     'Suppress this msg, not enough info to write yet.
            Exit Sub
        Else
            VB.MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        End If

    End Sub


    ''' <summary>
    ''' Writes all settings of the named curve to its .crv file, overwriting it, in the layout
    ''' ReadCurveAttributes parses; order matters to the reader only in that the group names must be
    ''' followed by a bracketed line.
    ''' </summary>
    Sub WriteCurveAttributes()

        On Error GoTo WriteError

        Dim MyFileWriter As StreamWriter
        Dim I As Short

        'Get Curve Name
        Module1.CurveHeader = Trim(cmbExistingCurves.Text)
        If Module1.CurveHeader = "" Then Exit Sub

        'Instantiate new StreamWriter object and specify file
        MyFileWriter = New StreamWriter(TaxonDefinitionsFolder & CurveHeader & ".crv")
        MyFileWriter.WriteLine("[X coordinate]")
        MyFileWriter.WriteLine(txtXCoord.Text)
        MyFileWriter.WriteLine("[Superimpose on Last Column]")
        MyFileWriter.WriteLine(chkDrawOnLastCol.CheckState)
        MyFileWriter.WriteLine("[Group Taxa]")
        For I = 0 To lstTaxaInGroup.Items.Count - 1
            ' Empty entries are dropped, so the reader's first-character test never meets an empty
            ' line.
            If lstTaxaInGroup.Items.Item(I) <> "" Then MyFileWriter.WriteLine(lstTaxaInGroup.Items.Item(I))
        Next
        ' This line ends the group list on reading and is consumed there; the reader has no case
        ' of its own for it.
        MyFileWriter.WriteLine("[End Groups]")
        MyFileWriter.WriteLine("[Percent To Total]")
        MyFileWriter.WriteLine(chkPctToTotal.CheckState)
        ' A header with no value line, matching the reader's empty case.
        MyFileWriter.WriteLine("[chkOverRideGlobal]")
        MyFileWriter.WriteLine("[optSawTooth]")
        MyFileWriter.WriteLine(optSawTooth.Checked)
        MyFileWriter.WriteLine("[optHistogram]")
        MyFileWriter.WriteLine(optHistogram.Checked)
        MyFileWriter.WriteLine("[optButterfly]")
        MyFileWriter.WriteLine(optButterfly.Checked)
        MyFileWriter.WriteLine("[txtMaxHorizScale]")
        MyFileWriter.WriteLine(txtMaxHorizScale.Text)
        MyFileWriter.WriteLine("[txtColumnWidth]")
        MyFileWriter.WriteLine(txtColumnWidth.Text)
        MyFileWriter.WriteLine("[optMultCurveBy]")
        MyFileWriter.WriteLine(optMultCurveBy.Checked)
        MyFileWriter.WriteLine("[optMultLogBy]")
        MyFileWriter.WriteLine(optMultLogBy.Checked)
        MyFileWriter.WriteLine("[txtMultLogBy]")
        MyFileWriter.WriteLine(txtMultLogBy.Text)
        MyFileWriter.WriteLine("[txtCurveLineColor]")
        MyFileWriter.WriteLine(txtCurveLineColor.Text)
        MyFileWriter.WriteLine("[txtCurveFillColor]")
        ' The fill color comes from Module1, not from the box, so it is whatever was last stored
        ' there.
        MyFileWriter.WriteLine(Module1.BugCAD_Color_Saved_To_Txt)
        MyFileWriter.WriteLine("[txtBackColor]")
        MyFileWriter.WriteLine(txtBackColor.Text)
        MyFileWriter.WriteLine("[txtHatchPattern]")
        ' The hatch pattern is saved in upper case, so box and file can differ in case until the
        ' curve is read again.
        MyFileWriter.WriteLine(UCase(txtHatchPattern.Text))
        MyFileWriter.WriteLine("[txtHatchScale]")
        MyFileWriter.WriteLine(txtHatchScale.Text)
        MyFileWriter.WriteLine("[txtLineThickness]")
        MyFileWriter.WriteLine(txtLineThickness.Text)
        MyFileWriter.WriteLine("[chkVertLines]")
        MyFileWriter.WriteLine(chkVertLines.CheckState)
        MyFileWriter.WriteLine("[chkAutoMaxScale]")
        MyFileWriter.WriteLine(chkAutoMaxScale.CheckState)
        MyFileWriter.WriteLine("[chkSymbols]")
        MyFileWriter.WriteLine(chkSymbols.CheckState)
        MyFileWriter.WriteLine("[txtSymbol]")
        MyFileWriter.WriteLine(txtSymbol.Text)
        MyFileWriter.WriteLine("[txtSymbolSize]")
        MyFileWriter.WriteLine(txtSymbolSize.Text)
        MyFileWriter.WriteLine("[txtHeaderFontSize]")
        MyFileWriter.WriteLine(txtHeaderFontSize.Text)
        MyFileWriter.WriteLine("[chkRotateHeader]")
        MyFileWriter.WriteLine(chkRotateHeader.CheckState)
        ' Besides writing the value, this updates Module1.RotateHeader from the check box.
        If chkRotateHeader.CheckState = CheckState.Checked Then
            Module1.RotateHeader = True
        Else
            Module1.RotateHeader = False
        End If
        MyFileWriter.WriteLine("[optSpilloverNums]")
        MyFileWriter.WriteLine(optSpilloverNums.Checked)
        MyFileWriter.WriteLine("[optAllNums]")
        MyFileWriter.WriteLine(optAllNums.Checked)
        MyFileWriter.WriteLine("[chkPicture]")
        MyFileWriter.WriteLine(chkPicture.Checked)
        MyFileWriter.WriteLine("[chkPicTopOfRange]")
        MyFileWriter.WriteLine(chkPicTopOfRange.Checked)
        MyFileWriter.WriteLine("[chkPicMidRange]")
        MyFileWriter.WriteLine(chkPicMidRange.Checked)
        MyFileWriter.WriteLine("[chkSaveAsDefault]")
        MyFileWriter.WriteLine(chkSaveAsDefault.CheckState)
        MyFileWriter.WriteLine("[chkRightSideOrigin]")
        MyFileWriter.WriteLine(chkRightSideOrigin.CheckState)
        MyFileWriter.WriteLine("[Write Data File]")
        MyFileWriter.WriteLine(chkExportDataFile.CheckState)
        ' The trailing blank lines match no case in the reader and are skipped.
        MyFileWriter.WriteLine("")
        MyFileWriter.WriteLine("")

        MyFileWriter.Close()

        Exit Sub

WriteError:
        ' Errors are handled as in WriteDefaultCurveAttributes.
        If Err.Number = 52 Then
            VB.MsgBox("A file (" & CurveHeader & ".crv) storing information for this curve has an invalid name.  Be sure that the file name has no invalid characters, i.e. <,>,\, etc.  Change the Curve Header text box.")
        ElseIf Err.Number = 32755 Then     'Suppress this msg, not enough info to write yet.
            Exit Sub
        Else
            VB.MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        End If

    End Sub

#End Region

End Class
