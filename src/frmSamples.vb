''' <summary>
''' Loads sample depths from a data file into the shared Samples_Feet and Samples_Meters arrays,
''' lists them in a combo box, and turns them into label positions, text and styles held in shared
''' variables. LoadSamples must run before DrawSamplesNow, because it sets NumSamp and fills the
''' arrays that the drawing loop reads. The column's display settings are saved as a text file of
''' bracketed tags, each followed by one value line. WriteSamDepthsAttributes writes that file and
''' ReadSamDepthsAttributes loads it back into the controls and shared globals. The OK and draw
''' buttons both use myCallerSamples, so the calling form must set it first.
''' </summary>
Friend Class frmSamples
    ''' <summary>
    ''' Must be set before OK or Draw is clicked; both handlers use it without a Nothing check.
    ''' </summary>
    Public myCallerSamples As FrmBugCAD
    Private Sub cmdLoadSamples_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadSamples.Click
        LoadSamples()
    End Sub
    ''' <summary>
    ''' Picks a parser from the upper-cased extension, so "well.def" gives ".DEF". Any other
    ''' extension, such as the .LAS the browse filter offers, leaves the list empty and NumSamp at
    ''' 0.
    ''' </summary>
    Sub LoadSamples()
        Dim PreviousSample As Single
        Dim IInstr As Short
        Dim DualDepth As Single
        Dim ISamp As Short
        Dim Zline() As String
        Dim ZLines() As String
        Dim MyReader As System.IO.StreamReader
        On Error GoTo L0

        PreviousSample = 0
        DataSourceFile = txtSourceFile.Text
        CurrentExtension = Trim(UCase(System.IO.Path.GetExtension(DataSourceFile)))
        cmbSampleList.Items.Clear()
        NumSamp = 0
        ' Only indexes 0 through 799 of Samples_Feet are cleared. Samples_Meters keeps any values
        ' from an earlier load.
        For ISamp = 0 To 799
            Samples_Feet(ISamp) = 0
        Next ISamp
        If CurrentExtension = ".CSV" Then
            On Error GoTo L0
            Dim Reader As New System.IO.StreamReader(DataSourceFile)
            Dim Buffer As String = Reader.ReadToEnd
            Reader.Close()
            ' Splitting on CRLF leaves the first line out as a header (the loop starts at 1). For
            ' "Depth\r\n100\r\n200\r\n" the UBound is 3, so 100 and 200 land at indexes 0 and 1.
            ' Reading stops at the first row whose first field is blank, such as the empty element
            ' after a final line break.
            ZLines = Split(Buffer, vbCrLf)
            For IInstr = 1 To UBound(ZLines)
                ' Only the first comma-separated field is used; any other columns are ignored.
                Zline = Split(ZLines(IInstr), ",")
                If Trim(Zline(0)) = "" Then Exit For
                ' CSV depths go into the array that SourceIsFeetOrMeters names.
                If SourceIsFeetOrMeters = "FEET" Then Samples_Feet(IInstr - 1) = Zline(0) Else Samples_Meters(IInstr - 1) = Zline(0)
                ' The list shows Val of the field, which stops at the first non-numeric character,
                ' so "12.5ft" is listed as 12.5.
                cmbSampleList.Items.Add(CStr(Val(Zline(0))))
            Next
            ' If the loop finishes, IInstr ends at UBound+1, so NumSamp = UBound. If it exits
            ' early, NumSamp is the blank row's index minus 1. Both "Depth\r\n100\r\n200" and the
            ' same text with a trailing CRLF give 2. This branch does not enable the draw button
            ' or fill the other unit's array.
            NumSamp = IInstr - 1
        ElseIf CurrentExtension = ".DEF" Or CurrentExtension = ".DEN" Or CurrentExtension = ".BWD" Then
            ' Open file for reading.

            Dim MyStringLine As String
            ' Declared at method level so the handler at L0 can close it.
            MyReader = New System.IO.StreamReader(DataSourceFile)
            ' Loop through entire file.
            While MyReader.Peek() <> -1
                ' Read each line of the file into a string variable.
                MyStringLine = MyReader.ReadLine()
                If Trim(MyStringLine) <> "" Then
                    ' Only lines starting with "@" hold samples; all other non-blank lines are
                    ' skipped.
                    If MyStringLine.Substring(0, 1) = "@" Then

                        ' IInstr is reused here as the position of the first dash, and the depth
                        ' is the text between "@" and that dash. For "@1234.5-1240", IInstr is 8
                        ' and Mid(line, 2, 6) gives "1234.5". With no dash, Val reads from
                        ' position 2 to the first non-numeric character.
                        IInstr = InStr(MyStringLine, "-")
                        If SourceIsFeetOrMeters = "FEET" Then
                            If IInstr = 0 Then
                                Samples_Feet(NumSamp) = Trim(Val(Mid(MyStringLine, 2)))
                            Else
                                Samples_Feet(NumSamp) = Trim(Val(Mid(MyStringLine, 2, IInstr - 2)))
                            End If
                        Else
                            If IInstr = 0 Then
                                Samples_Meters(NumSamp) = Trim(Val(Mid(MyStringLine, 2)))
                            Else
                                Samples_Meters(NumSamp) = Trim(Val(Mid(MyStringLine, 2, IInstr - 2)))
                            End If

                        End If

                        ' PreviousSample holds the previous depth in source units and starts at
                        ' 0. An out-of-order sample only raises a warning; it is still stored.
                        If SourceIsFeetOrMeters = "FEET" And Samples_Feet(NumSamp) < PreviousSample Then MsgBox("Warning!  Sample just read ( " & Samples_Feet(NumSamp) & " ) is less than the previous sample, or out of order.  This will cause problems drawing chart.  Sort the samples.")
                        ' Any unit value other than "FEET" stores into Samples_Meters, but this
                        ' warning fires only for exactly "METERS".
                        If SourceIsFeetOrMeters = "METERS" And Samples_Meters(NumSamp) < PreviousSample Then MsgBox("Warning!  Sample just read ( " & Samples_Meters(NumSamp) & " ) is less than the previous sample, or out of order.  This will cause problems drawing chart.  Sort the samples.")

                        If SourceIsFeetOrMeters = "FEET" Then
                            PreviousSample = Samples_Feet(NumSamp)
                        Else
                            PreviousSample = Samples_Meters(NumSamp)
                        End If

                        ' The other unit is derived from PreviousSample, which now holds this
                        ' sample, and rounded to a whole number. For example, 1000 ft gives 304.8,
                        ' which rounds to 305 m, and 100 m gives 328.084, which rounds to 328 ft.
                        ' Math.Round uses banker's rounding, so 2.5 becomes 2. When unchecked, the
                        ' other unit's array is not written for this index.
                        If chkPlotDualDepths.Checked Then

                            If SourceIsFeetOrMeters = "FEET" Then 'CONVERT THE SAMPLES BEING READ INTO ROUNDED DUAL DEPTHS
                                DualDepth = PreviousSample * 0.3048
                                DualDepth = CSng(Math.Round(DualDepth))
                                Samples_Meters(NumSamp) = DualDepth
                            Else
                                DualDepth = PreviousSample * 3.28084
                                DualDepth = CSng(Math.Round(DualDepth))
                                Samples_Feet(NumSamp) = DualDepth
                            End If
                            If SourceIsFeetOrMeters = "FEET" Then
                                ' Entries list the source unit first, for example "1000 / 305".
                                cmbSampleList.Items.Add(Samples_Feet(NumSamp) & " / " & Samples_Meters(NumSamp))
                            Else
                                cmbSampleList.Items.Add(Samples_Meters(NumSamp) & " / " & Samples_Feet(NumSamp))
                            End If

                        Else
                            If SourceIsFeetOrMeters = "FEET" Then
                                cmbSampleList.Items.Add(CStr(Samples_Feet(NumSamp)))
                            Else
                                cmbSampleList.Items.Add(CStr(Samples_Meters(NumSamp)))
                            End If
                        End If
                        NumSamp = NumSamp + 1
                    End If
                End If
            End While

            cmdDrawSamplesNow.Enabled = True
            If SourceIsFeetOrMeters = "FEET" Then
                ' The combo text shows the first-to-last range. With no "@" lines NumSamp is 0, so
                ' index -1 raises an error. The handler at L0 then reports it and closes the
                ' reader.
                cmbSampleList.Text = Samples_Feet(0) & " - " & Samples_Feet(NumSamp - 1)
            Else
                cmbSampleList.Text = Samples_Meters(0) & " - " & Samples_Meters(NumSamp - 1)
            End If
            MyReader.Close()
        End If
        Exit Sub

L0:
        ' Samples already added to the list and arrays stay in place after an error.
        If MyReader IsNot Nothing Then MyReader.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & " Loading Sample depths.")
    End Sub
    ''' <summary>
    ''' Does nothing unless the header box is non-blank. It uses DefinitionFile if that exists,
    ''' otherwise the default file, and returns with no changes if neither exists. A tag line means
    ''' the next line is its value. Tags missing from the file leave their controls unchanged.
    ''' </summary>
    Public Sub ReadSamDepthsAttributes()
        On Error GoTo L17
        Dim MyNewSetting As String
        Dim MyStringLine As String
        CurveHeader = Trim(txtHeader.Text)
        If CurveHeader = "" Then Exit Sub
        If Not System.IO.File.Exists(DefinitionFile) Then
            If Not System.IO.File.Exists(DefinitionsFolder & "Default Sample Depths.crv") Then Exit Sub
            DefinitionFile = DefinitionsFolder & "Default Sample Depths.crv"
        End If

        ' Open file for reading.
        Dim MyReader As New System.IO.StreamReader(DefinitionFile)
        ' Loop through entire file.
        While MyReader.Peek() <> -1
            ' Read each line of the file into a string variable.
            MyStringLine = MyReader.ReadLine()
            ' The match is exact and case-sensitive, with no trimming, so a tag with trailing
            ' spaces is skipped as an ordinary line.
            Select Case MyStringLine
                Case "[X coordinate]"
                    MyNewSetting = MyReader.ReadLine()
                    ' A zero or non-numeric X leaves both XOffset and the text box unchanged.
                    If Val(MyNewSetting) <> 0 Then XOffset = Val(MyNewSetting) : txtXCoord.Text = MyNewSetting
                Case "[txtTextSize]"
                    MyNewSetting = MyReader.ReadLine()
                    ' A zero or non-numeric size falls back to the default shown.
                    If Val(MyNewSetting) = 0 Then MyNewSetting = ".06"
                    txtTextSize.Text = MyNewSetting
                    CurrentTextHeight = Val(txtTextSize.Text)
                Case "[txtColumnWidth]"
                    MyNewSetting = MyReader.ReadLine()
                    If Val(MyNewSetting) = 0 Then MyNewSetting = ".5"
                    txtColumnWidth.Text = MyNewSetting
                    ColumnWidth = Val(MyNewSetting)
                Case "[txtHeader]"
                    MyNewSetting = MyReader.ReadLine()
                    ' The stored header replaces the one typed by the user, and also CurveHeader.
                    txtHeader.Text = MyNewSetting
                    CurveHeader = MyNewSetting
                Case "[txtSampleDepthHeaderSize]"
                    MyNewSetting = MyReader.ReadLine()
                    If Val(MyNewSetting) = 0 Then MyNewSetting = ".12"
                    txtSampleDepthHeaderSize.Text = MyNewSetting
                    HeaderFontSize = Val(MyNewSetting)
                Case "[txtSubheadTxtSize]"
                    MyNewSetting = MyReader.ReadLine()
                    If Val(MyNewSetting) = 0 Then MyNewSetting = ".06"
                    txtSubheadTxtSize.Text = MyNewSetting
                    ' This also sets HeaderFontSize, so the later of the two size tags wins.
                    ' WriteSamDepthsAttributes writes the subhead tag last, so HeaderFontSize ends
                    ' up holding the subhead size. DrawSamplesNow reloads it from
                    ' txtSampleDepthHeaderSize anyway.
                    HeaderFontSize = Val(MyNewSetting)
                Case "[chkRotateHeader]"
                    MyNewSetting = MyReader.ReadLine()
                    ' The string is converted to Boolean, which accepts the "True"/"False" text
                    ' that WriteLine writes for a Boolean. Any other text raises an error that
                    ' goes to L17.
                    chkRotateHeader.Checked = MyNewSetting
                    ' RotateHeader is only ever set to True here and never cleared.
                    If chkRotateHeader.Checked Then RotateHeader = True
                Case "[chkSaveAsDefaultSamples]"
                    MyNewSetting = MyReader.ReadLine()
                    chkSaveAsDefaultSamples.Checked = MyNewSetting
                Case "[chkPlotDualDepths]"
                    MyNewSetting = MyReader.ReadLine()
                    chkPlotDualDepths.Checked = MyNewSetting
            End Select
        End While
        ' Close the file.
        MyReader.Close()

        Exit Sub
L17:
        ' Error 53 (file not found) returns silently; the reader is closed only on other errors.
        If Err.Number <> 53 Then
            MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
            If MyReader IsNot Nothing Then MyReader.Close()
        End If
        Exit Sub

    End Sub
    ''' <summary>
    ''' Only records the chosen path in the text box and DataSourceFile. Samples are read only when
    ''' Load is clicked.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click

        On Error GoTo L0

        OpenFileDialog1.DefaultExt = CurrentBrowserExtension
        OpenFileDialog1.Filter = "ElnoNia Data Files (*.BWD)|*.bwd|ElnoNia DEF Files (*.DEF)|*.def|ElnoNia DEN Files (*.DEN)|*.den|LAS Files (*.LAS)|*.las|Comma Delimited (*.CSV)|*.csv"
        OpenFileDialog1.FileName = vbNullString
        If DefaultDataFolder <> "" Then
            OpenFileDialog1.InitialDirectory = DefaultDataFolder
        Else
            OpenFileDialog1.InitialDirectory = DataFolder
        End If
        ' A cancelled dialog keeps the current file.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtSourceFile.Text = OpenFileDialog1.FileName
        DataSourceFile = OpenFileDialog1.FileName

        Exit Sub
L0:
        FileClose()
        ' Error 32755 returns without a message; other errors are reported with the file path.
        If Err.Number = 32755 Then Exit Sub
        MsgBox("Error opening or reading " & DataSourceFile & ". " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub cmdViewDataFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewDataFile.Click
        DataSourceFile = txtSourceFile.Text

        On Error GoTo L0
        ' The path is wrapped in quotes so names with spaces reach Notepad as one argument.
        Process.Start("notepad.exe", """" & DataSourceFile & """")

        Exit Sub
L0:
        MsgBox("Error opening or reading " & DataSourceFile & ". " & Err.Number & ErrorToString(Err.Number))
    End Sub

    Private Sub cmdLastX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastX.Click
        ' DrawSamplesNow sets LastX to XOffset, but only in its non-TVD path.
        txtXCoord.Text = LastX
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' CurrentRow is a shared index into the caller's grid; column 2 gets the header and column
        ' 3 the source path.
        myCallerSamples.dgvMainTemplate.Rows(CurrentRow).Cells(2).Value = txtHeader.Text
        myCallerSamples.dgvMainTemplate.Rows(CurrentRow).Cells(3).Value = txtSourceFile.Text

        WriteSamDepthsAttributes()
        ' The form is hidden, not closed, so its control values stay for the next time it is
        ' shown.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Returns without writing if the header is blank. The file name comes from DataSourceFile up
    ''' to its first dot, so "Well A.data.bwd" gives "Well A Sample Depths.CRV". A name with no dot
    ''' makes Substring(0, -1) throw, which is handled at L0. DataSourceFile is set by browse, load
    ''' and view, not read from the text box here.
    ''' </summary>
    Public Sub WriteSamDepthsAttributes()
        On Error GoTo L0
        CurveHeader = Trim(txtHeader.Text)
        If CurveHeader = "" Then Exit Sub
        WellPrefix = System.IO.Path.GetFileName(DataSourceFile)
        IInstr = InStr(WellPrefix, ".")
        WellPrefix = WellPrefix.Substring(0, IInstr - 1)
        DefinitionFile = DefinitionsFolder & WellPrefix & " Sample Depths.CRV"

        ' This StreamWriter constructor overwrites any existing file. Tags are written in a fixed
        ' order, and Booleans come out as "True"/"False", which the read side converts back.
        Dim writer As New System.IO.StreamWriter(DefinitionFile)
        writer.WriteLine("[X coordinate]")
        writer.WriteLine(txtXCoord.Text)
        writer.WriteLine("[txtTextSize]")
        writer.WriteLine(txtTextSize.Text)
        writer.WriteLine("[txtColumnWidth]")
        writer.WriteLine(txtColumnWidth.Text)
        writer.WriteLine("[txtHeader]")
        writer.WriteLine(txtHeader.Text)
        writer.WriteLine("[txtSampleDepthHeaderSize]")
        writer.WriteLine(txtSampleDepthHeaderSize.Text)
        writer.WriteLine("[chkRotateHeader]")
        writer.WriteLine(chkRotateHeader.Checked)
        writer.WriteLine("[txtSubheadTxtSize]")
        writer.WriteLine(txtSubheadTxtSize.Text)
        writer.WriteLine("[chkSaveAsDefaultSamples]")
        writer.WriteLine(chkSaveAsDefaultSamples.Checked)
        writer.WriteLine("[chkPlotDualDepths]")
        writer.WriteLine(chkPlotDualDepths.Checked)


        writer.Close()
        ' Overwrites the default file, which ReadSamDepthsAttributes falls back to when
        ' DefinitionFile is missing.
        If chkSaveAsDefaultSamples.Checked = True Then System.IO.File.Copy(DefinitionFile, DefinitionsFolder & "Default Sample Depths.crv", True)
        Exit Sub
L0:
        If writer IsNot Nothing Then writer.Close()
        MsgBox("Error writing Sample Depths curve attributes. " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub cmdDrawSamplesNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDrawSamplesNow.Click
        ' The shared label values are prepared before the caller's doSmth1 delegate is invoked.
        DrawSamplesNow()
        EntityType = "Sample Depths"
        myCallerSamples.doSmth1.Invoke()
    End Sub
    Private Sub txtSampleDepthHeaderSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSampleDepthHeaderSize.TextChanged
        ' Keeps HeaderFontSize in step with the header size as it is typed, including when
        ' ReadSamDepthsAttributes sets the text.
        HeaderFontSize = Val(txtSampleDepthHeaderSize.Text)
    End Sub
    ''' <summary>
    ''' Walks the first NumSamp samples in source units. In TVD mode each measured depth is mapped
    ''' to a true vertical depth by linear interpolation over MDSrv and TVDSrv. Otherwise each
    ''' label's Y is computed from its depth, with spacing so labels do not crowd, and the loop
    ''' stops at the first sample deeper than MaxDepth. The header and box values are set after the
    ''' loop.
    ''' </summary>
    Public Sub DrawSamplesNow()
        Dim ISamp As Short
        Dim J As Short
        Dim PreviousLabelY As Double
        Dim NowSample As Single
        On Error GoTo L0
        Dim WellXOffset As Double
        WellXOffset = XOffset
        ' A zero width defaults to 0.5.
        If ColumnWidth = 0 Then ColumnWidth = 0.5
        ' ColumnWidth is shared, so the doubled width stays in effect after this call. It is
        ' doubled from the column's own width, so drawing again does not widen it further.
        If DoTVD = True Then ColumnWidth = Val(txtColumnWidth.Text) * 2
        ' A zero MultSamp is treated as 1. It scales only the non-TVD label Y, not the tick line.
        If MultSamp = 0 Then MultSamp = 1
        For ISamp = 0 To NumSamp - 1
            If SourceIsFeetOrMeters = "FEET" Then
                NowSample = Val(CStr(Samples_Feet(ISamp)))
            Else
                NowSample = Val(CStr(Samples_Meters(ISamp)))
            End If
            If DoTVD = True Then
                ' Reads MDSrv and TVDSrv at J+1, so indexes up to NumTVD+2 are used. A sample
                ' outside every interval gets no values. Exit For keeps the first match, so a
                ' depth on a boundary uses the lower interval.
                For J = 1 To NumTVD + 1
                    If NowSample >= MDSrv(J) And NowSample <= MDSrv(J + 1) Then 'COMPUTE TVD BASED ON SAMPLE AND MD DEPTH
                        ' Example: MD 1000 to 1100 with TVD 950 to 1040, sample 1050. MDDiff is
                        ' 100, NumDivide 50, the percent 0.5, TVDiff 90 and AddtoTVD 45, giving
                        ' TVDInterp 995.
                        MDDiff = MDSrv(J + 1) - MDSrv(J) 'DIFFERENCE BETWEEN TWO SAMPLED MD DEPTHS
                        NumDivide = NowSample - MDSrv(J) 'DIFFERENCE BETWEEN SAMPLED MD AND LESSER INDEX MD DEPTH
                        MDiffPercent = NumDivide / MDDiff
                        TVDiff = TVDSrv(J + 1) - TVDSrv(J)
                        AddtoTVD = TVDiff * MDiffPercent
                        TVDInterp = TVDSrv(J) + AddtoTVD
                        ' Int rounds down, so 995.7 becomes 995.
                        TVDString = Int(TVDInterp)

                        Xval = XOffset + ColumnWidth * 0.25
                        ' Depth grows downward as negative Y. For example, TVD 995 with MinDepth
                        ' 900, MultVert 1 and no shift gives -0.95.
                        Yval = ((Val(TVDString) - MinDepth) * -0.01 * MultVert) - ShiftWellValue

                        RotateHeader = False
                        JustifyMode = "Center"
                        CurrentHeader = Trim(TVDString)
                        CurrentTextColorIndex = 6

                        ' The TVD value sits at a quarter of the column width and the MD value at
                        ' three quarters.
                        Xval = XOffset + ColumnWidth * 0.75
                        Yval = ((Val(TVDString) - MinDepth) * -0.01 * MultVert) - ShiftWellValue
                        RotateHeader = False
                        JustifyMode = "Center"
                        If chkPlotDualDepths.Checked = True Then 'MAKE SAMPLE DEPTHS PRINT SIMILAR TO DATA EDIT TABLE, SHOWING BOTH FEET AND METERS
                            If SourceIsFeetOrMeters = "FEET" Then
                                CurrentHeader = Trim(Samples_Feet(ISamp)) & " / " & Trim(Samples_Meters(ISamp))
                            Else
                                CurrentHeader = Trim(Samples_Meters(ISamp)) & " / " & Trim(Samples_Feet(ISamp))
                            End If
                        Else 'IF DUAL SAMPLE DEPTHS ARE NOT SELECTED, SHOW JUST FEET/METERS AS SELECTED
                            If SourceIsFeetOrMeters = "FEET" Then
                                CurrentHeader = Trim(Samples_Feet(ISamp))
                            Else
                                CurrentHeader = Trim(Samples_Meters(ISamp))
                            End If
                        End If
                        CurrentTextColorIndex = 6
                        Exit For
                    End If
                Next

            Else
                ' Samples shallower than MinDepth are skipped. The MaxDepth exit relies on samples
                ' being in ascending order, which LoadSamples only warns about.
                If NowSample >= MinDepth Then
                    If NowSample > MaxDepth Then Exit For

                    Dim SampleY As Double
                    SampleY = (NowSample * MultSamp - MinDepth) * -0.01 * MultVert - ShiftWellValue
                    Dim LabelGap As Double

                    ' PreviousLabelY holds the previous label's Y and starts at 0. A label closer
                    ' than 0.08 to the one before is moved to exactly 0.08 below it. For example,
                    ' a previous label at -2.50 and a new one at -2.53 give LabelGap = -0.03, so
                    ' the new label goes to -2.58. The first label (PreviousLabelY = 0) is never
                    ' moved.
                    LabelGap = SampleY - PreviousLabelY
                    If PreviousLabelY = 0 Then LabelGap = 0.08
                    If Math.Abs(LabelGap) < 0.08 Then SampleY = SampleY - 0.08 - LabelGap
                    PreviousLabelY = SampleY
                    ' The tick runs 0.025 inward from the column's right edge at the unshifted
                    ' depth, so it stays at the true depth when its label is moved.
                    LineStartX = XOffset + ColumnWidth
                    LineStartY = (NowSample - MinDepth) * -0.01 * MultVert - ShiftWellValue
                    LineEndX = XOffset + ColumnWidth - 0.025
                    LineEndY = (NowSample - MinDepth) * -0.01 * MultVert - ShiftWellValue
                    SendObjectToBack = False
                    CurrentLineColorIndex = 6
                    CurrentLineWidth = 0.001

                    Xval = XOffset + ColumnWidth / 2
                    Yval = SampleY
                    RotateHeader = False
                    JustifyMode = "Center"
                    If chkPlotDualDepths.Checked = True Then 'MAKE SAMPLE DEPTHS PRINT SIMILAR TO DATA EDIT TABLE, SHOWING BOTH FEET AND METERS
                        If SourceIsFeetOrMeters = "FEET" Then
                            CurrentHeader = Trim(Samples_Feet(ISamp)) & " / " & Trim(Samples_Meters(ISamp))
                        Else
                            CurrentHeader = Trim(Samples_Meters(ISamp)) & " / " & Trim(Samples_Feet(ISamp))
                        End If
                    Else 'IF DUAL SAMPLE DEPTHS ARE NOT SELECTED, SHOW JUST FEET/METERS AS SELECTED
                        If SourceIsFeetOrMeters = "FEET" Then
                            CurrentHeader = Trim(Samples_Feet(ISamp))
                        Else
                            CurrentHeader = Trim(Samples_Meters(ISamp))
                        End If
                    End If
                    CurrentTextColorIndex = 6
                    ' The text height is read from the text box for every sample.
                    CurrentTextHeight = Val(txtTextSize.Text)
                End If
            End If
        Next ISamp
        RectHatchColor = 999 'A COLOR THE BOX OF HEADERS IS FILLED IN
        ' The header box spans the column width. Its height is MaxYCoord minus Tier1BoxHt, and its
        ' Y is moved by ShiftWellValue.
        RectXval = XOffset
        RectYval = Tier1BoxHt - ShiftWellValue
        RectHeight = MaxYCoord - Tier1BoxHt
        RectWidth = ColumnWidth
        If DoTVD = True Then
            ' In TVD mode a divider runs down the centre of the doubled column, from Y 0.1 to
            ' MaxYCoord.
            LineStartX = WellXOffset + ColumnWidth / 2
            LineStartY = 0.1 - ShiftWellValue
            LineEndX = WellXOffset + ColumnWidth / 2
            LineEndY = MaxYCoord - ShiftWellValue
            CurrentLineColorIndex = 6
            SendObjectToBack = False
            CurrentTextColorIndex = 6
            CurrentTextHeight = Val(txtSubheadTxtSize.Text)

            Xval = XOffset + ColumnWidth * 0.25
            Yval = 0.2 - ShiftWellValue
            RotateHeader = False
            JustifyMode = "Center"
            CurrentHeader = "TVD"

            ' The "TVD" and "MD" subheads sit at Y 0.2 and the main header at 0.7. Only MD and the
            ' header follow the rotate checkbox; "TVD" is never rotated.
            Xval = XOffset + ColumnWidth * 0.75
            Yval = 0.2 - ShiftWellValue
            If chkRotateHeader.Checked = True Then
                RotateHeader = True
            Else
                RotateHeader = False
            End If
            JustifyMode = "Center"
            CurrentHeader = "MD"

            Xval = XOffset + ColumnWidth / 2
            Yval = 0.7 - ShiftWellValue

            If chkRotateHeader.Checked = True Then
                RotateHeader = True
            Else
                RotateHeader = False
            End If
            JustifyMode = "Center"

            CurrentHeader = Trim(CurveHeader)
            HeaderFontSize = Val(txtSampleDepthHeaderSize.Text)

        Else

            HeaderFontSize = Val(txtSampleDepthHeaderSize.Text)
            ' The header is left-justified, starting half a header height right of the column
            ' centre. For example, XOffset 2, ColumnWidth 0.5 and size 0.12 give X 2.31.
            Xval = XOffset + ((ColumnWidth / 2) + HeaderFontSize / 2)
            Yval = 0.4 - ShiftWellValue
            JustifyMode = "Left"
            CurrentHeader = Trim(CurveHeader) & " (MD)"
            CurrentTextColorIndex = 6
            If chkRotateHeader.Checked = True Then
                RotateHeader = True
            Else
                RotateHeader = False
            End If
            LastX = XOffset
        End If
        Exit Sub
L0:
        ' Shared values set before the error keep their new contents.
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

End Class
