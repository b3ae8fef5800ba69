' Loads the saved default taxon-curve settings into this form's controls and into shared fields
' such as ColumnWidth, ColumnWidthFactor, the colour indexes, HeaderFontSize and RotateHeader. The
' file is a run of bracketed header lines, most followed by one value line, while the group
' section lists names until the next header. Lines that match no header are ignored, and if the
' file does not exist the form is left as it is. A value that cannot be converted stops the read,
' leaving the settings applied before it in place.
Option Explicit On
Imports System.IO
Imports CADImport

Partial Class frmTaxonCurve
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each pass reads one line and matches it against the known headers, and a matched header
    ''' reads the following line as its value. The sections may come in any order, and if a header
    ''' appears twice the later value wins.
    ''' </summary>
    Public Sub ReadDefaultCurveAttribs()
        Dim TxtLine As String
        Dim FileIn As StreamReader
        ' CBool or CInt on text that is not a number or True/False raises an error and jumps to
        ' ReadError, so no setting after the bad line is applied.
        On Error GoTo ReadError
        If File.Exists(TaxonDefinitionsFolder & "Default Taxon.crv") Then
            FileIn = New StreamReader(TaxonDefinitionsFolder & "Default Taxon.crv")
            ' Peek returns -1 at end of stream, so the loop stops before ReadLine would run past
            ' the end.
            Do While FileIn.Peek <> -1
                TxtLine = FileIn.ReadLine
' The group section jumps back here with a header line already in TxtLine, so that header is
' matched without reading another line.
NextHeader:
                Select Case TxtLine
                    Case "[X coordinate]"  'X coordinate of left edge of taxon curve date.
                        TxtLine = FileIn.ReadLine
                        ' Val gives 0 for empty or non-numeric text ("abc" gives 0, "12abc" gives
                        ' 12), so such a value leaves the current X coordinate unchanged.
                        If Val(TxtLine) = 0 Then Exit Select
                        txtXCoord.Text = TxtLine
                    ' This case has no body, so its value line is not consumed here. It is read as
                    ' a header on the next pass and, matching nothing, is skipped.
                    Case "[chkOverRideGlobal]"
                    Case "[Group Taxa]"  'Group taxa.
                        ' The list is cleared first, so the file replaces the group rather than
                        ' adding to it. Names follow one per line until a line starting with "[",
                        ' which is then read as the next header. Empty lines are passed over.
                        lstTaxaInGroup.Items.Clear()
                        ' If the file ends inside the group list, control leaves the Select and
                        ' the outer loop ends as well.
                        Do While FileIn.Peek <> -1
                            TxtLine = FileIn.ReadLine
                            If Mid(TxtLine, 1, 1) = "[" Then
                                GoTo NextHeader
                            ElseIf Trim(TxtLine) <> "" Then
                                lstTaxaInGroup.Items.Add(TxtLine)
                            End If
                        Loop
                    Case "[Superimpose on Last Column]"  'Superimpose taxa curve on last column of last taxa curve drawn.
                        TxtLine = FileIn.ReadLine
                        ' The number maps to CheckState, where 0 is Unchecked, 1 is Checked and 2
                        ' is Indeterminate.
                        chkDrawOnLastCol.CheckState = Val(TxtLine)
                    Case "[Percent To Total]"
                        TxtLine = FileIn.ReadLine
                        chkPctToTotal.CheckState = Val(TxtLine)
                    Case "[optSawTooth]"
                        TxtLine = FileIn.ReadLine
                        ' The comparison ignores case, so "true" and "TRUE" both check the option,
                        ' and any other text, including an empty line, unchecks it.
                        If UCase(TxtLine) = "TRUE" Then
                            optSawTooth.Checked = True
                        Else
                            optSawTooth.Checked = False
                        End If
                    Case "[optHistogram]"
                        TxtLine = FileIn.ReadLine
                        If UCase(TxtLine) = "TRUE" Then
                            optHistogram.Checked = True
                        Else
                            optHistogram.Checked = False
                        End If
                    Case "[optButterfly]"
                        TxtLine = FileIn.ReadLine
                        If UCase(TxtLine) = "TRUE" Then
                            optButterfly.Checked = True
                        Else
                            optButterfly.Checked = False
                        End If
                    Case "[txtMaxHorizScale]"
                        TxtLine = FileIn.ReadLine
                        ' An empty, zero or non-numeric value falls back to "100", while "50" is
                        ' kept as written.
                        If Val(TxtLine) = 0 Then TxtLine = "100"
                        txtMaxHorizScale.Text = TxtLine
                    Case "[txtColumnWidth]"
                        TxtLine = FileIn.ReadLine
                        ' A zero or blank width becomes "1", and both width fields take the same
                        ' number, so "2.5" sets ColumnWidth and ColumnWidthFactor to 2.5.
                        If Val(TxtLine) = 0 Then TxtLine = "1"
                        txtColumnWidth.Text = TxtLine
                        ColumnWidth = Val(TxtLine)
                        ColumnWidthFactor = ColumnWidth
                    Case "[optMultCurveBy]"
                        TxtLine = FileIn.ReadLine
                        If UCase(TxtLine) = "TRUE" Then
                            optMultCurveBy.Checked = True
                        Else
                            optMultCurveBy.Checked = False
                        End If
                    Case "[optMultLogBy]"
                        TxtLine = FileIn.ReadLine
                        If UCase(TxtLine) = "TRUE" Then
                            optMultLogBy.Checked = True
                        Else
                            optMultLogBy.Checked = False
                        End If
                    Case "[txtMultLogBy]"
                        TxtLine = FileIn.ReadLine
                        txtMultLogBy.Text = TxtLine  'Default value.
                    Case "[txtCurveFillColor]"
                        TxtLine = FileIn.ReadLine
                        txtCurveFillColor.Text = TxtLine
                        ' The text box keeps the raw text, while the index is rounded by CInt to
                        ' the nearest even integer on ties, so "3.6" gives 4 and "2.5" gives 2.
                        CurrentHatchColorIndex = CInt(Val(TxtLine))
                    Case "[txtCurveLineColor]"
                        TxtLine = FileIn.ReadLine
                        txtCurveLineColor.Text = TxtLine
                        CurrentLineColorIndex = CInt(Val(TxtLine))
                    Case "[txtBackColor]"
                        TxtLine = FileIn.ReadLine
                        txtBackColor.Text = TxtLine
                    Case "[txtHatchPattern]"
                        TxtLine = FileIn.ReadLine
                        txtHatchPattern.Text = TxtLine
                    Case "[txtHatchScale]"
                        TxtLine = FileIn.ReadLine
                        txtHatchScale.Text = TxtLine
                    Case "[txtLineThickness]"
                        TxtLine = FileIn.ReadLine
                        txtLineThickness.Text = TxtLine
                    Case "[chkVertLines]"
                        TxtLine = FileIn.ReadLine
                        chkVertLines.CheckState = Val(TxtLine)
                    Case "[chkAutoMaxScale]"
                        TxtLine = FileIn.ReadLine
                        chkAutoMaxScale.CheckState = Val(TxtLine)
                        ' GetBWCurveData runs in the middle of the read, so settings that come
                        ' later in the file are not yet applied when it runs. AutoMaxScaleMode is
                        ' set only for the length of that call.
                        If chkAutoMaxScale.CheckState = CheckState.Checked Then
                            AutoMaxScaleMode = True
                            GetBWCurveData()
                            AutoMaxScaleMode = False
                        End If
                    Case "[optAllNums]"
                        TxtLine = FileIn.ReadLine
                        If UCase(TxtLine) = "TRUE" Then
                            optAllNums.Checked = True
                        Else
                            optAllNums.Checked = False
                        End If
                    Case "[optSpilloverNums]"
                        TxtLine = FileIn.ReadLine
                        If UCase(TxtLine) = "TRUE" Then
                            optSpilloverNums.Checked = True
                        Else
                            optSpilloverNums.Checked = False
                        End If
                    Case "[Write Data File]"  'Write X-Y coordinate files for Grapher or other programs.
                        TxtLine = FileIn.ReadLine
                        chkExportDataFile.CheckState = Val(TxtLine)
                    Case "[txtHeaderFontSize]"
                        TxtLine = FileIn.ReadLine
                        txtHeaderFontSize.Text = TxtLine
                        HeaderFontSize = Val(TxtLine)
                        ' The text box shows the raw text, but a zero or non-numeric size is
                        ' stored as 0.15.
                        If HeaderFontSize = 0 Then HeaderFontSize = 0.15
                    Case "[chkRotateHeader]"
                        TxtLine = FileIn.ReadLine
                        chkRotateHeader.CheckState = Val(TxtLine)
                        ' RotateHeader is True only for Checked, so Indeterminate (2) gives False.
                        If chkRotateHeader.CheckState = CheckState.Checked Then
                            RotateHeader = True
                        Else
                            RotateHeader = False
                        End If
                    Case "[chkSaveAsDefault]"
                        TxtLine = FileIn.ReadLine
                        chkSaveAsDefault.CheckState = Val(TxtLine)
                    Case "[chkPicture]"
                        TxtLine = FileIn.ReadLine
                        ' CBool accepts True or False in any case, and numeric text where "0" is
                        ' False and any other number is True. Any other text raises an error.
                        chkPicture.Checked = CBool(TxtLine)
                    Case "[chkPicTopOfRange]"
                        TxtLine = FileIn.ReadLine
                        chkPicTopOfRange.Checked = CBool(TxtLine)
                    Case "[chkPicMidRange]"
                        TxtLine = FileIn.ReadLine
                        chkPicMidRange.Checked = CBool(TxtLine)
                    Case "[chkRightSideOrigin]"
                        TxtLine = FileIn.ReadLine
                        ' CInt needs numeric text, so an empty line here raises an error and ends
                        ' the read.
                        chkRightSideOrigin.CheckState = CInt(TxtLine)
                    Case "[chkSymbols]"
                        TxtLine = FileIn.ReadLine
                        chkSymbols.CheckState = CInt(TxtLine)
                    Case "[txtSymbol]"
                        TxtLine = FileIn.ReadLine
                        txtSymbol.Text = TxtLine
                    Case "[txtSymbolSize]"
                        TxtLine = FileIn.ReadLine
                        txtSymbolSize.Text = TxtLine
                End Select
            Loop
            ' The stream is closed here only when every line has been read without error.
            FileIn.Close()
        End If
        Exit Sub

ReadError:
        ' A value that cannot be converted ends the read; the file is closed all the same.
        If FileIn IsNot Nothing Then FileIn.Close()
        ' The message gives the error number and its description, and names the file so the user
        ' knows which read failed.
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & " Reading Default Taxon.crv")
    End Sub
End Class
