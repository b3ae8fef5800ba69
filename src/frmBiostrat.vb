' Lets the user pick a depth-marked data file, turns its biostratigraphic tops or secondary
' comments into positioned text labels in shared arrays, and saves or restores the column's
' display settings in a .CRV definition file. DrawBiostrat scans for lines starting with "@" and,
' for each, reads the lines that follow until it takes one label from a "!" line or a "SEC" line,
' depending on the selected option button. The draw button runs DrawBiostrat and then invokes the
' caller form's doSmth1 delegate. The OK button copies the header and source path into the
' caller's grid row CurrentRow and writes the definition file. ReadBiostratAttributes loads that
' file back through the same bracketed keys.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem

Friend Class frmBiostrat
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Must be assigned before Draw or OK is clicked, because both handlers dereference it.
	''' </summary>
	Public myCallerBiostrat As FrmBugCAD
	Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click
		LastDepth = 0
		On Error GoTo ErrHandler

		'----- Reset common dialog
		OpenFileDialog1.Filter = "ElnoNia BWD Files (*.BWD)|*.bwd|ElnoNia DEF Files (*.DEF)|*.def|ElnoNia DEN Files (*.DEN)|*.den|Text Files (*.TXT)|*.txt|Comma Delimited (*.CSV)|*.csv"
		OpenFileDialog1.FileName = vbNullString

		' A non-empty DefaultDataFolder takes priority over DataFolder as the dialog's starting
		' folder.
		If DefaultDataFolder <> "" Then OpenFileDialog1.InitialDirectory = DefaultDataFolder Else OpenFileDialog1.InitialDirectory = DataFolder

		'----- Show "Open" dialog box; a cancelled dialog keeps the current file
		If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub

		'----- Load file name
		txtSourceFile.Text = OpenFileDialog1.FileName
		DataSourceFile = OpenFileDialog1.FileName

		' Path.GetExtension keeps the leading dot, e.g. ".bwd".
		CurrentExtension = System.IO.Path.GetExtension(DataSourceFile)
		Exit Sub

ErrHandler:
		' FileClose with no arguments closes every file opened through VB file numbers.
		Microsoft.VisualBasic.FileSystem.FileClose()

		'----- User pressed the Cancel button
		If Err.Number = 32755 Then Exit Sub

		MsgBox("Error opening or reading " & DataSourceFile & ". " & Err.Number & " - " & Err.Description)
	End Sub

	Public Sub DrawBiostrat()
		'Code to draw Biostrat column.
		Dim ReadLine As String
		Dim LineLength As Short
		Dim Depth As String 'Top Depth
		Dim Index As Integer
		Dim biostrat As System.IO.StreamReader


		On Error GoTo ErrHandler
		' A zero MultSamp would give every label the same Y, so it falls back to 1.
		If MultSamp = 0 Then MultSamp = 1

		CurrentHeader = txtHeader.Text
		CurrentTextColorIndex = CInt(VB.Val(txtBiostratTextColor.Text))

		If CurrentColumnWidth < 0.5 Then CurrentColumnWidth = 3

		' Each draw rebuilds XPt, YPt and BiostratArray from index 0.
		BiostratArray_Count = 0
		If Not System.IO.File.Exists(DataSourceFile) Then
			MsgBox("Data source file not found: " & DataSourceFile)

		Else 'Source file exists - draw template

			biostrat = New System.IO.StreamReader(DataSourceFile)
			Do While biostrat.Peek <> -1
				ReadLine = biostrat.ReadLine()
				' Blank lines and the "..." end line are skipped; only a line beginning with "@"
				' starts a depth marker.
				If Microsoft.VisualBasic.Trim$(ReadLine & vbNullString) <> vbNullString And Microsoft.VisualBasic.Trim$(ReadLine & vbNullString) <> "..." And VB.Left(ReadLine, 1) = "@" Then 'Top marker
					'-- Top marker found
					Dim TextTop As String = ""

					'Find text after top depth and before =
					LineLength = VB.InStr(ReadLine, "-")
					' Depth is the text between "@" and the first "-". For "@1234.5-x", "-" is at
					' position 8, so Mid(ReadLine, 2, 6) gives "1234.5". Without a dash, five
					' characters are taken from position 2.
					If LineLength = 0 Then 'No "-" character in DEPTH marker
						Depth = Microsoft.VisualBasic.Mid(ReadLine, 2, 5)
					Else
						Depth = Microsoft.VisualBasic.Mid(ReadLine, 2, LineLength - 2)
					End If

					' The marker line itself enters this loop, since it begins with "@". Reading
					' stops at a line starting with ".", at "...", or at end of file.
					Do While VB.Left(ReadLine, 1) <> "."
						If Microsoft.VisualBasic.Trim$(ReadLine & vbNullString) = "..." Then Exit Do 'Reached end of data file
						ReadLine = biostrat.ReadLine()
						If ReadLine Is Nothing Then Exit Do 'End of file without a closing line
						If Microsoft.VisualBasic.Trim$(ReadLine & vbNullString) = vbNullString Then ReadLine = "blank"
						'Check to see if reading from primary tops or secondary comments
						If VB.Left(ReadLine, 1) = "!" And optPrimaryTops.Checked Then TextTop = Trim(VB.Mid(ReadLine, 2))
						If UCase(VB.Left(ReadLine, 3)) = "SEC" And optSecondaryComments.Checked Then TextTop = Trim(VB.Mid(ReadLine, 19))

						If TextTop <> "" Then 'Biostrat data found; array contains biostrat tops or data to read from secondary text file
							' XPt is written before the range checks. A marker that is rejected
							' leaves this slot to be overwritten by the next accepted one.
							XPt(BiostratArray_Count) = XOffset + 0.1 'Put text just to right of column centerline

							If DoTVD = True Then
								For Index = 1 To NumTVD + 1 'Collect TVD values for each MD
									' Finds the survey interval holding the measured depth and
									' interpolates linearly. With MD 1000 to 1100, TVD 950 to 1040
									' and Depth 1050: the fraction is 50/100 = 0.5, TVDiff is 90,
									' and TVDInterp is 995. The label becomes " 995 [1050] text",
									' with Str adding the leading space.
									If VB.Val(Depth) >= MDSrv(Index) And VB.Val(Depth) <= MDSrv(Index + 1) Then
										MDDiff = MDSrv(Index + 1) - MDSrv(Index)
										NumDivide = VB.Val(Depth) - MDSrv(Index)
										MDiffPercent = NumDivide / MDDiff 'Percent of marker between two MDs
										TVDiff = TVDSrv(Index + 1) - TVDSrv(Index)
										AddtoTVD = TVDiff * MDiffPercent 'MD at TVD1 plus AddtoTVD = TVD for MD
										TVDInterp = TVDSrv(Index) + AddtoTVD 'Interpolated TVD
										Dim tempbio As String = Str(TVDInterp) & " [" & Depth & "] " & TextTop

										Xval = XOffset + 0.1
										' Deeper values give more negative Y. This branch adds no
										' half-text-height offset, unlike the measured-depth
										' branch.
										Yval = ((TVDInterp * MultSamp - MinDepth) * -0.01 * MultVert) - ShiftWellValue
										RotateHeader = False
										JustifyMode = "Left"
										YPt(BiostratArray_Count) = Yval
										BiostratArray(BiostratArray_Count) = tempbio
										BiostratArray_Count = BiostratArray_Count + 1
										' Leaves the marker after its first label. The outer loop
										' then skips the marker's remaining lines, because they
										' don't start with "@".
										GoTo exitsub
									End If
								Next
							Else 'Not DoTVD
								' A depth past MaxScale ends this marker. A depth below MinScale
								' keeps reading to the "." line without adding anything.
								If VB.Val(Depth) > MaxScale Then Exit Do
								If VB.Val(Depth) >= MinScale Then
									' Worked example with Depth 1500, MultSamp 1, MinDepth 1000,
									' MultVert 1, text height 0.1 and shift 0: (1500 - 1000) ×
									' -0.01 = -5, plus 0.05, gives -4.95.
									YPt(BiostratArray_Count) = (VB.Val(Depth) * MultSamp - MinDepth) * -0.01 * MultVert + CurrentTextHeight / 2 - ShiftWellValue
									BiostratArray(BiostratArray_Count) = Depth & " - " & TextTop
									BiostratArray_Count = BiostratArray_Count + 1
									' TickYval is not multiplied by MultVert and is not shifted.
									TickYval = (VB.Val(Depth) * MultSamp - MinDepth) * -0.01
									Exit Do
								End If
							End If
						End If
					Loop
				End If
exitsub:
			Loop
			biostrat.Close()
			' LastX lets cmdLastX copy this column's X into the coordinate box.
			LastX = XOffset
			Me.Hide()
		End If
		Exit Sub

ErrHandler:
		If biostrat IsNot Nothing Then biostrat.Close()
		' Depth in the message is the last depth parsed before the error.
		MsgBox("Error drawing Biostrat column. " & Err.Number & " - " & Err.Description & " Sample: " & Depth)
	End Sub

	Private Sub cmdDrawBiostrat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDrawBiostrat.Click
		DrawBiostrat()
		' The delegate runs even when the data file was missing. In that case BiostratArray_Count
		' is 0.
		EntityType = "Biostrat"
		myCallerBiostrat.doSmth1.Invoke()
	End Sub

	Private Sub cmdLastX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLastX.Click
		txtXCoord.Text = CStr(LastX)
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		If txtHeader.Text = "" Then
			MsgBox("Header required!")
			Exit Sub
		End If

		CurveHeader = txtHeader.Text

		' Grid column 2 holds the header and column 3 the data source path for the current row.
		myCallerBiostrat.dgvMainTemplate.Rows(CurrentRow).Cells(2).Value = txtHeader.Text
		CurrentHeader = txtHeader.Text

		myCallerBiostrat.dgvMainTemplate.Rows(CurrentRow).Cells(3).Value = txtSourceFile.Text 'New data source file

		WriteBiostratAttributes()

		'Save biostrat attributes to default file
		If chkSaveAsDefaultBiostrat.Checked Then WriteDefaultBiostratAttributes()

		Me.Close()
	End Sub

	Public Sub WriteBiostratAttributes() 'Write attributes to definition file

		On Error GoTo ErrHandler

		' WellPrefix is the file name up to its first dot, so "W1.v2.bwd" gives "W1". A name with
		' no dot writes nothing.
		WellPrefix = System.IO.Path.GetFileName(DataSourceFile)

		IInstr = VB.InStr(WellPrefix, ".")
		If IInstr = 0 Then Exit Sub 'Check to see if there is an extension
		WellPrefix = WellPrefix.Substring(0, IInstr - 1)

		' cmdOK_Click sets CurveHeader and CurrentHeader to the same text. For "W1.bwd" with
		' header "Tops", the file is DefinitionsFolder & "W1 Tops.CRV". DefinitionsFolder is
		' concatenated directly, so it needs a trailing separator.
		If Trim(CurveHeader) = "" Then 'Initialize new component type
			DefinitionFile = DefinitionsFolder & "Default Biostrat.CRV"
		Else
			DefinitionFile = DefinitionsFolder & WellPrefix & " " & Trim(CurrentHeader) & ".CRV"
		End If

		' An existing definition file is overwritten.
		Dim WriteCRV As New System.IO.StreamWriter(DefinitionFile)

		' Each setting is a bracketed key line followed by one value line. ReadBiostratAttributes
		' matches these exact keys.
		WriteCRV.WriteLine("[X coordinate]")
		WriteCRV.WriteLine(txtXCoord.Text)

		WriteCRV.WriteLine("[txtBiostratColumnWidth]")
		WriteCRV.WriteLine(txtBiostratColumnWidth.Text)

		WriteCRV.WriteLine("[txtTextSize]")
		WriteCRV.WriteLine(txtTextSize.Text)

		WriteCRV.WriteLine("[txtHeader]")
		WriteCRV.WriteLine(CurveHeader)

		WriteCRV.WriteLine("[optPrimaryTops]")
		WriteCRV.WriteLine(optPrimaryTops.Checked)

		WriteCRV.WriteLine("[txtHeaderTextSize]")
		WriteCRV.WriteLine(txtHeaderTextSize.Text)

		WriteCRV.WriteLine("[txtBiostratTextColor]")
		WriteCRV.WriteLine(txtBiostratTextColor.Text)

		WriteCRV.WriteLine("[chkSaveAsDefaultBiostrat]")
		' CheckState is stored as its integer value and read back through Val.
		WriteCRV.WriteLine(CStr(chkSaveAsDefaultBiostrat.CheckState))

		WriteCRV.Close()
		Exit Sub

ErrHandler:
		MsgBox(Err.Number & " - " & Err.Description)
		If WriteCRV IsNot Nothing Then WriteCRV.Close()
	End Sub

	Public Sub WriteDefaultBiostratAttributes() 'Write attributes to default file

		On Error GoTo ErrHandler

		' The default file omits the chkSaveAsDefaultBiostrat key, so loading it leaves that
		' checkbox as it is.
		DefinitionFile = DefinitionsFolder & "Default Biostrat.CRV"

		Dim myDefaultFile As New System.IO.StreamWriter(DefinitionFile)

		myDefaultFile.WriteLine("[X coordinate]")
		myDefaultFile.WriteLine(txtXCoord.Text)

		myDefaultFile.WriteLine("[txtBiostratColumnWidth]")
		myDefaultFile.WriteLine(txtBiostratColumnWidth.Text)

		myDefaultFile.WriteLine("[txtTextSize]")
		myDefaultFile.WriteLine(txtTextSize.Text)

		myDefaultFile.WriteLine("[txtHeader]")
		myDefaultFile.WriteLine(CurveHeader)

		myDefaultFile.WriteLine("[optPrimaryTops]")
		myDefaultFile.WriteLine(optPrimaryTops.Checked)

		myDefaultFile.WriteLine("[txtHeaderTextSize]")
		myDefaultFile.WriteLine(txtHeaderTextSize.Text)

		myDefaultFile.WriteLine("[txtBiostratTextColor]")
		myDefaultFile.WriteLine(txtBiostratTextColor.Text)

		myDefaultFile.Close()
		Exit Sub

ErrHandler:
		MsgBox(Err.Number & " - " & Err.Description)
		If myDefaultFile IsNot Nothing Then myDefaultFile.Close()
	End Sub

	Public Sub ReadBiostratAttributes() 'Read default attributes
		Dim TextLine As String

		On Error GoTo ErrHandler
		If Trim(CurrentHeader) = "" Then Exit Sub 'Initialize new Biostrat column; return with no changes

		' Uses WellPrefix as it was last set, then falls back to the default file.
		DefinitionFile = DefinitionsFolder & WellPrefix & " " & Trim(CurrentHeader) & ".CRV"
		If Not System.IO.File.Exists(DefinitionFile) Then
			DefinitionFile = DefinitionsFolder & "Default Biostrat.CRV"
			If Not System.IO.File.Exists(DefinitionFile) Then
				Exit Sub 'No definition file; keep defaults
			End If
		End If

		Dim DefinitionReader As New System.IO.StreamReader(DefinitionFile)

		' Each recognised key consumes the next line as its value. Unrecognised lines are ignored.
		Do While DefinitionReader.Peek <> -1 'Read defaults file
			TextLine = DefinitionReader.ReadLine
			Select Case TextLine
				Case "[X coordinate]"
					TextLine = DefinitionReader.ReadLine
					' A zero or non-numeric X keeps the current XOffset and text box.
					If VB.Val(TextLine) = 0 Then Continue Do
					XOffset = VB.Val(TextLine) 'Read default x coordinate
					txtXCoord.Text = TextLine
				Case "[txtBiostratColumnWidth]"
					TextLine = DefinitionReader.ReadLine
					If VB.Val(TextLine) <> 0 Then ColumnWidth = VB.Val(TextLine) 'Apply width only if a value is given
					' The text is normalised through Val, so "2.5in" is shown as "2.5".
					txtBiostratColumnWidth.Text = CStr(VB.Val(TextLine))
				Case "[txtTextSize]"
					TextLine = DefinitionReader.ReadLine
					If VB.Val(TextLine) <> 0 Then CurrentTextHeight = VB.Val(TextLine) 'Apply text size only if a value is given
					txtTextSize.Text = TextLine
				Case "[txtBiostratTextColor]"
					TextLine = DefinitionReader.ReadLine
					txtBiostratTextColor.Text = TextLine
				Case "[txtHeader]"
					TextLine = DefinitionReader.ReadLine
					txtHeader.Text = TextLine 'Read Biostrat header
				Case "[optPrimaryTops]"
					TextLine = DefinitionReader.ReadLine
					' The statement after ":" belongs to the Else branch. Only the exact text
					' "True" selects primary tops.
					If TextLine = "True" Then optPrimaryTops.Checked = True Else optPrimaryTops.Checked = False : optSecondaryComments.Checked = True
				Case "[txtHeaderTextSize]"
					TextLine = DefinitionReader.ReadLine
					txtHeaderTextSize.Text = TextLine 'Read header text size
				Case "[chkSaveAsDefaultBiostrat]"
					TextLine = DefinitionReader.ReadLine
					chkSaveAsDefaultBiostrat.CheckState = CInt(VB.Val(TextLine))
			End Select
		Loop
		DefinitionReader.Close()
		Exit Sub

ErrHandler:
		' Error 53 (file not found) is silently ignored.
		If Not Err.Number = 53 Then 'File not found
			MsgBox(Err.Number & " - " & Err.Description)
		End If
	End Sub

	Private Sub cmdViewDataFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdViewDataFile.Click
		DataSourceFile = txtSourceFile.Text 'Use one to open
		On Error GoTo ErrHandler
		System.Diagnostics.Process.Start("notepad.exe", DataSourceFile)
		Exit Sub

ErrHandler:
		MsgBox("Error opening or reading " & DataSourceFile & ". " & Err.Number & Err.Description)
	End Sub

	Private Sub optSecondaryComments_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		txtHeader.Text = "Secondary Comments"
	End Sub

	Private Sub txtXCoord_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtXCoord.TextChanged
		' Keeps XOffset in step with the text box. Non-numeric text gives 0.
		XOffset = VB.Val(txtXCoord.Text)
	End Sub

	Private Sub optSecondaryComments_CheckedChanged(sender As Object, e As EventArgs) Handles optSecondaryComments.CheckedChanged
		' This runs on both check and uncheck. It only acts when the header is blank, and the
		' space colour evaluates to colour index 0 in DrawBiostrat.
		If VB.Left(Trim(txtHeader.Text), 1) = "" Then
			txtTextSize.Text = ".1"
			txtBiostratTextColor.Text = " "
		End If
	End Sub
End Class
