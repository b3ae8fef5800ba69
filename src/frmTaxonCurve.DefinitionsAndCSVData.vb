Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Friend Class frmTaxonCurve
    Inherits System.Windows.Forms.Form


	''' <summary>
	''' Rewrites the whole definitions file, replacing the row whose first column matches
	''' CurrentHeader or appending a new row. It then writes the group's taxa to a .grp file named
	''' after the header.
	''' </summary>
	Public Sub WriteDefinitionInCSV()
		Dim ArrayRow As Integer
		Dim ArrayCol As Integer
		Dim OutRow As Integer
		Dim sAryLine() As String
        Dim nf As Integer
		Dim WriteToFile As StreamWriter
		On Error GoTo ErrCSVwrite

        'First Get Existing Taxon Definitions Array
        'Set up existing definitions array
        Dim FullDefinition As StreamReader
        FullDefinition = New StreamReader(TaxonDefinitionsFolder & "Taxon Definitions.CSV")
        ArrayRow = 0
        While FullDefinition.Peek <> -1
            sAryLine = FullDefinition.ReadLine().Split(",")
            nf = sAryLine.Count - 1 '(one less than array since arrays count from zero)
            ArrayCol = 0
            Do While ArrayCol <= nf
                DataMatrix(ArrayRow, ArrayCol) = Trim(sAryLine(ArrayCol))
                ArrayCol = ArrayCol + 1
            Loop
            ArrayRow = ArrayRow + 1
            ' Reading stops at the first blank-named row after the first one. That blank row is
            ' still stored and is counted in NumExistingTaxa.
            If ArrayRow > 1 And Trim(sAryLine(0)) = "" Then Exit While
        End While
        FullDefinition.Close()
        Dim NumExistingTaxa As Integer
        NumExistingTaxa = ArrayRow - 1

        'Now Update taxon Definitions by searching existing definitions for a match 
        'in the this Taxon Definitions and insert according to input or add a new definition at the end 
        ' With only the title row the loop starts at it, so the new row is still appended.
        For ArrayCol = If(NumExistingTaxa = 0, 0, 1) To NumExistingTaxa
            If Trim(CurrentHeader) = Trim(DataMatrix(ArrayCol, 0)) Then
                DataMatrix(ArrayCol, 0) = Trim(CurrentHeader)
                DataMatrix(ArrayCol, 1) = txtColumnWidth.Text
                DataMatrix(ArrayCol, 2) = txtMaxHorizScale.Text
                If optSawTooth.Checked Then
                    DataMatrix(ArrayCol, 3) = "SAWTOOTH"
                Else
                    DataMatrix(ArrayCol, 3) = "HISTOGRAM"
                End If
                Module1.BugCAD_Color_Saved_To_Txt = txtCurveFillColor.Text
                DataMatrix(ArrayCol, 4) = BugCAD_Color_Saved_To_Txt
                DataMatrix(ArrayCol, 5) = txtHatchPattern.Text
                DataMatrix(ArrayCol, 6) = txtHatchScale.Text
                DataMatrix(ArrayCol, 7) = txtLineThickness.Text
                DataMatrix(ArrayCol, 8) = txtHeaderFontSize.Text
                ' The check state is stored as its number (0, 1 or 2), which ReadDefinitionInCSV
                ' reads back with Val.
                DataMatrix(ArrayCol, 9) = chkRotateHeader.CheckState
                ' Column 10 is a fixed marker that ReadDefinitionInCSV never reads.
                DataMatrix(ArrayCol, 10) = "x"
                DataMatrix(ArrayCol, 11) = chkDrawOnLastCol.CheckState
                ' Written as True or False and assigned straight back to Checked when read.
                DataMatrix(ArrayCol, 12) = optAllNums.Checked
                DataMatrix(ArrayCol, 13) = chkVertLines.CheckState
                Exit For
            End If
            If ArrayCol = NumExistingTaxa Then
                'In this case input header is new and not found in existing Taxon Definitions so we add it
                DataMatrix(ArrayCol + 1, 0) = CurrentHeader
                DataMatrix(ArrayCol + 1, 1) = txtColumnWidth.Text
                DataMatrix(ArrayCol + 1, 2) = txtMaxHorizScale.Text
                If optSawTooth.Checked Then
                    DataMatrix(ArrayCol + 1, 3) = "SAWTOOTH"
                Else
                    DataMatrix(ArrayCol + 1, 3) = "HISTOGRAM"
                End If
                Module1.BugCAD_Color_Saved_To_Txt = txtCurveFillColor.Text
                DataMatrix(ArrayCol + 1, 4) = BugCAD_Color_Saved_To_Txt
                DataMatrix(ArrayCol + 1, 5) = txtHatchPattern.Text
                DataMatrix(ArrayCol + 1, 6) = txtHatchScale.Text
                DataMatrix(ArrayCol + 1, 7) = txtLineThickness.Text
                DataMatrix(ArrayCol + 1, 8) = txtHeaderFontSize.Text
                DataMatrix(ArrayCol + 1, 9) = chkRotateHeader.CheckState
                DataMatrix(ArrayCol + 1, 10) = "x"
                DataMatrix(ArrayCol + 1, 11) = chkDrawOnLastCol.CheckState
                DataMatrix(ArrayCol + 1, 12) = optAllNums.Checked
                DataMatrix(ArrayCol + 1, 13) = chkVertLines.CheckState
                ' This allows us to have a new row to write at the end of the last loop.
                NumExistingTaxa = NumExistingTaxa + 1
            End If
        Next

        ' Now rewrite all rows of data from the matrix to CSV.
        WriteToFile = New StreamWriter(TaxonDefinitionsFolder & "Taxon Definitions.CSV")
        For ArrayRow = 0 To NumExistingTaxa ' in here we write all the rows one at a time with their comma seperated colums.
            ArrayCol = 0  ' ArrayCol = loop counter for comma columns
            Do
                ' Every row is written with exactly 14 fields, and column 13 ends the line.
                If ArrayCol = 13 Then
                    WriteToFile.Write(DataMatrix(ArrayRow, ArrayCol) & vbNewLine)
                Else
                    WriteToFile.Write(DataMatrix(ArrayRow, ArrayCol) & ",")
                End If
                ArrayCol = ArrayCol + 1
            Loop While ArrayCol <= 13
        Next
		WriteToFile.Close()

        'Also writes the taxa of each Group to a file named after its Header (now all files are "groups").
        OutRow = lstTaxaInGroup.Items.Count
        ' A .grp file is written whenever the group holds a taxon.
        If OutRow > 0 Then
            WriteToFile = New StreamWriter(TaxonDefinitionsFolder & Trim(CurrentHeader) & ".grp")
            For ArrayCol = 0 To OutRow - 1
                WriteToFile.WriteLine(lstTaxaInGroup.Items(ArrayCol))
            Next
            WriteToFile.Close()
        End If

        Exit Sub

ErrCSVwrite:
		SaveFailed = True
		MsgBox("Error in WriteDefinitionsCSV: " & VB.Err.Number & " - " & ErrorToString(VB.Err.Number))

	End Sub

	''' <summary>
	''' Loads the group list and the saved attributes for the header in cmbExistingCurves. When the
	''' header has no row, it falls back to ReadDefaultCurveAttribs.
	''' </summary>
	Public Sub ReadDefinitionInCSV()
		Dim LineRead As String
		Dim strAryWords() As String
		Dim UpperColFormat As String
        Dim nf As Integer
        Dim DefaultAttributes As Boolean
		Dim CSVreader As StreamReader
		On Error GoTo ErrReadCSVdefinition
        DefaultAttributes = False
        NumDefinitionRows = 0
        CurveHeader = Trim(cmbExistingCurves.Text)
        If Trim(CurveHeader) = "" Then Exit Sub

        If System.IO.File.Exists(TaxonDefinitionsFolder & CurveHeader & ".grp") Then
            Dim myReadTaxon As New StreamReader(TaxonDefinitionsFolder & CurveHeader & ".grp")
            ' The list is cleared only when a .grp file exists; otherwise it keeps its previous
            ' taxa.
            lstTaxaInGroup.Items.Clear()    ' clears group list as we add each line of the array
            Do While myReadTaxon.Peek <> -1
                LineRead = myReadTaxon.ReadLine
                lstTaxaInGroup.Items.Add(Trim(LineRead))
            Loop
            myReadTaxon.Close()
        End If
        CSVreader = New StreamReader(TaxonDefinitionsFolder & "Taxon Definitions.CSV")
        Do While CSVreader.Peek <> -1
            LineRead = CSVreader.ReadLine
            strAryWords = LineRead.Split(",")
            nf = strAryWords.Count - 1 '(one less than array since arrays count from zero)
            If Trim(strAryWords(0)) = CurveHeader Then
                'Selected Taxon Header is found so we import column titled attributes
                DefaultAttributes = True
                ' Zero or non-numeric widths default to 1 and scales to 100.
                If Val(strAryWords(1)) = 0 Then strAryWords(1) = 1
                txtColumnWidth.Text = strAryWords(1)
                If Val(strAryWords(2)) = 0 Then strAryWords(2) = 100
                txtMaxHorizScale.Text = strAryWords(2)
                ' MultCurveBy turns the maximum horizontal scale into 100. A scale of 50 gives 2,
                ' so a value of 50 reaches one full unit at XPt. The zero checks above keep this
                ' from dividing by zero.
                MultCurveBy = 100 / Val(txtMaxHorizScale.Text)
                txtMultCurveBy.Text = MultCurveBy
                UpperColFormat = UCase(strAryWords(3))
                If UpperColFormat = "SAWTOOTH" Then optSawTooth.Checked = True Else optHistogram.Checked = True
                txtCurveFillColor.Text = strAryWords(4)
                ' Colours are stored with underscores in place of commas so they do not split the
                ' CSV row. "255_0_0" becomes "255,0,0" for ColorConverter.
                Dim myColorAsString As String = strAryWords(4).Replace("_", ",")
                Dim myColorConverter As New ColorConverter
                Module1.BugCAD_Color = myColorConverter.ConvertFromString(myColorAsString)
                txtHatchPattern.Text = strAryWords(5)
                txtHatchScale.Text = strAryWords(6)
                txtLineThickness.Text = strAryWords(7)
                txtHeaderFontSize.Text = strAryWords(8)
                HeaderFontSize = strAryWords(8)
                chkRotateHeader.CheckState = Val(strAryWords(9))
                ' Only Checked (1) turns rotation on; Indeterminate counts as off.
                If chkRotateHeader.CheckState = CheckState.Checked Then
                    RotateHeader = True
                Else
                    RotateHeader = False
                End If
                chkDrawOnLastCol.Checked = Not (Val(strAryWords(11)) = 0)
                optAllNums.Checked = strAryWords(12)
                chkVertLines.CheckState = Val(strAryWords(13))
                Exit Do
            End If

            ' Counts rows read before a match. It is used only in the error message and to stop at
            ' the first blank-named row.
            NumDefinitionRows = NumDefinitionRows + 1
            'Increments Array NumDefinitionRows until an empty row is found.
            If NumDefinitionRows > 1 And Trim(strAryWords(0)) = "" Then Exit Do
        Loop
        If DefaultAttributes = False Then Call ReadDefaultCurveAttribs()
        CSVreader.Close()
        ' The curve's own .crv holds the settings the CSV row has no field for.
        If File.Exists(TaxonDefinitionsFolder & CurveHeader & ".crv") Then ReadCurveAttributes()
		Exit Sub

ErrReadCSVdefinition: MsgBox(Err.Number & " - In Read CSV Definitions row: " & NumDefinitionRows & " - " & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' The first taxon added names the curve when no header has been entered yet.
    ''' </summary>
    Private Sub cmbAddGroupBug_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAddGroupBug.SelectedIndexChanged
		lstTaxaInGroup.Items.Add(cmbAddGroupBug.Text)
        If Trim(cmbExistingCurves.Text) = "" Then cmbExistingCurves.Text = cmbAddGroupBug.Text
    End Sub
	Private Sub cmdAddUserTypedBug_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddUserTypedBug.Click
		lstTaxaInGroup.Items.Add(txtAddUserTypedBug.Text)
		txtAddUserTypedBug.Text = ""
    End Sub
	Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click
		LastDepth = 0
		On Error GoTo ComDlgError1
		OpenFileDialog1.FileName = DataFolder & "*.bwd"
		OpenFileDialog1.DefaultExt = ".den"
		OpenFileDialog1.Filter = "ElnoNia Data (*.BWD)|*.bwd|ElnoNia Data (*.DEN)|*.den|ElnoNia Data (*.DEF)|*.def|Comma Delimited (*.CSV)|*.csv"
		OpenFileDialog1.FileName = vbNullString
		If DefaultDataFolder <> "" Then OpenFileDialog1.InitialDirectory = DefaultDataFolder Else OpenFileDialog1.InitialDirectory = DataFolder
		' A cancelled dialog keeps the current file.
		If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
		txtSourceFile.Text = OpenFileDialog1.FileName
		DataSourceFile = OpenFileDialog1.FileName
		CurrentExtension = System.IO.Path.GetExtension(DataSourceFile)
		BWorCSVframe() 'sets frames based on the extension
        ' Taken again from DataSourceFile so the test below sees the selected file's extension
        ' whatever BWorCSVframe left in it.
        CurrentExtension = IO.Path.GetExtension(DataSourceFile) 'have to reset for the GetSpecs

        If UCase(CurrentExtension) = ".DEN" Or UCase(CurrentExtension) = ".DEF" Or UCase(CurrentExtension) = ".BWD" Then
			GetSpecs()
		End If
		Exit Sub
ComDlgError1:
		FileClose()
		If VB.Err.Number <> 32755 Then MsgBox("Error opening or reading " & DataSourceFile & ". " & VB.Err.Number & " - " & ErrorToString(VB.Err.Number))
	End Sub
	
	Private Sub cmdBrowseGroupBug_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseGroupBug.Click
		Dim LineRead As String
		Dim SourceFile As StreamReader
		On Error GoTo ComDlgError
		OpenFileDialog1.DefaultExt = ".den"
		OpenFileDialog1.Filter = "ElnoNia Data (*.BWD)|*.bwd|ElnoNia Nanno Files (*.DEN)|*.den|ElnoNia Foram Files (*.DEF)|*.def|Master Dictionary (*.MAS)|*.mas|Mini Dictionary (*.DIC)|*.dic"
		OpenFileDialog1.ShowDialog()
		Dim FName As String = OpenFileDialog1.FileName
		CurrentExtension = IO.Path.GetExtension(FName)
		Select Case UCase(CurrentExtension)
			Case ".MAS"
				cmbAddGroupBug.Items.Clear()
				SourceFile = New StreamReader(FName)
				Do While SourceFile.Peek <> -1
					LineRead = SourceFile.ReadLine()
					' Only acquires the first 32 characters (taxon name), or a shorter line whole
					cmbAddGroupBug.Items.Add(Mid(LineRead, 1, 32))
				Loop 
				SourceFile.Close()		
			Case ".DEF"
				cmbAddGroupBug.Items.Clear()
				Call GetSpecs()
			Case ".DEN"
				cmbAddGroupBug.Items.Clear()
				Call GetSpecs()
			Case ".DIC"
				cmbAddGroupBug.Items.Clear()
				SourceFile = New StreamReader(FName)
				Do While SourceFile.Peek <> -1
					LineRead = SourceFile.ReadLine()
					cmbAddGroupBug.Items.Add(LineRead)
				Loop 
				SourceFile.Close()
		End Select
		Exit Sub
ComDlgError: 
		If SourceFile IsNot Nothing Then SourceFile.Close()
		If Err.Number <> 32755 Then
			MsgBox("Error opening or reading " & DataSourceFile & ". " & Err.Number & " - " & ErrorToString(Err.Number))
		End If
    End Sub
    Public Sub CaptureData()
        cmbViewData.Items.Clear()
        CurrentHeader = Trim(cmbExistingCurves.Text)
        If CurrentHeader = "" Then Exit Sub
        If DataSourceFile = "" Then
            MsgBox("No source file selected.  Please broswe for a source file.")
            Exit Sub
        End If
        CurrentExtension = Path.GetExtension(DataSourceFile)
        MultLogBy = Val(txtMultLogBy.Text)
        ' Blank, zero or negative multipliers fall back to 10 for the log and 1 for the curve.
        If MultLogBy <= 0 Then MultLogBy = 10
        MultCurveBy = Val(txtMultCurveBy.Text)
        If MultCurveBy <= 0 Then MultCurveBy = 1
        If UCase(CurrentExtension) = ".CSV" Then GetCSVdata() Else GetBWCurveData()
    End Sub

    Public Sub CmdCaptureData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCaptureData.Click
        Call CaptureData()
    End Sub


    Private Sub GetCSVarray()
        Dim strAryLine As String
        Dim reader As StreamReader
        Dim LineArrayUBound As Short
        Dim LineArrayIndex As Short
        On Error GoTo ErrChkCSV

        'Reads an entire file into a string and splits it into an array of lines
        reader = New StreamReader(DataSourceFile)
        strAryLine = reader.ReadToEnd
        reader.Close()
        strAryLines = Split(strAryLine, vbNewLine)

        'Reads each header and populates list of headers
        lstCSV_HeaderList.Items.Clear()
        'Splits a comma delimited string into an array of strings
        strAryWords = Split(strAryLines(0), ",")
        ' Column 0 holds depth, so it is not offered as a curve header.
        LineArrayUBound = CShort(UBound(strAryWords))
        For LineArrayIndex = 0 To LineArrayUBound
            'Sends each header to a list
            If LineArrayIndex <> 0 Then lstCSV_HeaderList.Items.Add(strAryWords(LineArrayIndex))
        Next LineArrayIndex
        Exit Sub

ErrChkCSV: MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        ' No lines from an earlier file are left for GetCSVdata.
        strAryLines = Nothing
    End Sub

    ''' <summary>
    ''' Builds preview and plot points from the CSV column named CurrentHeader. Point 0 starts the
    ''' curve and the point after the last sample closes it.
    ''' </summary>
    Private Sub GetCSVdata()
        Dim lItem As Short
        Dim strLineItem As String
        Dim ValueItem As String
        Dim HeaderColumn As Short
        On Error GoTo ErrCSVGetData
        
        ' Cleared so points from a longer earlier curve do not remain beyond the new closing
        ' point.
        Array.Clear(YPt, 0, YPt.Length)
        Array.Clear(XPt, 0, XPt.Length)
        Array.Clear(PreviewX, 0, PreviewX.Length)
        Array.Clear(PreviewY, 0, PreviewY.Length)
        cmbViewData.Items.Clear()
        'Set File Begin Values
        PreviewX(0) = 0
        PreviewY(0) = MinDepth
        XPt(0) = XOffset + ColumnOffset
        YPt(0) = 0
        ColumnWidthFactor = DrawnColumnWidth()

        'Get Array of All values in CSV file 
        NumSamp = 0
        GetCSVarray()
        If strAryLines Is Nothing Then Exit Sub

        'Sets Number of Samples to total number of lines in file
        NumSamp = UBound(strAryLines)
        'Splits comma delimited string into array and loads each line of array
        strAryWords = Split(strAryLines(0), ",")
        For lItem = 0 To CShort(UBound(strAryWords))
            'Finds column with Header label that matches user specified header
            'This maps column number for each sampled data line in loop below
            If Trim(strAryWords(lItem)) = Trim(CurrentHeader) Then
                HeaderColumn = lItem
                GoTo GotHeadCol
            End If
        Next lItem
        'False if no header or if header name does not match value in file
        MsgBox("The current Curve Header was not found in the CSV file.  This Curve Header must match one in the CSV file exactly.  Make sure there are no quotes, commas, slashes, or other special characters in the CSV file Headers.")
        Exit Sub

GotHeadCol:
        ' A file ending in a newline leaves an empty string as the last element, which ends the
        ' samples, as any empty line does.
        For lItem = 1 To UBound(strAryLines)
            If Trim(strAryLines(lItem)) = "" Then NumSamp = lItem - 1 : Exit For
            NumSamp = lItem
            strAryWords = Split(strAryLines(lItem), ",")
            'Sets depth value as first value in column one.
            strLineItem = strAryWords(0)
            ' Non-numeric cells become 0.
            ValueItem = Val(strAryWords(HeaderColumn))
            ' The view list is filled only while the form is shown, so CaptureData can also run
            ' with the form hidden.
            If Me.Visible Then
                cmbViewData.Items.Add(strLineItem & "  " & ValueItem)
                If lItem = 1 Then cmbViewData.Text = strLineItem & "  " & ValueItem
            End If
            PreviewX(NumSamp) = CSng(ValueItem)
            Dim TVDi As Short
            If DoTVD = True Then
                For TVDi = 1 To NumTVD + 1
                    ' Linear interpolation of TVD between the two survey stations that bracket the
                    ' sample's MD. With stations MD 1000 at TVD 950 and MD 1100 at TVD 1040, a
                    ' sample at 1050 is 0.5 of the way, giving 950 + 90 * 0.5 = 995. The loop
                    ' reads MDSrv(NumTVD + 2), so the survey arrays need that many entries. A
                    ' depth outside every interval leaves this sample's PreviewY and YPt at the 0
                    ' set by Array.Clear.
                    If Val(strLineItem) >= MDSrv(TVDi) And Val(strLineItem) <= MDSrv(TVDi + 1) Then
                        MDDiff = MDSrv(TVDi + 1) - MDSrv(TVDi)
                        NumDivide = Val(strLineItem) - MDSrv(TVDi)
                        MDiffPercent = NumDivide / MDDiff
                        TVDiff = TVDSrv(TVDi + 1) - TVDSrv(TVDi)
                        AddtoTVD = TVDiff * MDiffPercent
                        TVDInterp = TVDSrv(TVDi) + AddtoTVD
                        PreviewY(NumSamp) = TVDInterp
                        ' Depth maps to a negative Y so deeper samples plot lower, in hundredths
                        ' of a depth unit scaled by MultVert. With depth 1500, MultSamp 1,
                        ' MinDepth 1000 and MultVert 1, YPt is (1500 - 1000) * -0.01 = -5.
                        YPt(NumSamp) = (((TVDInterp * MultSamp) - MinDepth) * -0.01) * MultVert
                        Exit For
                    End If
                Next TVDi
            Else
                PreviewY(NumSamp) = CSng(Val(strLineItem))
                YPt(NumSamp) = ((((Val(strLineItem) * MultSamp) - MinDepth) * -0.01) * MultVert)
            End If

            ' The value is taken as a percentage of the column width. With value 25,
            ' MultCurveBy 2 and width factor 1, XPt is XOffset + 0.5.
            XPt(NumSamp) = XOffset + ColumnOffset + (CDbl(ValueItem) * MultCurveBy * 0.01 * ColumnWidthFactor)
            ' X is capped at the column width to the right of XOffset plus ColumnOffset, so a
            ' large multiplier cannot push the curve past its column.
            If XPt(NumSamp) > (XOffset + ColumnOffset + ColumnWidthFactor) Then
                XPt(NumSamp) = XOffset + ColumnOffset + ColumnWidthFactor 'Trap for MultCurveBy or Line Multiplier Error
                ActualXValue(NumSamp) = ValueItem
            End If
        Next lItem

        'Closes curve back to the column's left edge with Low Scale Limit and zero depth corresponding to base column.
        lItem = NumSamp + 1
        PreviewX(lItem) = 0
        PreviewY(lItem) = MaxScale
        XPt(lItem) = XOffset + ColumnOffset '*** this pulls X position back to the column's left edge to close array.
        YPt(lItem) = MaxYCoord

        Exit Sub
ErrCSVGetData: MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Private Sub cmdClearGroupTaxa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClearGroupTaxa.Click
		lstTaxaInGroup.Items.Clear()
	End Sub
	
	Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
		Dim A As Short
		For A = 0 To lstTaxaInGroup.Items.Count - 1
			If lstTaxaInGroup.GetSelected(A) = True Then
				lstTaxaInGroup.Items.RemoveAt(A)
				Exit For
			End If
		Next A		
	End Sub	

	Private Sub cmdDrawCurveNow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDrawCurveNow.Click
		Call DrawCurveNow
		EntityType = "Abundance Column"
		mycallerTaxonCurve.doSmth1.Invoke()
	End Sub

	Private Sub cmdLastX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLastX.Click
		txtXCoord.Text = CStr(LastX)
	End Sub
		
	Public Sub LoadExistingCurves()
	    Dim LineRead As String
	    Dim strAryWords() As String
	    Dim AllTaxaFromDefs As StreamReader
	    'Set up existing definitions array
	    On Error GoTo ErrLoadExistingCurvList
	    AllTaxaFromDefs = New StreamReader(TaxonDefinitionsFolder & "Taxon Definitions.CSV")
	    cmbExistingCurves.Items.Clear()
	    ' The title row is passed over, as WriteDefinitionInCSV does.
	    LineRead = AllTaxaFromDefs.ReadLine()
	    Do While AllTaxaFromDefs.Peek <> -1
	        LineRead = AllTaxaFromDefs.ReadLine()
	        strAryWords = LineRead.Split(",")
	        If Trim(strAryWords(0)) <> "" Then cmbExistingCurves.Items.Add(strAryWords(0))
	    Loop
	    AllTaxaFromDefs.Close()
	    Exit Sub
ErrLoadExistingCurvList: MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
	End Sub
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo ErrSaveTaxaDefinitions
		
		mycallerTaxonCurve.dgvMainTemplate.Rows(CurrentRow).Cells(2).Value = cmbExistingCurves.Text
		mycallerTaxonCurve.dgvMainTemplate.Rows(CurrentRow).Cells(3).Value = txtSourceFile.Text
		CurrentHeader = cmbExistingCurves.Text
		DataSourceFile = txtSourceFile.Text
		CurrentSourceFile = Trim(txtSourceFile.Text)		
		If Trim(CurrentHeader) = vbNullString Then
			MsgBox("You must enter a Header to save curve attributes. Hit Cancel if you don't want to do this.")
			Exit Sub
		End If		
		If Trim(DataSourceFile) = vbNullString Then
			MsgBox("You must define a Source File to Exit and Save. Hit Cancel if you don't want to do this.")
			Exit Sub
		End If
		SaveFailed = False
		Call WriteDefinitionInCSV()
		' A failed save has shown its message; the form stays open with the settings.
		If SaveFailed Then Exit Sub
		Call WriteCurveAttributes()
		If chkSaveAsDefault.Checked Then Call WriteDefaultCurveAttributes
		' Hidden rather than closed. It is reached only after a successful save; an error leaves
		' the form open.
		Me.Hide()
		Exit Sub
				
ErrSaveTaxaDefinitions:
		MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & " Saving Taxon Definitions")
	End Sub
	Private Sub cmdViewDataFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdViewDataFile.Click
		Dim retval As Double
		DataSourceFile = txtSourceFile.Text
		' WordPad opens the file; Notepad only when WordPad cannot be started.
		On Error GoTo UseNotepad
		retval = Shell("Write """ & DataSourceFile & """", AppWinStyle.NormalFocus)
		Exit Sub
UseNotepad:
		Call Process.Start("notepad.exe", DataSourceFile)
	End Sub
	Private Sub lstCSV_HeaderList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCSV_HeaderList.SelectedIndexChanged
		Dim N As Short
		For N = 0 To lstCSV_HeaderList.Items.Count - 1
			If lstCSV_HeaderList.GetSelected(N) = True Then GoTo FoundHeader
		Next N
FoundHeader: 
		cmbExistingCurves.Text = CStr(lstCSV_HeaderList.SelectedItem)
		CurrentHeader = cmbExistingCurves.Text
        ' Loads the saved attributes of the chosen CSV column, if it has a definition row.
        Call ReadDefinitionInCSV()
    End Sub
End Class
