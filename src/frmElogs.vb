Option Strict Off
Option Explicit On
Imports CADImport

''' <summary>
''' Dialog that loads one curve from a LAS, text or CSV log file and turns it into plotted points.
''' The arrays hold indices 0 to 100000; NumEdata counts the filled entries of EData and EDepth.
''' </summary>
Friend Class frmElogs
	Inherits System.Windows.Forms.Form

	' variable to hold instance of calling form
	Public mycallerElogs As FrmBugCAD
	' data captured from e-log (for now, this will be 2nd column of data)
	Dim EData(100000) As Double
	Dim AzimuthData(100000) As Double
	' also capture the depth to find the starting depth
	Dim EDepth(100000) As Double
	Private DipOpenCircle(100000) As Boolean
	Dim NumEdata As Long
	Dim EYCoord As Double
	Dim NullValue As Double
	Dim NumCurvesInFile As Short
    Dim NumDataRows As Long

	' variables for scaling bar
	Dim MinElogDepth As Integer
	Dim MaxElogDepth As Integer
	Dim MaxElogScale, MinElogScale As Double

	''' <summary>
	''' Set by LoadEntireFile to the index in strAryLines of the first data line. GetElogData starts
	''' reading there.
	''' </summary>
	Dim DataBeginsInRow As Integer = 0 'line number where the data begins

	Const MAXHDRS As Integer = 150 ' maximum number of curve headers in the las file and raw (ascii) data file
	''' <summary>
	''' This position is 1-based and counts only non-blank fields on a data row, so field 1 is the
	''' depth. A curve stored at aryRawHeaders(2) gives CurrColPos 3, the third value on the row.
	''' </summary>
	Dim CurrColPos As Integer 'variable to keep track of Column position of curve of interest
	Dim RawHeaderCount As Short 'number of headers in the raw file
	Dim RawFileHeader As String ' name of curve of interest in raw (ascii) file - for now only the 2nd column header

	Dim strFileBuff As String 'buffer for the entiie file. not optimized.
	Dim strAryLines As String() 'array of all the lines in the las file
	Dim aryRawHeaders(MAXHDRS) As String 'array for the raw (ascii) file headers.
	Dim aryFields As String() 'array for the datarow string (strAryLines(lineidx) variable)
	Dim strAryWords As String()

	''' <summary>
	''' Reloads saved settings for the name in CurrentHeader, not for the text now in the combo.
	''' </summary>
	Private Sub cmbElogChartHeader_DropButtonClick() Handles cmbElogChartHeader.DropDown
        GetElogAttribs()
    End Sub

    Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click
		' routine used for browsing for data files

		LastDepth = 0

		Dim Response As Short

		OpenFileDialog1.FileName = "*" & CurrentBrowserExtension

		'default to .csv file extension for DipMeter data
		If optDipMeter.Checked = True Then
			OpenFileDialog1.FileName = "*.csv"
		ElseIf Trim(OpenFileDialog1.FileName) = "*" Then 
			OpenFileDialog1.FileName = "*.las"
		End If

		On Error GoTo ErrHandler

		OpenFileDialog1.DefaultExt = CurrentBrowserExtension
		OpenFileDialog1.Filter = "LAS File (*.LAS)|*.las|Text Files (*.TXT)|*.txt|Comma Delimited (*.CSV)|*.csv"
		OpenFileDialog1.FileName = vbNullString
	    If DefaultDataFolder <> ""  Then
			OpenFileDialog1.InitialDirectory = DefaultDataFolder
        Else
			OpenFileDialog1.InitialDirectory = DataFolder
        End If
        ' A cancelled dialog keeps the current file.
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		txtSourceFile.Text = OpenFileDialog1.FileName

		DataSourceFile = OpenFileDialog1.FileName

		' LoadEntireFile fills strAryLines and DataBeginsInRow. GetLAS_CurveNames fills
		' aryRawHeaders. GetElogData needs both, so keep this order wherever the three are called.
		LoadEntireFile()
		GetLAS_CurveNames()
		Exit Sub

ErrHandler:     'user pressed the Cancel button
		FileClose()
		If Err.Number <> 32755 Then MsgBox("Error opening or reading " & DataSourceFile & ". " & CStr(Err.Number) & " - " & ErrorToString(Err.Number))
		Exit Sub
	End Sub


    ''' <summary>
    ''' Runs only when a curve name is in the raw header box. Drawing clears that box, so a curve
    ''' must be picked again before the next capture.
    ''' </summary>
    Private Sub cmdCaptureData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCaptureData.Click
		If Trim(txtRawFileHeader.Text) <> "" Then
			LoadEntireFile()
			GetLAS_CurveNames()
			GetElogData()
		End If
	End Sub

    Private Sub cmdDrawElogNow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDrawElogNow.Click
		DrawElog()
		EntityType = "Abundance Column"
		mycallerElogs.doSmth1.Invoke()
	End Sub

    Private Sub cmdLastX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLastX.Click
		txtXCoord.Text = CStr(LastX)
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		' Cells are 0-based. The chart header goes to cell 2 and the source path to cell 3 of the
		' caller's current template row.
		Me.mycallerElogs.dgvMainTemplate.Rows(CurrentRow).Cells(2).Value = cmbElogChartHeader.Text
		Me.mycallerElogs.dgvMainTemplate.Rows(CurrentRow).Cells(3).Value = Me.txtSourceFile.Text
		' The form is hidden and reused, not closed. The lists are cleared so the next opening
		' starts empty.
		Me.Hide()
		WriteElogAttribbs()
		lstElogHeaders.Items.Clear()
		txtRawFileHeader.Text = ""
		cmbViewData.Items.Clear()
	End Sub 

	''' <summary>
	''' Writes each value on the line after its bracketed tag. GetElogAttribs matches lines to tags,
	''' not by position, so tag text must be the same in both routines. The file is named after the
	''' chart header, and an existing file of that name is overwritten. A header holding characters
	''' not allowed in a file name makes the writer throw, which lands in ErrHandler.
	''' </summary>
	Private Sub WriteElogAttribbs()
		Dim fileNum As Short
		Dim filename As String

        On Error GoTo ErrHandler

		CurrentHeader = cmbElogChartHeader.Text
		If Trim(CurrentHeader) = "" Then
			Exit Sub
		End If
		filename = DefinitionsFolder & CurrentHeader & ".elg"

		Dim writeText As System.IO.StreamWriter
		writeText = New System.IO.StreamWriter(filename)


		' Open file for output!
		writeText.WriteLine("[X coordinate]")
		' write out elog control data
		writeText.WriteLine(txtXCoord.Text)
		writeText.WriteLine("[txtSkipDataPoint]")
		writeText.WriteLine(txtSkipDataPoint.Text)
		writeText.WriteLine("[txtNullVal]")
		writeText.WriteLine(txtNullVal.Text)
		writeText.WriteLine("[txtMultHoriz]")
		writeText.WriteLine(txtMultHoriz.Text)
		writeText.WriteLine("[txtMultLog]")
		writeText.WriteLine(txtMultLog.Text)

		writeText.WriteLine("[optMult_Value_by]")  'this should be a check box for check states
		' The reader accepts either "True" or "1" for this tag and the next one.
		writeText.WriteLine(optMult_Value_by.CheckState)
		writeText.WriteLine("[optMult_Log_by]")  'this should be a check box for check states
		writeText.WriteLine(optMult_Log_by.CheckState)
		writeText.WriteLine("[chkLogarithmic]")  
		' Written as True or False. The reader checks only for TRUE, ignoring case.
		writeText.WriteLine(chkLogarithmic.Checked)
		' Keep this tag ahead of the scale values. Checking a type option resets the scale boxes,
		' so the saved limits must be read after it.
		writeText.WriteLine("[Log Type]")
		If optGamma.Checked = True Then
			writeText.WriteLine("GAM")
		ElseIf optRes.Checked = True Then 
			writeText.WriteLine("RES")
		ElseIf optSP.Checked = True Then
            writeText.WriteLine("SP")
        ElseIf optCaliper.Checked = True  Then 
			writeText.WriteLine("CAL")
		ElseIf optDipMeter.Checked = True  Then 
			writeText.WriteLine("DIP")
		ElseIf radSymbols.Checked = True Then 
			writeText.WriteLine("SYMBOLS")
		Else 
			' A single space matches no type on reload, so the type options stay as they were.
			writeText.WriteLine(" ")
		End If

		writeText.WriteLine("[txtRawFileHeader]")
		writeText.WriteLine(txtRawFileHeader.Text)
		writeText.WriteLine("[txtElogColumnWidth]")
		writeText.WriteLine(txtElogColumnWidth.Text)
		writeText.WriteLine("[txtElogLineThkness]")
		writeText.WriteLine(txtElogLineThkness.Text)
		writeText.WriteLine("[txtElogLineColor]")
		writeText.WriteLine(txtElogLineColor.Text)
		writeText.WriteLine("[txtMinScaleValue]")
		writeText.WriteLine(txtMinScaleValue.Text)
		writeText.WriteLine("[txtMaxScaleValue]")
		writeText.WriteLine(txtMaxScaleValue.Text)
		writeText.WriteLine("[chkDrawOnLastCol]")
		writeText.WriteLine(chkDrawOnLastCol.CheckState)
		writeText.WriteLine("[txtHeaderFontSize]")
		writeText.WriteLine(txtHeaderFontSize.Text)
		writeText.WriteLine("[txtSymbolSize]")
		writeText.WriteLine(txtSymbolSize.Text)
		writeText.WriteLine("[cmbSymbols]")
		writeText.WriteLine(cmbSymbols.Text)

		writeText.Close()
		Exit Sub

ErrHandler:
		MsgBox("Error writing attributes for e-log - " & CurrentHeader & ". " & Err.Number & " - " & ErrorToString(Err.Number))
		Exit Sub
	End Sub
	''' <summary>
	''' Loads settings from the file named after CurrentHeader. If the file does not exist, nothing
	''' changes. Each recognised tag consumes the following line as its value, and other lines are
	''' ignored.
	''' </summary>
	Public Sub GetElogAttribs()
		Dim filename As String
		Dim LineReadFromFile As String
		Dim fileNum As Short
		Dim modstring As String
		Dim readpos As Short

		On Error GoTo ErrHandler

		filename = DefinitionsFolder & CurrentHeader & ".elg"

		If Not System.IO.File.Exists(filename) Then
			Exit Sub
		End If
		If Trim(CurrentHeader) = "" Then
			Exit Sub
		End If

		'Reads the elg file and populates the necessary textboxes with attribbutes
		Dim readText As System.IO.StreamReader
		readText = New System.IO.StreamReader(filename, True)

		While readText.Peek() <> -1

		LineReadFromFile = readText.ReadLine()
		Select Case LineReadFromFile
			Case "[X coordinate]"
			LineReadFromFile = readText.ReadLine()
			' A zero or non-numeric X value is not loaded, so the current X coordinate is kept.
			If Val(LineReadFromFile) = 0 Then
				Exit select
			Else
			' write out elog control data
				txtXCoord.Text = LineReadFromFile
			End If
			Case "[txtSkipDataPoint]" 'txtSkipDataPoint
			LineReadFromFile = readText.ReadLine()
			txtSkipDataPoint.Text = LineReadFromFile
			Case "[txtNullVal]" 'txtNullVal
			LineReadFromFile = readText.ReadLine()
			txtNullVal.Text = LineReadFromFile
			Case "[txtMultHoriz]" 'txtMultHoriz
			LineReadFromFile = readText.ReadLine()
			txtMultHoriz.Text = LineReadFromFile
			Case "[txtMultLog]" 'txtMultLog
			LineReadFromFile = readText.ReadLine()
			txtMultLog.Text = LineReadFromFile
			Case "[optMult_Value_by]" 'optMult_Value_by
			LineReadFromFile = readText.ReadLine()
			' Options are only ever set to checked here, never cleared. A saved unchecked state
			' leaves the current state as is.
			If UCase(LineReadFromFile) = "TRUE" Or Trim(LineReadFromFile) = "1" Then optMult_Value_by.CheckState = System.Windows.Forms.CheckState.Checked
			Case "[optMult_Log_by]" 'optMult_Log_by
			LineReadFromFile = readText.ReadLine()
			If UCase(LineReadFromFile) = "TRUE" Or Trim(LineReadFromFile) = "1" Then optMult_Log_by.CheckState = System.Windows.Forms.CheckState.Checked
			Case "[chkLogarithmic]" 'chkLogarithmic
			LineReadFromFile = readText.ReadLine()
			If UCase(LineReadFromFile) = "TRUE" Then chkLogarithmic.Checked = TRUE
			Case "[Log Type]" 'Log Type
			LineReadFromFile = readText.ReadLine()
			If LineReadFromFile = "GAM" Then optGamma.Checked = True
			If LineReadFromFile = "RES" Then optRes.Checked = True
			If LineReadFromFile = "SP" Then optSP.Checked = True
			If LineReadFromFile = "CAL" Then optCaliper.Checked = True
			If LineReadFromFile = "DIP" Then optDipMeter.Checked = True
			If LineReadFromFile = "SYMBOLS" Then radSymbols.Checked = True
			Case "[txtRawFileHeader]"  'txtRawFileHeader
			LineReadFromFile = readText.ReadLine()
				txtRawFileHeader.Text = LineReadFromFile
				RawFileHeader = LineReadFromFile
			Case "[txtElogColumnWidth]" 'txtElogColumnWidth
			LineReadFromFile = readText.ReadLine()
				txtElogColumnWidth.Text = LineReadFromFile
				' Also updates the shared drawing variables at once, without waiting for a draw.
				' Val reads only the leading number.
				ColumnWidth = Val(LineReadFromFile)
			Case "[txtElogLineThkness]"  'txtElogLineThkness
			LineReadFromFile = readText.ReadLine()
				txtElogLineThkness.Text = LineReadFromFile
				CurrentLineThickness = Val(LineReadFromFile) 
			Case "[txtElogLineColor]"  'txtElogLineColor
			LineReadFromFile = readText.ReadLine()
				txtElogLineColor.Text = LineReadFromFile
				CurrentLineColorIndex = Val(LineReadFromFile) 
			Case "[txtMaxScaleValue]"  '[txtMaxScaleValue]'
			LineReadFromFile = readText.ReadLine()
				txtMaxScaleValue.Text = LineReadFromFile
				' Blank saved limits fall back to 0 to 100, the same as the form defaults.
				If Trim(txtMaxScaleValue.Text) = "" Then txtMaxScaleValue.Text = "100"
			Case "[txtMinScaleValue]" '[txtMinScaleValue]'
			LineReadFromFile = readText.ReadLine()
				txtMinScaleValue.Text = LineReadFromFile
				If Trim(txtMinScaleValue.Text) = "" Then txtMinScaleValue.Text = "0"
			Case "[chkDrawOnLastCol]" 'chkDrawOnLastCol
			LineReadFromFile = readText.ReadLine()
			' Only "1" counts as checked for this tag. Anything else unchecks the box.
			If Trim(LineReadFromFile) = "1" Then
				chkDrawOnLastCol.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				chkDrawOnLastCol.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			Case "[txtHeaderFontSize]" 'txtHeaderFontSize
			LineReadFromFile = readText.ReadLine()
				txtHeaderFontSize.Text = LineReadFromFile
				If Trim(txtHeaderFontSize.Text) = "" Then txtHeaderFontSize.Text = ".1"
			Case "[txtSymbolSize]" '[txtSymbolSize]'
			LineReadFromFile = readText.ReadLine()
				txtSymbolSize.Text = LineReadFromFile
				If Trim(txtSymbolSize.Text) = "" Then txtSymbolSize.Text = "1"
			Case "[cmbSymbols]" '[cmbSymbols]'
			LineReadFromFile = readText.ReadLine()
				cmbSymbols.Text = LineReadFromFile
				If Trim(cmbSymbols.Text) = "" Then cmbSymbols.Text = "Solid Dot"

		End Select

		End while

		readText.Close()
		Exit Sub
ErrHandler:
		If Err.Number = 53 Or Err.Number = 62 Then 
			If readText IsNot Nothing Then readText.Close() 'lines of field with no data
		Else
			If readText IsNot Nothing Then readText.Close()
			MsgBox(Err.Number & " - " & ErrorToString())
		End If
	End Sub
	
	Private Sub cmdViewDataFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdViewDataFile.Click
		' to view the data file in notepad

		On Error GoTo ErrHandler

		DataSourceFile = txtSourceFile.Text
		FileToEdit = DataSourceFile

		' start a program - notpad is default
		Call System.Diagnostics.Process.Start("notepad.exe", """" & DataSourceFile & """")
		Exit Sub

ErrHandler:     'user pressed the Cancel button
		FileClose()
		MsgBox("Error opening or reading " & DataSourceFile & ". " & CStr(Err.Number) & ErrorToString(Err.Number))
		Exit Sub
	End Sub
	
	
    Sub DrawFrame()
        ' this routine draws the frame for each e-log column
        Dim ScaleBarX(3) As Double
        On Error GoTo ErrorHandler

        ' resize the box depicting the borehole
        If TempMaxY < MaxYCoord Then MaxYCoord = TempMaxY

        RectHatchColor = 999
        RectXval = XOffset
        RectYval = (Tier1BoxHt) - ShiftWellValue
        RectHeight = MaxYCoord - (Tier1BoxHt)
        RectWidth = ColumnWidth


        Exit Sub

        ' Can't figure out what to do with error
ErrorHandler:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        Exit Sub

    End Sub

    ''' <summary>
    ''' Dipmeter columns get 8 divisions at ColumnWidth / 9 spacing; other logs get 4 at ColumnWidth
    ''' / 5. With ColumnWidth 1.5 and 4 divisions, DivSpace is 0.3, and ScaleBarX(0) steps through
    ''' 0.6, 0.9, 1.2 and 1.5 past XOffset.
    ''' </summary>
    Private Sub DrawVertLines()
        ' lines to separate logs

        Dim NumDiv As Integer
        Dim DivSpace As Double
        Dim ScaleBarX(3), ScaleBarY(3) As Double

        If optDipMeter.Checked Then
            NumDiv = 8
            DivSpace = (ColumnWidth / 9)
        Else
            NumDiv = 4
            DivSpace = (ColumnWidth / 5)
        End If

        ' lable the scale lines vertically... This needs to be automated
        On Error GoTo ErrorHandler

        ScaleBarX(0) = XOffset + DivSpace
        ScaleBarX(2) = XOffset + DivSpace

        If MaxYCoord < 0.0# Then
            ScaleBarY(3) = MaxYCoord - ShiftWellValue
        Else
            ' Depth maps to screen at -0.01 per depth unit times MultVert. MaxDepth 5000, MinDepth
            ' 4000 and MultVert 1 give -10, then -0.2 more, less ShiftWellValue.
            ScaleBarY(3) = ((MaxDepth - MinDepth) * -0.01 * MultVert) - 0.2 - ShiftWellValue
        End If

        For i As Short = 1 To NumDiv
            ScaleBarY(1) = 0.1 - ShiftWellValue
            ScaleBarX(0) = ScaleBarX(0) + DivSpace
            ScaleBarX(2) = ScaleBarX(2) + DivSpace

        Next i

        Exit Sub

        ' Can't figure out what to do with error
ErrorHandler:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        Exit Sub
    End Sub


    ''' <summary>
    ''' Reloads the file and curve, then turns each sample into XPt and YPt. The scale range is the
    ''' same in both branches below: -50 to 50 gives 100 either way.
    ''' </summary>
    Sub DrawElog()
        ' Routine to draw the e logs.
        Dim ScaleBarX(3) As Double
        Dim ScaleBarY(3) As Double
        Dim ScaleFactor As Double
        Dim SymbolScreenCoord(2) As Double
        Dim Xval As Double
        Dim Yval As Double
        Dim m As Integer
        Dim i As Integer
        Dim temp As String 'variable to hold header from the template textboxbox OR from the curve list box - comes down to the textbox again off the handle change form event

       
        Array.Clear(XPt, 0, XPt.Length)
        Array.Clear(YPt, 0, YPt.Length)
        Dim TickLineX(2) As Double
        Dim TickLineY(1) As Double
        Dim SymbolX(2) As Double
        Dim SymbolY(2) As Double
        Dim SymbolZ(2) As Double

        On Error GoTo ErrorHandler


        If CurrentHeader = "" Then
            CurrentHeader = txtRawFileHeader.Text
        End If
        If CurrentHeader = "" Then
            MsgBox("Must have E-Log Header box filled in.")
            Exit Sub
        End If

        MaxElogScale = Val(txtMaxScaleValue.Text)
        MinElogScale = Val(txtMinScaleValue.Text)
        Dim MaxMinDiffTotal As Double
        If MinElogScale < 0 Then ' for negative scales - Negative and Neagative Scale
            MaxMinDiffTotal = MaxElogScale + Math.Abs(MinElogScale)
        Else ' Postive and Negative scale
            MaxMinDiffTotal = MaxElogScale - MinElogScale 'we are not printing the negative scale values on left for now (11/6/2016)
        End If

        ' A zero MultVert would put every depth on one Y value.
        If MultVert = 0 Then MultVert = 1

        ColumnWidth = Val(txtElogColumnWidth.Text)
        If ColumnWidth = 0 Then ColumnWidth = 1.5

        ' LastX is the left edge of the previous column, set at the end of this routine.
        If chkDrawOnLastCol.CheckState = System.Windows.Forms.CheckState.Checked Then XOffset = LastX


        'Using the header in the template, which is in the form variable txtRawFileHeader
        LoadEntireFile()
        GetLAS_CurveNames()
        GetElogData()
        DrawFrame()

        If chkDrawOnLastCol.CheckState = System.Windows.Forms.CheckState.Unchecked Then DrawVertLines()

        DrawScaleBar()

        If MinDepth = 0 Then MinDepth = MinMeasuredDepth


        ' setup conversion factor for data
        ScaleFactor = EData(0) / MaxMinDiffTotal
        'There is a negative scale value textbox, hence the negative and postive scale option 20201106

        NumSamp = 0
        For i = 0 To NumEdata - 1
															 
			' Sample i is read and, when it is in view, stored as point NumSamp.
			If EDepth(i) >= MinDepth Then 'don't plot curve data if depth above the view
				If chkLogarithmic.Checked Then
					' The value becomes 100 times its base-10 log before the scale minimum is
					' taken off, so the scale limits must be in those units. For example, 10
					' becomes 100. A value of 0 gives negative infinity, which the lower clamp
					' then moves to XOffset + 0.01.
					EData(i) = System.Math.Log(EData(i), 10) * 100
				End If

				EData(i) = EData(i) - MinElogScale
                ScaleFactor = EData(i) / MaxMinDiffTotal
                ' Example: scale 0 to 100, width 1.5, XOffset 2 and value 40 give 2 + 1.5 × 0.4 =
                ' 2.6. Results outside the column are clamped to XOffset + ColumnWidth on the
                ' right and XOffset + 0.01 on the left.
                XPt(NumSamp) = ColumnWidth * ScaleFactor + XOffset
                If XPt(NumSamp) > (XOffset + ColumnWidth) Then
                    XPt(NumSamp) = (XOffset + ColumnWidth)
                End If
                If XPt(NumSamp) < XOffset Then
                    XPt(NumSamp) = XOffset + 0.01
                End If
                If EDepth(i) >= MaxDepth Then
                    ' Example: depth 4500, MinDepth 4000 and MultVert 2 give -10.
                    YPt(NumSamp) = ((EDepth(i) - MinDepth) * -0.01 * MultVert)
                    NumSamp += 1
                    Exit For
                Else

                    YPt(NumSamp) = ((EDepth(i) - MinDepth) * -0.01 * MultVert)
                End If
                NumSamp += 1
            End If
        Next i

        LastX = XOffset

		Me.Hide()
		lstElogHeaders.Items.Clear()
		' Clearing this box means Capture Data does nothing until a curve is picked again.
		txtRawFileHeader.Text = ""
		cmbViewData.Items.Clear()


		Exit Sub

ErrorHandler:

		MsgBox(Err.Number & " - " & ErrorToString(Err.Number))

	End Sub


	Sub DrawScaleBar()
		Dim tempstr As String
		Dim XTickMarks(1) As Double
		Dim YTickMarks(1) As Double
		Dim ShiftY As Double
		Dim X As Double
		Dim Y As Double
		Dim XYPt(2) As Double
		Dim ScaleIncr As Short
		Dim DivSpace As Double
		Dim TickSpacing As Double
		Dim TickLoc As Short
		Dim NumDiv As Short
		Dim i As Short
		Dim temp As Double

		Dim FontSize As Double
		FontSize = Val(txtHeaderFontSize.Text)

		On Error GoTo ErrorHandler

		If chkDrawOnLastCol.CheckState = System.Windows.Forms.CheckState.Checked Then
			' Each superimposed curve moves the scale label position by 0.35 from the previous one,
			' which already holds the well shift. A new column resets it.
			Current_Y_ScalePos += 0.35
		Else
			Current_Y_ScalePos = 0.15 - ShiftWellValue
		End If

		' Assigning to an Integer rounds. Scale 0 to 2500 gives 1250, shown as " 1.25K"; Str puts
		' a leading space before positive numbers.
		Dim Mid As Integer = Val(txtMinScaleValue.Text) + ((Val(txtMaxScaleValue.Text) - (Val(txtMinScaleValue.Text)))) / 2
		Dim Mids As String
		Dim Maxs As String
		If Mid >= 1000 Then ' in thousands
			' Show K
			Mids = Str(Mid / 1000) & "K"
		Else
			Mids = Str(Mid)
		End If


		X = XOffset


		If Val(txtMaxScaleValue.Text) >= 1000 Then ' in thousands
			' CInt rounds half to even, so a maximum of 2500 shows as "2K".
			Maxs = CStr(CInt(Val(txtMaxScaleValue.Text) / 1000)) & "K"
		End If

		Exit Sub

ErrorHandler:
		MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
		Exit Sub
	End Sub
    Private Sub LoadEntireFile()
		' routine to load raw file into a big buffer. Lines are loaded into array aryLines()

        On Error GoTo ErrorHandler


        aryFields = Nothing
        strAryLines = Nothing
        NumDataRows = 0

        Dim iFile As Integer

        If Trim(DataSourceFile) = "" Then
            strFileBuff = ""
            Exit Sub
        End If

        ' open ascii raw data file
        Dim sr As System.IO.StreamReader = System.IO.File.OpenText(DataSourceFile)

        ' Read whole file into buffer  
        strFileBuff = sr.ReadToEnd()
        sr.Close()

        ' Split lines of buffer into array for calling form.
        strAryLines = Split(strFileBuff, vbCrLf)
        lblNumberLinesDataLoaded.Text = "# Lines Data Loaded: " & CStr(strAryLines.Count)
        If strAryLines.Count < 10 Then
            strAryLines = Split(strFileBuff, vbLf)
            lblNumberLinesDataLoaded.Text = "# Lines Data Loaded: " & CStr(strAryLines.Count)

        End If

        ' The last piece, usually empty after a final line break, is never padded or tested.
        For iFile = 0 To UBound(strAryLines) - 1
            ' The padding keeps Substring(0, 50) from throwing on short lines.
            strAryLines(iFile) = strAryLines(iFile) & "                                                                   "

            'returns the row in the array for the start of data (used by GetElogData())
            If Val(strAryLines(iFile).Substring(0, 50)) <> 0 Then
                NumDataRows = UBound(strAryLines) - iFile
                Exit For
            End If
        Next iFile
        DataBeginsInRow = iFile

        Exit Sub

ErrorHandler:
        If Err.Number <> 62 Then MsgBox(Err.Number & " - " & ErrorToString() & "  - getting number of data rows")

    End Sub

    ''' <summary>
    ''' Reads the curve section to fill aryRawHeaders in file order. That order defines the column
    ''' positions used by GetCurrColPos.
    ''' </summary>
    Private Sub GetLAS_CurveNames()
		' reads in Curve Information from LAS file and loads curve names into
        'lstElogHeaders list box

        On Error GoTo ErrorHandler

        Dim LineFromFile As String
        Dim tempheader As String ' variable to hold header from the template textboxbox OR from the curve list box - comes down to the textbox again off the handle change form event
        Dim fileNum As Short
        Dim iCurveHeader As Short
        Dim actualiCurveHeader As Short 'if the file is not matching the LAS file specs, it gets the wrong values causing a crash
        Dim curvedelimit As Short

        If Trim(DataSourceFile) = "" Then Exit Sub

        Dim strReader As New System.IO.StreamReader(DataSourceFile, True)

        LineFromFile = ""
        NumCurvesInFile = 0


        'find curve nameS
        lstElogHeaders.Items.Clear()
        RawHeaderCount = 0
        Do While strReader.Peek() <> -1
            LineFromFile = strReader.ReadLine()

            If Trim(LineFromFile) <> "" Then
                ' The padding keeps Substring(0, 4) from throwing on short lines.
                LineFromFile = LineFromFile & "     "
                If UCase(LineFromFile.Substring(0, 4)) = "~CUR" Then
                    ' The first curve line is taken as the third line after the section header, or
                    ' the fourth if that one starts with "#".
                    LineFromFile = strReader.ReadLine()
                    LineFromFile = strReader.ReadLine()
                    LineFromFile = strReader.ReadLine()
                    If UCase(LineFromFile.Substring(0, 1)) = "#" Then LineFromFile = strReader.ReadLine()

                    If Trim(LineFromFile) = "" Then
                        MsgBox("Blank lines not allowed in Log file, please remove them - Getting Curve Names.")
                        strReader.Close()
                        Exit Sub
                    End If

                    Do
                        ' Reaching a line that starts with "#" or "~" means the curve list has
                        ' ended.
                        If UCase(LineFromFile.Substring(0, 1)) = "#" Or UCase(LineFromFile.Substring(0, 1)) = "~" Then

                            strReader.Close()
                            Exit Sub  '   This exits the do loop and get out of the sub If the curveheaders are reached
                        End If

                        curvedelimit = InStr(LineFromFile, ".", vbBinaryCompare)
                        ' The name is the trimmed text before the first ".". For example, "GR
                        ' .GAPI : Gamma" gives "GR". A line with no "." makes Substring throw,
                        ' which goes to the handler.
                        tempheader = Trim(LineFromFile.Substring(0, curvedelimit - 1))

                        'Adds curve names from the information section of the las file into both the listbox and the array
                        'that is separate from the UI
                        lstElogHeaders.Items.Add(tempheader)
                        aryRawHeaders(RawHeaderCount) = tempheader
                        RawHeaderCount = RawHeaderCount + 1
                        NumCurvesInFile = NumCurvesInFile + 1

                        LineFromFile = strReader.ReadLine()
                        ' At end of file ReadLine gives Nothing, which Trim turns into an empty
                        ' string, so the list ends as it would on a blank line.
                        If Trim(LineFromFile) = "" Then Exit Do


                    Loop While Trim(LineFromFile) <> ""

                    strReader.Close()

                    Exit Sub   ' This exits the sub if the curveheaders are reached
                End If
            End If
        Loop

        strReader.Close()

        Exit Sub 'if the curves are not found then exit the sub

ErrorHandler:
        If strReader IsNot Nothing Then strReader.Close()
        MsgBox(ErrorToString() & " - Getting Curve Header Names in Elog File: " & DataSourceFile)
        Exit Sub

    End Sub
    Private Sub GetCurrColPos()

        ' updates the variable Curr Col Pos which is the column position of the raw curve chosen

        On Error GoTo ErrorHandler

        Dim i As Integer
        For i = 0 To UBound(aryRawHeaders) - 1
            ' The match is exact and case-sensitive. If no name matches, CurrColPos keeps its
            ' previous value.
            If aryRawHeaders(i) = Trim(RawFileHeader) Then
                CurrColPos = i + 1
                Exit Sub
            End If
        Next
        Exit Sub
ErrorHandler:
        MsgBox(ErrorToString() & " - Make sure that Source data file contains the Raw File header selected here.")
        Exit Sub
    End Sub

	Private Sub lstElogHeaders_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstElogHeaders.SelectedIndexChanged
		' updates the raw file header and Chart Raw file header from what has been selected in the list box


		txtRawFileHeader.Text = ""

		Dim iFile As Short
		For iFile = 0 To lstElogHeaders.Items.Count - 1

			If lstElogHeaders.GetSelected(iFile) = True Then
				txtRawFileHeader.Text = CStr(lstElogHeaders.Items(iFile))
				RawFileHeader = CStr(lstElogHeaders.Items(iFile))
				cmbElogChartHeader.Text = RawFileHeader
				Exit Sub
			End If
		Next iFile
	End Sub

    Private Sub txtMultHoriz_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMultHoriz.TextChanged
		MultHoriz = Val(txtMultHoriz.Text)
		' Values below 1 become 1 here. GetElogData replaces only values of 0 or less.
		If MultHoriz <= 1 Then MultHoriz = 1
	End Sub

    Private Sub GetElogData()
        ' routine to read the raw data file for an e-log
        Dim Count As Integer 
        Dim Count2 As Integer 
		Dim Count3 As Integer 
		Dim Divider As Integer
        Dim Depth As Double
        Dim ModifiedLineFromFile As String 
		Dim ElogType As String

        On Error GoTo ErrorHandler

        If MultSamp = 0 Then MultSamp = 1
		'multsamp is the program set variable that sidplays the number of points that can be displayed without overloading the program reading them.

		' the user has the option if setting the number of data points to skip between samples

        Dim j As Integer
        Dim k As Short
		Dim fnum_Renamed As Short
		Dim COL_Renamed As Short
		Dim Ch As String
		Dim FileLine, tempstring As String
		Dim lineIdx As Integer 'row number from top down

		FileLine = ""

        Dim ElogScreenUnitsPerDepthUnit As Double

        NumEdata = 0
		
		'clear out arrays
		Array.Clear(EDepth, 0, EDepth.Length)
        Array.Clear(EData, 0, EData.Length)

		Dim DataColumnPos As Short = 0 ' used for counting data fields along a row of data per line from the asc file

		If Trim(DataSourceFile) = "" Then Exit Sub

		'populate the dropdown combobox for the data in the file
		cmbViewData.Items.Clear()

		' Used only in the error message.
		ElogType = "GAM" 

        NullValue = Val(txtNullVal.Text)
        If optMult_Value_by.CheckState = System.Windows.Forms.CheckState.Checked Then
            MultHoriz = Val(txtMultHoriz.Text)
        ElseIf optMult_Log_by.CheckState = System.Windows.Forms.CheckState.Checked Then
            MultHoriz = (Val(txtMultLog.Text))
        End If
        If MultHoriz <= 0 Then MultHoriz = 1

        SkipDataPoint = Val(txtSkipDataPoint.Text)
        If SkipDataPoint <= 0 Then SkipDataPoint = 1


        ' load up curve arrays with current curve information

        GetCurrColPos() ' Updating the Curr Col Pos (which is similar to a Mode variable) by getting the Current Header

        For lineIdx = DataBeginsInRow To UBound(strAryLines) - 1

            Count2 = Count2 + 1
            DataColumnPos = 0
            ' Count2 starts at 0, so with a skip of 3 the third, sixth, ninth and later rows of
            ' the data range are kept.
            If Count2 = SkipDataPoint Then ' variable whether to skip data points

                Count2 = 0 ' counts to the number you want to skip
                ' Splits on single spaces and commas. Empty fields are skipped below, so a run of
                ' spaces counts as one delimiter.
                aryFields = Split(Replace(strAryLines(lineIdx), ",", " "), " ")

                For i As Integer = 0 To UBound(aryFields) ' for the number of fields per current data line
                    If aryFields(i) <> "" Then 'if any of the lines of data have consecutive delimiters, the blank fields are skipped so the depth is not set to zero
                        DataColumnPos = DataColumnPos + 1  'looping variable for the number of columns of data
                        If DataColumnPos = 1 Then Depth = Val(aryFields(i))
                        Depth = Math.Round(Depth, 1)

                        ' Rows above MinDepth are skipped.
                        If Depth < MinDepth And DataColumnPos = 1 Then
                            Exit For
                        End If

						' The first row deeper than MaxDepth ends the whole scan, so rows are
						' expected in increasing depth order.
						If Depth > MaxDepth Then GoTo processfile 'break out of the loop if depth is > screen size
                        EDepth(NumEdata) = Depth

                        'populate the dropdown combobox for the data in the file
                        If DataColumnPos = CurrColPos Then
                            ' CDbl throws on a non-numeric field, which ends the capture in the
                            ' handler.
                            EData(NumEdata) = CDbl(aryFields(i))
                            cmbViewData.Items.Add(EDepth(NumEdata) & "   " & EData(NumEdata))
                            ' A null value copies the previous sample. A null in the first row stays
                            ' as read.
                            If EData(NumEdata) = NullValue And NumEdata > 0 Then EData(NumEdata) = EData(NumEdata - 1)
                            NumEdata = NumEdata + 1
                            DataColumnPos = 0 'reset the data column value so that if the columns had double spaces it resets to zero
                            Exit For
                        End If
                    End If
                Next i
            End If
        Next

processfile:
		cmbViewData.Text = "Depths & Values"

		'max and min values of data
		MinElogDepth = EDepth(0)
		If NumEdata <= 0 Then Exit Sub
		MaxElogDepth = EDepth(NumEdata - 1)

            Exit Sub

ErrorHandler:

		MsgBox(ErrorToString(Err.Number) & " getting data for elog " & ElogType, MsgBoxStyle.Exclamation, "Elog ")

	End Sub

    Private Sub txtSkipDataPoint_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSkipDataPoint.TextChanged
		' modifies the data skip points

		' skip every nth data point - default to 1
		SkipDataPoint = Val(txtSkipDataPoint.Text)
		' Only zero is replaced here. GetElogData also replaces negative values with 1.
		If SkipDataPoint = 0 Then SkipDataPoint = 1

	End Sub

	Private Sub txtSourceFile_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSourceFile.TextChanged
		' dummy routine since the picture box text and source file text are linked

	End Sub

    Private Sub txtXCoord_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtXCoord.TextChanged
		' change the x positon of the Elog

		XOffset = Val(txtXCoord.Text)

	End Sub

	''' <summary>
	''' These handlers also run when an option is unchecked or set while loading saved settings. The
	''' option checked last decides the final limits: moving from Gamma to Resistivity ends at 0 to
	''' 2.
	''' </summary>
	Private Sub optGamma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGamma.CheckedChanged
		' set the limits for gamma ray
		txtMinScaleValue.Text = "0"
		txtMaxScaleValue.Text = "100"
	End Sub

	Private Sub txtElogLineThkness_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtElogLineThkness.TextChanged

	End Sub

	Private Sub txtElogLineColor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtElogLineColor.TextChanged
		CurrentLineColorIndex = Val(txtElogLineColor.Text)
	End Sub

	Private Sub optRes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRes.CheckedChanged
		' set the limits for resistivity
		txtMinScaleValue.Text = "0"
		txtMaxScaleValue.Text = "2"
	End Sub


	Private Sub frmElogs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub

    Private Sub optCaliper_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCaliper.CheckedChanged
        ' set the limits for caliper
        txtMinScaleValue.Text = "0"
        txtMaxScaleValue.Text = ("24")
    End Sub

    ''' <summary>
    ''' Index 0 and zero values are skipped. Unlike DrawElog, this routine moves XOffset one column
    ''' width to the right when it finishes.
    ''' </summary>
    Sub DrawSymbols()
        ' this function draws symbols as a function of an e-log
        ' this allows multiple symbols to be located at the same depth
        Dim ScaleBarX(2) As Double
        Dim ScaleBarY(1) As Double
        Dim ScaleFactor As Double
        Dim SymbolScreenCoord(2) As Double
        Dim Xval As Double
        Dim Yval As Double
        Dim TickLineX(2) As Double
        Dim TickLineY(1) As Double
        Dim SymbolX(2) As Double
        Dim SymbolY(2) As Double
        Dim SymbolZ(2) As Double

        On Error GoTo ErrorHandler

        CurrentHeader = cmbElogChartHeader.Text 
        If CurrentHeader = "" Then
            MsgBox("Must have Header box filled in.")
            Exit Sub
        End If

        If MultVert = 0 Then MultVert = 1

        ColumnWidth = Val(txtElogColumnWidth.Text)
        If ColumnWidth = 0 Then ColumnWidth = 1.5

        If chkDrawOnLastCol.CheckState = System.Windows.Forms.CheckState.Checked Then XOffset = LastX

        DrawFrame()
        If chkDrawOnLastCol.CheckState = System.Windows.Forms.CheckState.Unchecked Then DrawVertLines()

        If MinDepth = 0 Then MinDepth = MinMeasuredDepth

        ' setup conversion for data

        MaxElogScale = Val(txtMaxScaleValue.Text)
        MinElogScale = Val(txtMinScaleValue.Text)
        Dim MaxMinDiffTotal As Double
        If MinElogScale < 0 Then ' for negative scales
            MaxMinDiffTotal = MaxElogScale - MinElogScale 'the negative minimum adds its size to the range
        Else ' for positive and negative scales
            MaxMinDiffTotal = MaxElogScale - MinElogScale 'we are not printing the negative scale values on left for now (11/6/2016)
        End If

        LoadEntireFile()
        GetLAS_CurveNames()
        GetElogData()

        For i As Integer = 1 To NumEdata - 1 Step SkipDataPoint  'changes this so that is steps through daata
            ' variable to skip specified number of data points and ignores the first and last data point

            If EDepth(i) >= MinDepth Then 'don't plot curve data if depth above the view
                If EDepth(i) >= MaxDepth Then Exit For
                If EData(i) <> 0 Then
                    ScaleFactor = (EData(i) - MinElogScale) / MaxMinDiffTotal
                    ' The 0.1 offset is added before the column clamp. Example: scale 0 to 100,
                    ' width 1.5, XOffset 2 and value 40 give 2.7.
                    TickLineX(0) = ColumnWidth * ScaleFactor + XOffset + 0.1
                    If TickLineX(0) < XOffset Then TickLineX(0) = XOffset
                    If TickLineX(0) > XOffset + ColumnWidth Then TickLineX(0) = XOffset + ColumnWidth
                    TickLineY(0) = ((EDepth(i) - MinDepth) * -0.01 * MultVert) - (ShiftWellValue)
                End If

            End If

        Next

        DrawScaleBar()

        LastX = XOffset
        XOffset = XOffset + ColumnWidth
        Me.Hide()
        lstElogHeaders.Items.Clear()
        txtRawFileHeader.Text = ""
        cmbViewData.Items.Clear()


        Exit Sub

        ' can't figure out what to do with error
ErrorHandler:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

End Class
