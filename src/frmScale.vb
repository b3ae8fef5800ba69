' Sets up the vertical depth scale column for one data file in a dialog. GetScale scans the chosen
' data file for its first and last positive depths. When true vertical depth is on, it converts
' both ends by interpolating between survey stations that LoadTVD loads, and it rounds them into
' the scale-limit text boxes. ReadScaleAttributes and the two writers keep these settings in a
' text file where each bracketed tag line is followed by one value line, and the dialog controls,
' module-level variables and that file mirror one another. DrawScaleNow turns the limits into tick
' and label positions in shared variables, and the draw button then hands control to the calling
' window through its callback.
Imports System.IO

''' <summary>
''' Most of this dialog's state lives in module-level variables shared with the rest of the program,
''' so each text box and its variable have to be kept in step by hand.
''' </summary>
Public Class frmScale
    ''' <summary>
    ''' The calling main window must be assigned before the OK or draw buttons are used, since both
    ''' reach through it, to its grid and to its callback.
    ''' </summary>
    Public mycallerScale As FrmBugCAD
    ''' <summary>
    ''' Derives MinDepth, LastDepth and the scale limits from the file named in DataSourceFile, and
    ''' converts both ends to true vertical depth when DoTVD is set. Any runtime error jumps to the
    ''' handler, which only reports it, so the globals can be left partly updated.
    ''' </summary>
    Public Sub GetScale() '******************************************************************

        On Error GoTo Err_Handler
        ' With no file there is nothing to scan, and the scale boxes keep whatever they hold.
        If DataSourceFile = "" Then Exit Sub
        ' In manual mode the stored limits are pushed back into the boxes first, because the end
        ' of this method reads the limits from the boxes.
        If Not AutoVerticleScale Then
            txtLastOnScale.Text = MaxScale
            txtFirstOnScale.Text = MinScale
        End If
        ' The prefix is the file name up to its first dot, as everywhere else.
        WellPrefix = Path.GetFileName(DataSourceFile)
        IInstr = InStr(WellPrefix, ".")
        ' With "A.B.las" the prefix is "A". A name without any dot ends the method here and leaves
        ' the previous limits untouched.
        If IInstr = 0 Then Exit Sub
        WellPrefix = WellPrefix.Substring(0, IInstr - 1)
        ' These are reset so that the first-line loops below, which stop once MinDepth is
        ' positive, start fresh on every call.
        MinDepth = 0
        LastDepth = 0
        NumSamp = 0
        ' A zero multiplier would flatten every depth to the same Y in the TempMaxY calculation
        ' below.
        If MultVert = 0 Then MultVert = 1
        CurrentExtension = Trim(System.IO.Path.GetExtension(DataSourceFile))
        ' Survey stations must be loaded before the conversion further down, which reads MDSrv and
        ' TVDSrv.
        If DoTVD Then LoadTVD()

        ' Each format is read in two passes over one reader. The first loop finds the first
        ' positive depth, and the second keeps overwriting LastDepth so that it ends as the last
        ' one. NumSamp counts the lines that gave a depth.
        Select Case UCase(CurrentExtension)
            Case ".CSV"
                Dim objReader As System.IO.StreamReader = IO.File.OpenText(DataSourceFile)
                Dim ReadingField As String
                ' Stops at the first line whose leading characters parse as a positive number, so
                ' header lines, which Val reads as 0, are skipped. Val stops at the first
                ' character it cannot parse, so "1234.5,12" gives 1234.5.
                Do Until MinDepth > 0
                    ReadingField = objReader.ReadLine()
                    If ReadingField Is Nothing Then Exit Do
                    If Trim(ReadingField) = "" Then Continue Do
                    ' Depth is taken from the first six characters of each line, or from the
                    ' whole of a shorter line.
                    If Val(Mid(ReadingField, 1, 6)) > 0 Then
                        MinDepth = Val(Mid(ReadingField, 1, 6))
                        NumSamp = NumSamp + 1
                    End If
                Loop
                ' If the file holds only one depth line, this loop finds nothing and LastDepth
                ' stays 0.
                Do While objReader.Peek() <> -1
                    ReadingField = objReader.ReadLine()
                    If Trim(ReadingField) = "" Then Continue Do
                    If Val(Mid(ReadingField, 1, 6)) > 0 Then
                        MaxDepth = Val(Mid(ReadingField, 1, 6))
                        LastDepth = MaxDepth
                        NumSamp = NumSamp + 1
                    End If
                Loop
                objReader.Close()
            Case ".DEF", ".DEN", ".BWD"

                Dim InStart As System.IO.StreamReader = IO.File.OpenText(DataSourceFile)
                Dim ReadingField As String
                Dim MinusLoc As Integer
                ' In these formats only lines that begin with @ carry a depth, and the number
                ' starts right after the @, so "@1200" gives 1200.
                Do Until MinDepth > 0
                    ReadingField = InStart.ReadLine
                    If ReadingField Is Nothing Then Exit Do
                    ' Blank and all-space lines are skipped before the Substring(0, 1) test, so
                    ' that test always has a character to read.
                    If Trim(ReadingField) = "" Then Continue Do
                    If ReadingField.Substring(0, 1) = "@" Then
                        MinDepth = Val(Mid(ReadingField, 2))
                        NumSamp = NumSamp + 1
                    End If
                Loop
                Do While InStart.Peek() <> -1
                    ReadingField = InStart.ReadLine
                    If Trim(ReadingField) = "" Then Continue Do
                    If ReadingField.Substring(0, 1) = "@" Then
                        ' A range such as "@1200-1210" yields the value after the first minus,
                        ' 1210, so LastDepth ends as the bottom of the last range. A single depth
                        ' such as "@1300" gives 1300.
                        MinusLoc = InStr(ReadingField, "-")
                        If MinusLoc <> 0 Then
                            LastDepth = Val(Mid(ReadingField, MinusLoc + 1))
                            NumSamp = NumSamp + 1
                        Else
                            LastDepth = Val(Mid(ReadingField, 2))
                            NumSamp = NumSamp + 1
                        End If
                    End If
                Loop
                InStart.Close()
            Case ".LAS", ".TXT"
                Dim InStart As System.IO.StreamReader = IO.File.OpenText(DataSourceFile)
                Dim ReadingField As String
                Dim BreakApart() As String
                ' The line is trimmed and split on single spaces, so the first token is the
                ' leading number even when the columns are padded. A first token of 0 or of text
                ' is skipped.
                Do Until MinDepth > 0
                    ReadingField = InStart.ReadLine
                    If ReadingField Is Nothing Then Exit Do
                    If Trim(ReadingField) = "" Then Continue Do
                    BreakApart = Split(Trim(ReadingField), " ")
                    If Val(BreakApart(0)) > 0 Then
                        MinDepth = Val(BreakApart(0))
                        NumSamp = NumSamp + 1
                        Exit Do
                    End If

                Loop
                ' Unlike the other formats, this scan stops at the first non-blank line whose
                ' first token reads as 0, for example text after the data. That line is still
                ' counted in NumSamp, because the count comes before the test.
                Do While InStart.Peek() <> -1
                    ReadingField = InStart.ReadLine
                    If Trim(ReadingField) = "" Then Continue Do
                    BreakApart = Split(Trim(ReadingField), " ")
                    NumSamp = NumSamp + 1
                    If Val(BreakApart(0)) = 0 Then Exit Do
                    LastDepth = Val(BreakApart(0))
                Loop
                InStart.Close()
        End Select
        ' Converts MinDepth from measured to true vertical depth by linear interpolation between
        ' the two stations that bracket it. Example: with stations 1000/950 and 1200/1130 and
        ' MinDepth 1100, NumDivide is 100, MDiffPercent is 0.5, TVDiff is 180 and AddtoTVD is 90.
        ' MinDepth therefore becomes 1040, and the first scale box becomes 1000.
        If DoTVD Then
            For inx = 1 To (NumTVD + 1)
                ' A top shallower than the first station cannot be interpolated. TVD is switched
                ' off in the box, and the method leaves before any limits are set.
                If MinDepth < MDSrv(1) Then
                    MsgBox("TVD file does not cover range of data file. Fossil data is shallower than survey data")
                    chkTDVwell.Checked = False
                    Exit Sub
                End If
                If MinDepth >= MDSrv(inx) And MinDepth <= MDSrv(inx + 1) Then
                    'now figure out the TVD
                    MDDiff = MDSrv(inx + 1) - MDSrv(inx)
                    'how far above interval does the sample depth lay?
                    NumDivide = CSng(MinDepth - MDSrv(inx))
                    MDiffPercent = NumDivide / MDDiff
                    TVDiff = TVDSrv(inx + 1) - TVDSrv(inx)
                    AddtoTVD = TVDiff * MDiffPercent
                    TVDInterp = TVDSrv(inx) + AddtoTVD
                    TVDString = TVDInterp
                    MinDepth = Val(TVDString)
                    ' Rounds down to the hundred, so 1040 gives 1000. In automatic mode this value
                    ' is recomputed below from the same MinDepth.
                    txtFirstOnScale.Text = (Int(MinDepth * 0.01)) * 100
                    Exit For
                End If
            Next inx
        End If
        ' Applies the same interpolation to the bottom. It runs after the top conversion and reads
        ' LastDepth, which still holds the measured depth.
        If DoTVD Then
            For inx = 1 To (NumTVD + 1)
                ' A bottom deeper than the last loaded station, MDSrv(NumTVD), cannot be
                ' bracketed.
                If LastDepth > MDSrv(NumTVD) Then
                    MsgBox("TVD file does not cover range of data file. Fossil Data file depth goes deeper than survey data.")
                    chkTDVwell.Checked = False
                    Exit Sub
                End If
                If LastDepth >= MDSrv(inx) And LastDepth <= MDSrv(inx + 1) Then
                    'now figure out the TVD
                    MDDiff = MDSrv(inx + 1) - MDSrv(inx)
                    'how far above interval does the sample depth lay?
                    NumDivide = CSng(LastDepth - MDSrv(inx))
                    MDiffPercent = NumDivide / MDDiff
                    TVDiff = TVDSrv(inx + 1) - TVDSrv(inx)
                    AddtoTVD = TVDiff * MDiffPercent
                    TVDInterp = TVDSrv(inx) + AddtoTVD
                    TVDString = TVDInterp
                    LastDepth = Val(TVDString)
                    ' This value is also rounded down, whereas the automatic branch below rounds
                    ' the bottom up.
                    txtLastOnScale.Text = (Int(LastDepth * 0.01)) * 100
                    Exit For
                End If
            Next inx

        End If
        ' In manual mode the bottom comes from the last-on-scale box instead of from the data.
        MaxDepth = LastDepth
        If optManualScale.Checked Then MaxDepth = Val(txtLastOnScale.Text)
        ' CInt rounds to the nearest integer, and halves go to the even neighbour.
        MaxMeasuredDepth = CInt(MaxDepth)
        MinMeasuredDepth = MinDepth
        ' The sample boxes show the data range, already in TVD when the conversion ran, before the
        ' scale limits are applied.
        txtLastSample.Text = MaxDepth
        txtFirstSample.Text = MinDepth
        ' Raises MinDepth to the first-on-scale value when the data begin above it, so MinDepth
        ' becomes the larger of the two. A blank box reads as 0 and changes nothing for positive
        ' depths.
        If MinDepth <= Val(txtFirstOnScale.Text) Then MinDepth = Val(txtFirstOnScale.Text)
        ' The top is rounded down and the bottom up to the hundred, so the scale covers the data.
        If AutoVerticleScale = True Then
            txtFirstOnScale.Text = (Int(MinDepth * 0.01)) * 100
            ' Negating before Int rounds up. LastDepth 5678 gives -(Int(-56.78)) = 57, so 5700,
            ' while 5700 stays 5700. A top of 1234 gives Int(12.34) = 12, so 1200.
            txtLastOnScale.Text = -(Int(-LastDepth * 0.01)) * 100
        End If
        ' From here on the limits are read from the boxes, whichever mode filled them.
        MinDepth = Val(txtFirstOnScale.Text)
        MaxDepth = Val(txtLastOnScale.Text)
        MaxScale = Val(txtLastOnScale.Text)
        MinScale = Val(txtFirstOnScale.Text)
        ' Drawing Y runs negative as depth increases, one unit per 100 depth units at MultVert 1.
        ' Example: MaxDepth 5700, MinScale 1200 and MultVert 1 give (4500 × -0.01) - 0.2 = -45.2.
        TempMaxY = ((MaxDepth - MinScale) * -0.01 * MultVert) - 0.2
        ' MaxYCoord is only ever lowered here, so it keeps the deepest extent reached across
        ' calls.
        If TempMaxY < MaxYCoord Then MaxYCoord = TempMaxY 'maxycoord is for setting managed drafting extents
        'extents for the code view window is taken care of within the drawgurro under the qType = "lod" portion
        Exit Sub
' Reports the error and returns, and the globals keep whatever values they reached before it.
Err_Handler:
        MsgBox("Error in GetScale sub" + DataSourceFile + ".  " + Err.Number.ToString + " - " + Err.Description)
    End Sub

    ''' <summary>
    ''' Fills MDSrv and TVDSrv, from index 1 up to NumTVD, with pairs of measured and true vertical
    ''' depth, one pair per survey line of the file named in TVDFile.
    ''' </summary>
    Public Sub LoadTVD()
        On Error GoTo Err_Handler
        ' Both arrays are cleared first so that stations from a previously loaded survey do not
        ' remain beyond the new NumTVD.
        Array.Clear(MDSrv, MDSrv.GetLowerBound(0), MDSrv.Length)
        Array.Clear(TVDSrv, TVDSrv.GetLowerBound(0), TVDSrv.Length)

        NumTVD = 0
        Dim objreader1 As StreamReader
        objreader1 = System.IO.File.OpenText(TVDFile)
        Dim sLine As String = objreader1.ReadToEnd()
        objreader1.Close()
        ' Lines are split on CR LF only. A file with bare line feeds arrives as one line, which is
        ' the case the short-count warning below describes.
        Dim LineArray As String() = Split(sLine, vbCrLf)
        Dim LineFeedArray() As String
        Dim TabIndex As Integer
        For inx1 = 0 To UBound(LineArray)
            If Trim(LineArray(inx1)) = "" Then GoTo NextLine
            ' Lines whose first ten characters do not begin with a non-zero number, such as
            ' headings, are skipped.
            If Val(LineArray(inx1).Substring(0, 10)) = 0 Then GoTo NextLine
            ' Splitting on single spaces leaves empty tokens for runs of spaces, so "  1000.0
            ' 950.0" becomes "", "", "1000.0", "", "950.0". The first non-empty token is taken as
            ' measured depth. The next non-empty token, searched up to index 20, is taken as true
            ' vertical depth.
            LineFeedArray = Split(LineArray(inx1), " ")
            TabIndex = 0
            Do
                If LineFeedArray(TabIndex) <> "" Then
                    NumTVD = NumTVD + 1
                    MDSrv(NumTVD) = CSng(LineFeedArray(TabIndex))
                    For inx2 = TabIndex + 1 To 20
                        If LineFeedArray(inx2) <> "" Then
                            TVDSrv(NumTVD) = CSng(LineFeedArray(inx2))
                            GoTo NextLine
                        End If
                    Next inx2
                    ' If no second value is found, the station is still counted, with its TVDSrv
                    ' entry left as cleared.
                    Exit Do
                End If
                TabIndex = TabIndex + 1
            Loop Until TabIndex > 20
NextLine:
        Next inx1
        ' Fewer than 10 stations is taken as the sign of a badly split file, and the stations that
        ' were read are still kept.
        If NumTVD < 10 Then MsgBox(".WDS (directional survey) exists but has less than 10 data points.  It probably needs to be reformatted after the Unix download. In Unix, try saving with Line Breaks or Carriage Returns, or load file into MS Word, 'Save As Text Only with Line Breaks' to format properly.")
        Exit Sub
Err_Handler:
        MsgBox("Error opening or reading TVD Directional File.  " + Err.Number.ToString + " - " + Err.Description)
    End Sub

    ''' <summary>
    ''' Loads settings from DefinitionFile into both the controls and the matching globals. Each
    ''' bracketed tag line is followed by its value line, and unknown lines are skipped one at a
    ''' time. Tags are handled in the order they appear, which matters for the TVD and manual-limit
    ''' tags.
    ''' </summary>
    Public Sub ReadScaleAttributes()
        On Error GoTo Err_Handler
        Dim ReadInput As String
        ' A missing or unnamed file leaves every setting as it is.
        If Trim(DefinitionFile) = "" Then Exit Sub
        If Not File.Exists(DefinitionFile) Then Exit Sub
        Dim InStart As System.IO.StreamReader = IO.File.OpenText(DefinitionFile)
        Do While InStart.Peek() <> -1
            ReadInput = InStart.ReadLine
            Select Case ReadInput
                Case "[txtShiftWellValue]"
                    ReadInput = InStart.ReadLine
                    txtShiftWellValue.Text = ReadInput
                    ' MaxShiftWellValue keeps the largest shift seen, and reading a file never
                    ' lowers it.
                    ShiftWellValue = CSng(Val(ReadInput))
                    If ShiftWellValue > MaxShiftWellValue Then
                        MaxShiftWellValue = ShiftWellValue
                    End If
                Case "[X coordinate]"
                    ' The value line is consumed and discarded so that it is not read as a tag.
                    ReadInput = InStart.ReadLine
                Case "[Vertical Scale]"
                    ReadInput = InStart.ReadLine
                    ' The four standard scales select their option button, and any other value
                    ' goes into the custom box.
                    Select Case Val(ReadInput)
                        Case 50
                            optSc50.Checked = True
                        Case 100
                            optSc100.Checked = True
                        Case 300
                            optSc300.Checked = True
                        Case 500
                            optScale500.Checked = True
                        Case Else
                            txtMultVert.Text = ReadInput
                    End Select
                    MultVert = Val(ReadInput)
                    If MultVert = 0 Then MultVert = 1
                    ' The value is stored as 100 divided by the scale, so 300 gives 0.333, 100
                    ' gives 1 and 50 gives 2. A zero or unreadable value becomes 1 and so gives
                    ' 100.
                    MultVert = 100 / MultVert 'set 1" = 300'. this is inverted for the bugcad formula
                Case "[chkTDVwell]"
                    ReadInput = InStart.ReadLine
                    ' The survey is loaded at once, using whatever TVDFile holds at this point.
                    ' WriteScaleAttributes places [TVD File] before this tag, so in its files the
                    ' path is already set.
                    If UCase(ReadInput) = "1" Then
                        chkTDVwell.Checked = True
                        DoTVD = True
                        LoadTVD()
                    Else
                        chkTDVwell.Checked = False
                        DoTVD = False
                    End If
                Case "[TVD File]"
                    ReadInput = InStart.ReadLine
                    txtTVDFile.Text = ReadInput
                    TVDFile = txtTVDFile.Text
                Case "[txtScaleFontSize]"
                    ReadInput = InStart.ReadLine
                    ' This tag and the tags that follow replace a zero or unreadable value with a
                    ' default: .2 here, .8 for column width, 1 for the sample multiplier and 100
                    ' for the increment.
                    If (Val(ReadInput)) = 0 Then ReadInput = ".2"
                    txtScaleFontSize.Text = ReadInput
                Case "[ColumnWidth]"
                    ReadInput = InStart.ReadLine
                    If (Val(ReadInput)) = 0 Then ReadInput = ".8"
                    txtScaleColumnWidth.Text = ReadInput
                Case "[txtFirstOnScale]"
                    ReadInput = InStart.ReadLine
                    ' Zero becomes a blank box rather than "0", while MinScale still ends as 0.
                    If (Val(ReadInput)) = 0 Then ReadInput = ""
                    txtFirstOnScale.Text = ReadInput
                    MinScale = Val(ReadInput)
                Case "[txtLastOnScale]"
                    ReadInput = InStart.ReadLine
                    If (Val(ReadInput)) = 0 Then ReadInput = ""
                    txtLastOnScale.Text = ReadInput
                    MaxScale = Val(ReadInput)
                Case "[txtMultSamp]"
                    ReadInput = InStart.ReadLine
                    If (Val(ReadInput)) = 0 Then ReadInput = "1"
                    txtMultSamp.Text = ReadInput
                    MultSamp = Val(ReadInput)
                Case "[txtScaleIncrement]"
                    ReadInput = InStart.ReadLine
                    If (Val(ReadInput)) = 0 Then ReadInput = "100"
                    txtScaleIncrement.Text = ReadInput
                    ScaleIncrement = Val(ReadInput)
                Case "[txtHeader]"
                    ReadInput = InStart.ReadLine
                    txtHeader.Text = ReadInput
                Case "[txtSourceFile]"
                    ReadInput = InStart.ReadLine
                    txtSourceFile.Text = ReadInput
                    ' A blank source name, as in the default file, keeps the current
                    ' DataSourceFile.
                    If Trim(ReadInput) = "" Then Continue Do
                    DataSourceFile = ReadInput
                Case "[AutoManualScale]"
                    ReadInput = InStart.ReadLine
                    ' Booleans are written as True or False, hence the upper-case comparison.
                    If UCase(ReadInput) = "TRUE" Then
                        optAutoScale.Checked = True
                        optManualScale.Checked = False
                        AutoVerticleScale = True
                    Else
                        optAutoScale.Checked = False
                        optManualScale.Checked = True
                        AutoVerticleScale = False
                    End If
                Case "[ManualMinScale]"
                    ' The value is read only in manual mode, which [AutoManualScale] has set
                    ' earlier in the file. In automatic mode the value line is not consumed here;
                    ' the next pass reads it as an unmatched line and skips it.
                    If optManualScale.Checked = True Then
                        ReadInput = InStart.ReadLine
                        txtFirstOnScale.Text = ReadInput
                        MinScale = Val(ReadInput)
                        MinDepth = MinScale 'drawurro subtracts the min depth from the min scale to calculate distance for y values
                    End If
                Case "[ManualMaxScale]"
                    If optManualScale.Checked = True Then
                        ReadInput = InStart.ReadLine
                        txtLastOnScale.Text = ReadInput
                        MaxScale = Val(ReadInput)
                    End If
                Case "[chkSaveAsDefaultScale]"
                    ReadInput = InStart.ReadLine
                    If UCase(ReadInput) = "TRUE" Then
                        chkSaveAsDefaultScale.Checked = True
                    Else
                        chkSaveAsDefaultScale.Checked = False
                    End If
                Case "[radSourceIsFeet]"
                    ReadInput = InStart.ReadLine
                    ' Anything other than TRUE, including an empty line, selects meters.
                    If UCase(ReadInput) = "TRUE" Then
                        radSourceIsFeet.Checked = True
                        SourceIsFeetOrMeters = "FEET"
                    Else
                        radSourceIsMeters.Checked = True
                        SourceIsFeetOrMeters = "METERS"
                    End If
            End Select
        Loop
        InStart.Close()
        Exit Sub
Err_Handler:
        ' The reader is closed before the error is reported so that the file is not left open.
        If InStart IsNot Nothing Then InStart.Close()
        MsgBox("Error getting Scale Attributes. " + DefinitionFile + "  " + Err.Number.ToString + " - " + Err.Description)
    End Sub

    ''' <summary>
    ''' Recomputes the scale positions, marks the entity as a scale and calls back into the main
    ''' window through doSmth1 on mycallerScale.
    ''' </summary>
    Private Sub cmdDrawScaleNow_Click(sender As Object, e As EventArgs) Handles cmdDrawScaleNow.Click
        CurrentTextHeight = Val(txtScaleFontSize.Text)
        DrawScaleNow()
        EntityType = "Scale"
        mycallerScale.doSmth1.Invoke()
    End Sub

  
    ''' <summary>
    ''' Both fields are required. The grid row CurrentRow gets the header in column 2 and the source
    ''' file in column 3 before the settings are written.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If Trim(txtHeader.Text) = "" Then
            MsgBox("A Header must be entered before exiting this window.")
            Exit Sub
        End If
        If Trim(txtSourceFile.Text) = "" Then
            MsgBox("A Source File must be entered before exiting this window.")
            Exit Sub
        End If

        mycallerScale.dgvMainTemplate.Rows(CurrentRow).Cells(2).Value = txtHeader.Text
        mycallerScale.dgvMainTemplate.Rows(CurrentRow).Cells(3).Value = txtSourceFile.Text
        CurrentSourceFile = Trim(txtSourceFile.Text)
        ' Writes the per-well DefinitionFile, and also the default copy when its box is checked.
        ' Both writers return without writing when the header or DefinitionFile is blank.
        WriteScaleAttributes()
        If chkSaveAsDefaultScale.Checked Then WriteDefualtScaleAttributes()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes the same tagged format as WriteScaleAttributes, but to "Default Scale.CRV". It writes
    ''' a single space as the source file, so ReadScaleAttributes keeps the current data file, and
    ''' it omits the feet/meters tag. It still requires DefinitionFile to be non-empty, even though
    ''' it does not write there.
    ''' </summary>
    Public Sub WriteDefualtScaleAttributes()
        On Error GoTo Err_Handler
        Dim isScaleAttributes As IO.StreamWriter

        CurveHeader = txtHeader.Text

        If Trim(CurveHeader) = "" Then Exit Sub
        If DefinitionFile = "" Then Exit Sub
        ' DefinitionsFolder is joined by plain concatenation, so it has to end with a path
        ' separator.
        isScaleAttributes = New System.IO.StreamWriter(DefinitionsFolder & "Default Scale.CRV")
        isScaleAttributes.WriteLine("[txtShiftWellValue]")
        isScaleAttributes.WriteLine(txtShiftWellValue.Text)
        isScaleAttributes.WriteLine("[X coordinate]")
        isScaleAttributes.WriteLine(txtXCoord.Text)
        isScaleAttributes.WriteLine("[Vertical Scale]")
        If Val(txtMultVert.Text) <> 0 Then
            isScaleAttributes.WriteLine(Val(txtMultVert.Text))
            optSc50.Checked = False
            optSc100.Checked = False
            optSc300.Checked = False
            optScale500.Checked = False
        End If
        If optSc50.Checked Then isScaleAttributes.WriteLine("50")
        If optSc100.Checked Then isScaleAttributes.WriteLine("100")
        If optSc300.Checked Then isScaleAttributes.WriteLine("300")
        If optScale500.Checked Then isScaleAttributes.WriteLine("500")
        If optAutoScale.Checked Then AutoVerticleScale = True Else AutoVerticleScale = False
        isScaleAttributes.WriteLine("[TVD File]")
        isScaleAttributes.WriteLine(txtTVDFile.Text)
        isScaleAttributes.WriteLine("[chkTDVwell]")
        isScaleAttributes.WriteLine(chkTDVwell.CheckState)
        isScaleAttributes.WriteLine("[txtScaleFontSize]")
        isScaleAttributes.WriteLine(txtScaleFontSize.Text)
        isScaleAttributes.WriteLine("[ColumnWidth]")
        isScaleAttributes.WriteLine(txtScaleColumnWidth.Text)
        isScaleAttributes.WriteLine("[txtFirstOnScale]")
        isScaleAttributes.WriteLine(txtFirstOnScale.Text)
        isScaleAttributes.WriteLine("[txtLastOnScale]")
        isScaleAttributes.WriteLine(txtLastOnScale.Text)
        isScaleAttributes.WriteLine("[txtMultSamp]")
        isScaleAttributes.WriteLine(txtMultSamp.Text)
        isScaleAttributes.WriteLine("[txtScaleIncrement]")
        isScaleAttributes.WriteLine(txtScaleIncrement.Text)
        isScaleAttributes.WriteLine("[txtHeader]")
        isScaleAttributes.WriteLine(txtHeader.Text)
        isScaleAttributes.WriteLine("[txtSourceFile]")
        isScaleAttributes.WriteLine(" ")
        isScaleAttributes.WriteLine("[AutoManualScale]")
        isScaleAttributes.WriteLine(optAutoScale.Checked)
        isScaleAttributes.WriteLine("[ManualMinScale]")
        isScaleAttributes.WriteLine(txtFirstOnScale.Text)
        isScaleAttributes.WriteLine("[ManualMaxScale]")
        isScaleAttributes.WriteLine(txtLastOnScale.Text)
        isScaleAttributes.WriteLine("[chkSaveAsDefaultScale]")
        isScaleAttributes.WriteLine(chkSaveAsDefaultScale.Checked)
        isScaleAttributes.Close()
        Exit Sub
Err_Handler:
        If isScaleAttributes IsNot Nothing Then isScaleAttributes.Close()
        MsgBox("Error writing Scale attributes.. - " + Err.Number.ToString + ": " + Err.Description)
    End Sub
    ''' <summary>
    ''' Overwrites DefinitionFile with every dialog setting in the tag-then-value layout that
    ''' ReadScaleAttributes expects. The reader depends on [TVD File] coming before [chkTDVwell],
    ''' and [AutoManualScale] before the manual limits.
    ''' </summary>
    Public Sub WriteScaleAttributes()
        On Error GoTo Err_Handler
        Dim isScaleAttributes As IO.StreamWriter

        CurveHeader = txtHeader.Text

        If Trim(CurveHeader) = "" Then Exit Sub
        If DefinitionFile = "" Then Exit Sub
        isScaleAttributes = New System.IO.StreamWriter(DefinitionFile)
        isScaleAttributes.WriteLine("[txtShiftWellValue]")
        isScaleAttributes.WriteLine(txtShiftWellValue.Text)
        isScaleAttributes.WriteLine("[X coordinate]")
        isScaleAttributes.WriteLine(txtXCoord.Text)
        isScaleAttributes.WriteLine("[Vertical Scale]")
        ' A custom multiplier takes priority: it is written and the four standard options are
        ' cleared, so only one value follows this tag.
        If Val(txtMultVert.Text) <> 0 Then
            isScaleAttributes.WriteLine(Val(txtMultVert.Text))
            optSc50.Checked = False
            optSc100.Checked = False
            optSc300.Checked = False
            optScale500.Checked = False
        End If
        If optSc50.Checked Then isScaleAttributes.WriteLine("50")
        If optSc100.Checked Then isScaleAttributes.WriteLine("100")
        If optSc300.Checked Then isScaleAttributes.WriteLine("300")
        If optScale500.Checked Then isScaleAttributes.WriteLine("500")
        ' Saving also sets AutoVerticleScale from the option button as a side effect.
        If optAutoScale.Checked Then AutoVerticleScale = True Else AutoVerticleScale = False
        isScaleAttributes.WriteLine("[TVD File]")
        isScaleAttributes.WriteLine(txtTVDFile.Text)
        isScaleAttributes.WriteLine("[chkTDVwell]")
        ' ReadScaleAttributes treats the value 1 as checked and anything else as unchecked.
        isScaleAttributes.WriteLine(chkTDVwell.CheckState)
        isScaleAttributes.WriteLine("[txtScaleFontSize]")
        isScaleAttributes.WriteLine(txtScaleFontSize.Text)
        isScaleAttributes.WriteLine("[ColumnWidth]")
        isScaleAttributes.WriteLine(txtScaleColumnWidth.Text)
        isScaleAttributes.WriteLine("[txtFirstOnScale]")
        isScaleAttributes.WriteLine(txtFirstOnScale.Text)
        isScaleAttributes.WriteLine("[txtLastOnScale]")
        isScaleAttributes.WriteLine(txtLastOnScale.Text)
        isScaleAttributes.WriteLine("[txtMultSamp]")
        isScaleAttributes.WriteLine(txtMultSamp.Text)
        isScaleAttributes.WriteLine("[txtScaleIncrement]")
        isScaleAttributes.WriteLine(txtScaleIncrement.Text)
        isScaleAttributes.WriteLine("[txtHeader]")
        isScaleAttributes.WriteLine(txtHeader.Text)
        isScaleAttributes.WriteLine("[txtSourceFile]")
        isScaleAttributes.WriteLine(txtSourceFile.Text)
        isScaleAttributes.WriteLine("[AutoManualScale]")
        isScaleAttributes.WriteLine(optAutoScale.Checked)
        isScaleAttributes.WriteLine("[ManualMinScale]")
        isScaleAttributes.WriteLine(txtFirstOnScale.Text)
        isScaleAttributes.WriteLine("[ManualMaxScale]")
        isScaleAttributes.WriteLine(txtLastOnScale.Text)
        isScaleAttributes.WriteLine("[chkSaveAsDefaultScale]")
        isScaleAttributes.WriteLine(chkSaveAsDefaultScale.Checked)
        isScaleAttributes.WriteLine("[radSourceIsFeet]")
        isScaleAttributes.WriteLine(radSourceIsFeet.Checked)
        ' SourceIsFeetOrMeters is updated here as well, matching what the reader sets from the
        ' same tag.
        If radSourceIsFeet.Checked Then
            SourceIsFeetOrMeters = "FEET"
        Else
            SourceIsFeetOrMeters = "METERS"
        End If
        isScaleAttributes.Close()
        Exit Sub
Err_Handler:
        If isScaleAttributes IsNot Nothing Then isScaleAttributes.Close()
        MsgBox("Error writing Scale attributes.. - " + Err.Number.ToString + ": " + Err.Description)
    End Sub

    ''' <summary>
    ''' Only fills the survey box. TVDFile itself is set from the box by the view button, and from
    ''' saved settings by ReadScaleAttributes.
    ''' </summary>
    Private Sub cmdBrowseDirSurveyFile_Click(sender As Object, e As EventArgs) Handles cmdBrowseDirSurveyFile.Click
        On Error GoTo Err_Handler
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.DefaultExt = ".TVD"
        OpenFileDialog1.Filter = "Data File (*.tvd)|*.tvd|LAS File (*.las)|*.las"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtTVDFile.Text = OpenFileDialog1.FileName
        Exit Sub
Err_Handler:
        FileClose()
        If Err.Number <> 32755 Then 'cancelled
            MsgBox("Error opening or reading Directional Survey file " + TVDFile + ". " + Err.Number.ToString + (Err.Description) + " -  Getting True Vertical Depths.")
        End If
    End Sub

    Private Sub cmdViewTVDFile_Click(sender As Object, e As EventArgs) Handles cmdViewTVDFile.Click
        On Error GoTo Err_Handler
        ' Copies the box into TVDFile before opening the file in Notepad, so the shared path
        ' follows the box from this point.
        TVDFile = txtTVDFile.Text
        Process.Start("notepad.exe", TVDFile)
        Exit Sub
Err_Handler:
        FileClose()
        MsgBox("Error opening or reading " + TVDFile + ". " + Err.Number.ToString + (Err.Description))
    End Sub

    ''' <summary>
    ''' Picks a new data file and derives its per-well settings file name from the prefix. It also
    ''' remembers the folder for the next browse and rescans the scale limits.
    ''' </summary>
    Private Sub cmdBrowse_Click(sender As Object, e As EventArgs) Handles cmdBrowse.Click
        LastDepth = 0
        CurrentExtension = System.IO.Path.GetExtension(DataSourceFile)
        On Error GoTo Err_Handler

        OpenFileDialog1.FileName = ""
        OpenFileDialog1.DefaultExt = CurrentBrowserExtension
        OpenFileDialog1.Filter = "ElnoNia Data Files (*.BWD)|*.bwd|ElnoNia Data Files (*.DEN)|*.den|ElnoNia DEF Files (*.DEF)|*.def|LAS Files (*.LAS)|*.las|Comma Delimited (*.CSV)|*.csv"
        OpenFileDialog1.FileName = Nothing
        If DefaultDataFolder <> "" Then OpenFileDialog1.InitialDirectory = DefaultDataFolder Else OpenFileDialog1.InitialDirectory = DataFolder
        ' A cancelled dialog keeps the current file.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtSourceFile.Text = OpenFileDialog1.FileName
        DataSourceFile = OpenFileDialog1.FileName

        WellPrefix = System.IO.Path.GetFileName(DataSourceFile)
        IInstr = InStr(WellPrefix, ".")
        ' A name without a dot stops here, with DataSourceFile already changed but DefinitionFile
        ' and the limits not updated.
        If IInstr = 0 Then Exit Sub
        WellPrefix = WellPrefix.Substring(0, IInstr - 1)
        ' For "C:\data\Well12.las" this gives DefinitionsFolder + "Well12 Scale.CRV", so
        ' DefinitionsFolder must end with a separator.
        DefinitionFile = DefinitionsFolder + WellPrefix + " Scale.CRV"
        DefaultDataFolder = Path.GetDirectoryName(OpenFileDialog1.FileName)
        ' A newly chosen file always starts in automatic mode, so GetScale sets the limits from
        ' the data rounded to hundreds, with no top limit left from the previous file.
        AutoVerticleScale = True
        txtFirstOnScale.Text = ""
        GetScale()


        Exit Sub
Err_Handler:
        FileClose()
        If Err.Number <> 5 Then 'User clicked cancel button
            MsgBox("Error opening or reading " + DataSourceFile + ". " + Err.Number.ToString + " - " + (Err.Description))
        End If
    End Sub

    Private Sub cmdViewDataFile_Click_1(sender As Object, e As EventArgs) Handles cmdViewDataFile.Click
        Process.Start("notepad.exe", DataSourceFile)
    End Sub


    ''' <summary>
    ''' Clicking either scale-limit box switches to manual mode, and GetScale then takes the bottom
    ''' limit from that box.
    ''' </summary>
    Private Sub txtFirstOnScale_MouseClick(sender As Object, e As MouseEventArgs) Handles txtFirstOnScale.MouseClick
        optManualScale.Checked = True
    End Sub

    Private Sub txtLastOnScale_MouseClick(sender As Object, e As MouseEventArgs) Handles txtLastOnScale.MouseClick
        optManualScale.Checked = True
    End Sub

    ''' <summary>
    ''' This handler and the TextChanged handlers below keep their globals in step with each box as
    ''' it is edited, so draws and saves use the current text. A non-numeric entry becomes 0 through
    ''' Val.
    ''' </summary>
    Private Sub txtHeader_TextChanged(sender As Object, e As EventArgs) Handles txtHeader.TextChanged
        CurrentHeader = txtHeader.Text
    End Sub

    Private Sub txtScaleIncrement_TextChanged(sender As Object, e As EventArgs) Handles txtScaleIncrement.TextChanged
        ScaleIncrement = Val(txtScaleIncrement.Text)
    End Sub

    Private Sub txtScaleColumnWidth_TextChanged(sender As Object, e As EventArgs) Handles txtScaleColumnWidth.TextChanged
        ColumnWidth = Val(txtScaleColumnWidth.Text)
    End Sub

    Private Sub txtScaleFontSize_TextChanged(sender As Object, e As EventArgs) Handles txtScaleFontSize.TextChanged
        CurrentTextHeight = Val(txtScaleFontSize.Text)
    End Sub

    Private Sub txtMultSamp_TextChanged(sender As Object, e As EventArgs) Handles txtMultSamp.TextChanged
        MultSamp = Val(txtMultSamp.Text)
    End Sub

    ''' <summary>
    ''' Turns the scale limits into tick and label positions held in shared variables. Two tick
    ''' loops walk from MinScale toward MaxScale in ScaleStep units, one at each edge of the column,
    ''' and a label loop fills ScaleTextValues and ScaleYvalues every ScaleIncrement. Y for a depth
    ''' d is (d - MinDepth) * -0.01 * MultVert - ShiftWellValue.
    ''' </summary>
    Public Sub DrawScaleNow()
        Dim inx = 0
        NumberOfScales = 0
        On Error GoTo Err_Handler
        Dim ScaleStep As Integer
       
        CurrentHeader = "Scale"
        HeaderFontSize = 0.15
        ' Increments above 100 get ticks every 100 and smaller ones every 10, so an increment of
        ' 500 gives a step of 100, and 100 gives a step of 10.
        If ScaleIncrement = 0 Then ScaleIncrement = 100
        If ScaleIncrement > 100 Then ScaleStep = 100
        If ScaleIncrement <= 100 Then ScaleStep = 10
        If ColumnWidth = 0 Then ColumnWidth = 0.6
        If CurrentTextHeight = 0 Then CurrentTextHeight = 0.12

        ' MinDepth and MaxDepth are always re-read from the boxes, whereas MinScale and MaxScale
        ' are taken from the boxes only while they are still 0.
        MinDepth = Val(txtFirstOnScale.Text)
        MaxDepth = Val(txtLastOnScale.Text)
        If MinScale = 0 Then MinScale = Val(txtFirstOnScale.Text)
        If MaxScale = 0 Then MaxScale = Val(txtLastOnScale.Text)

        If MultVert = 0 Then MultVert = 1

        MultSamp = Val(txtMultSamp.Text)

        Dim ReadingFieldStr As String = Trim(Str(MinScale))
        inx = 0 'this loop draws 1' marks

        Do While Val(ReadingFieldStr) < MaxScale
            ReadingFieldStr = CStr(CDbl(ReadingFieldStr) + ScaleStep)
            inx = inx + 1
            LineStartX = XOffset
            ' Example: with MinDepth 1200, MultVert 1 and ShiftWellValue 0, a tick at 1300 gives Y
            ' = -1.0.
            LineStartY = ((CDbl(ReadingFieldStr) - MinDepth) * -0.01 * MultVert) - ShiftWellValue
            ' Only this left-edge loop stops at the lowest extent MaxYCoord; the right-edge loop
            ' below runs all the way to MaxScale.
            If LineStartY <= MaxYCoord Then Exit Do 'stop drawing lines below the extent
            ' Every tenth tick is twice as long, 0.05 against 0.025, so at step 10 from 1200 the
            ' long tick falls at 1300.
            If (inx Mod 10 = 0) Then LineEndX = XOffset + 0.05 Else LineEndX = XOffset + 0.025
            LineEndY = ((CDbl(ReadingFieldStr) - MinDepth) * -0.01 * MultVert) - ShiftWellValue
            SendObjectToBack = False
            CurrentLineWidth = 0.001
            CurrentLineColorIndex = 6
        Loop
        ReadingFieldStr = Trim(Str(MinScale))
        inx = 0 'this loop draws 1' marks
        Do While Val(ReadingFieldStr) < MaxScale
            ReadingFieldStr = CStr(CDbl(ReadingFieldStr) + ScaleStep)
            inx = inx + 1
            ' Right-edge ticks start at XOffset + ColumnWidth and point inward.
            LineStartX = XOffset + ColumnWidth
            LineStartY = ((CDbl(ReadingFieldStr) - MinDepth) * -0.01 * MultVert) - ShiftWellValue
            If (inx Mod 10 = 0) Then LineEndX = XOffset + ColumnWidth - 0.05 Else LineEndX = XOffset + ColumnWidth - 0.025
            LineEndY = ((CDbl(ReadingFieldStr) - MinDepth) * -0.01 * MultVert) - ShiftWellValue
            SendObjectToBack = False

        Loop


        ReadingFieldStr = Trim(Str(MinScale))
        ' Labels are centred in the column.
        ScaleXvalue = XOffset + (ColumnWidth / 2)
        inx = 0
        Do While Val(ReadingFieldStr) < MaxScale
            ' The top value gets no label, and the comparison converts the string to a number.
            ' Slot 0 is therefore left unfilled while NumberOfScales still counts it. With
            ' MinScale 1200, MaxScale 1500 and increment 100, slots 1 and 2 get 1300 and 1400, and
            ' NumberOfScales ends at 3.
            If ReadingFieldStr = MinScale Then GoTo Skip1st
            ScaleTextValues(inx) = ReadingFieldStr
            Yval = ((CDbl(ReadingFieldStr) - MinDepth) * -0.01 * MultVert) - ShiftWellValue
            ScaleYvalues(inx) = Yval 'so drawarcs knows what the last y text value location is
Skip1st:
            ' Str puts a leading space before positive numbers, so the stored label text looks
            ' like " 1300".
            ReadingFieldStr = Str(Val(ReadingFieldStr) + ScaleIncrement)
            inx = inx + 1
            NumberOfScales = NumberOfScales + 1
        Loop
        ' TempMaxY holds the value GetScale last computed; it is not recalculated here.
        If TempMaxY < MaxYCoord Then MaxYCoord = TempMaxY 'maxycoord is for setting managed drafting extents
        'extents for the code view window is taken care of within the drawgurro under the qType = "lod" portion
        LastX = XOffset

        Exit Sub
Err_Handler:
        FileClose()
        MsgBox(CStr(Err.Number) + " " + Err.Description)
    End Sub

End Class
