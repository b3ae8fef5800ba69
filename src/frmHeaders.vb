' Lets the user pick a well data file, copies up to eight header lines from it into the form, and
' saves or restores those settings as a tagged definition file. Browsing sets the shared
' DataSourceFile and then calls LoadWellHeaderInfo, which fills both the eight text boxes and the
' shared WellHeaderInfo array. OK records the choice in the caller's grid row and writes the
' definition file through WriteHeaderAttributes before closing. ReadHeaderAttributes parses that
' file back, and section order matters: the header-text section checks optHeaderAuto, which the
' writer places earlier.
Option Strict Off
Option Explicit On
Friend Class frmHeaders
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Must be set before OK is clicked, because cmdOK_Click writes into this form's
	''' dgvMainTemplate at row CurrentRow.
	''' </summary>
	Public mycallerHeaders As FrmBugCAD
	Dim HeaderIsAuto As Boolean
	
	Private Sub cmdBrowse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse.Click
		
		
		LastDepth = 0
		On Error GoTo PROC_ERR

		OpenFileDialog1.Filter = "ElnoNia Data Files (*.BWD)|*.bwd|" & "ElnoNia DEF Files (*.DEF)|*.def|" & "ElnoNia DEN Files (*.DEN)|*.den"
		OpenFileDialog1.FileName = Nothing
		
		' Prefer the user's default data folder and fall back to DataFolder when it is blank.
		If DefaultDataFolder <> "" Then
			OpenFileDialog1.InitialDirectory = DefaultDataFolder
		Else
			OpenFileDialog1.InitialDirectory = DataFolder
		End If

		' Cancelling leaves the text box and the shared file name unchanged.
		If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		txtSourceFile.Text = OpenFileDialog1.FileName
		DataSourceFile = OpenFileDialog1.FileName
		' The extension is the 3 characters after the last dot in the full path, e.g.
		' "C:\Data.1\W1.bwd" gives "bwd".
		IInstr = InStrRev(DataSourceFile, ".")
		CurrentExtension = Mid(DataSourceFile, IInstr + 1, 3)

		Dim tempFile As New System.IO.FileInfo(OpenFileDialog1.FileName)
		MainWellHeaderCaption = tempFile.Name

		' The caption is the file name up to its first dot, e.g. "W1.final.bwd" gives "W1".
		IInstr = InStr(MainWellHeaderCaption, ".")
		MainWellHeaderCaption = MainWellHeaderCaption.Substring(0, IInstr - 1)

		LoadWellHeaderInfo()
		' Set after loading, so it replaces any WellPrefix fallback that LoadWellHeaderInfo put
		' into an empty box.
		txtBigWellHeader.Text = MainWellHeaderCaption
		
		Exit Sub
PROC_ERR: 
		
		' FileClose with no arguments closes files opened by number through the VB file functions.
		FileClose()
		' Error 32755 is passed over silently, and any other error is reported with the chosen
		' path.
		If Err.Number <> 32755 Then
			MsgBox("Error Browsing for Header file " & DataSourceFile & ". " & CStr(Err.Number) & " - " & ErrorToString(Err.Number))
		End If
	End Sub
	
	Private Sub cmdBWWellInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBWWellInfo.Click
		Image1.Image = Nothing
	End Sub
	
	Private Sub cmdLoadHeaderInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoadHeaderInfo.Click
		LoadWellHeaderInfo()
	End Sub
	
	Sub LoadWellHeaderInfo()
		Dim TempString As String

		
		On Error GoTo PROC_ERR

        ' A missing file returns quietly, leaving the boxes and the array as they were.
        If Not System.IO.File.Exists(DataSourceFile) Then
            Exit Sub
        End If
		' Cleared first so entries from an earlier, longer header do not survive a shorter one.
		Array.Clear(WellHeaderInfo, 0, WellHeaderInfo.Length)

		If txtBigWellHeader.Text = "" Then
			txtBigWellHeader.Text = WellPrefix
		End If
		
		Dim objReader As System.IO.StreamReader
		
		objReader = System.IO.File.OpenText(DataSourceFile)
		
		' The first line is discarded, so the header starts on the second line.
		TempString = objReader.ReadLine()
		TempString = objReader.ReadLine()
		
		
		' E.g. "@DATA" or " @DATA" ends the header. Past end of file ReadLine gives Nothing, and
		' Left of Nothing is "", so a short file fills the remaining boxes with empty text instead
		' of stopping.
		If Strings.Left(TempString, 1) = "@" Or Strings.Left(TempString, 2) = " @" Then GoTo ERR_EXIT
		txtWellHeaderInfo1.Text = TempString
		WellHeaderInfo(0) = TempString
		
		TempString = objReader.ReadLine()
		If Strings.Left(TempString, 1) = "@" Or Strings.Left(TempString, 2) = " @" Then GoTo ERR_EXIT
		txtWellHeaderInfo2.Text = TempString
		WellHeaderInfo(1) = TempString
		
		TempString = objReader.ReadLine()
		If Strings.Left(TempString, 1) = "@" Or Strings.Left(TempString, 2) = " @" Then GoTo ERR_EXIT
		txtWellHeaderInfo3.Text = TempString
		WellHeaderInfo(2) = TempString
		
		TempString = objReader.ReadLine()
		If Strings.Left(TempString, 1) = "@" Or Strings.Left(TempString, 2) = " @" Then GoTo ERR_EXIT
		txtWellHeaderInfo4.Text = TempString
		WellHeaderInfo(3) = TempString
		
		TempString = objReader.ReadLine()
		If Strings.Left(TempString, 1) = "@" Or Strings.Left(TempString, 2) = " @" Then GoTo ERR_EXIT
		txtWellHeaderInfo5.Text = TempString
		WellHeaderInfo(4) = TempString
		
		TempString = objReader.ReadLine()
		If Strings.Left(TempString, 1) = "@" Or Strings.Left(TempString, 2) = " @" Then GoTo ERR_EXIT
		txtWellHeaderInfo6.Text = TempString
		WellHeaderInfo(5) = TempString
		
		TempString = objReader.ReadLine()
		If Strings.Left(TempString, 1) = "@" Or Strings.Left(TempString, 2) = " @" Then GoTo ERR_EXIT
		txtWellHeaderInfo7.Text = TempString
        WellHeaderInfo(6) = TempString
		
		TempString = objReader.ReadLine()
        If Strings.Left(TempString, 1) = "@" Or Strings.Left(TempString, 2) = " @" Then GoTo ERR_EXIT
		txtWellHeaderInfo8.Text = TempString
        WellHeaderInfo(7) = TempString

' Both the early stop and a full eight-line read arrive here so that the reader is closed.
ERR_EXIT: 

		objReader.Close()
		
		Exit Sub
PROC_ERR: 
		
		MsgBox(CStr(Err.Number) & "- " & ErrorToString(Err.Number) & "Loading Well Header Info")
		
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Image1.Image = Nothing
		
		'keep track of selected curve type in dgv
		mycallerHeaders.dgvMainTemplate.Rows(CurrentRow).Cells(2).Value = "Well Header"
        ' Column 2 marks the row type and column 3 holds the source path. Both are written before
        ' the definition file, so the grid is updated even if writing fails.
        mycallerHeaders.dgvMainTemplate.Rows(CurrentRow).Cells(3).Value = DataSourceFile
		
		WriteHeaderAttributes()
		Me.Close()
		
	End Sub
	
	''' <summary>
	''' Writes one tag line followed by its value line or lines. ReadHeaderAttributes depends on
	''' these exact tag strings.
	''' </summary>
	Sub WriteHeaderAttributes()
		
		Dim objWriter As System.IO.StreamWriter
		
		On Error GoTo PROC_ERR
		
		' Uses the text box rather than the dialog result, so a path typed by hand is honoured.
		DataSourceFile = Trim(txtSourceFile.Text)
        WellPrefix = System.IO.Path.GetFileName(DataSourceFile)
		
		IInstr = InStr(WellPrefix, ".")
		' A file name with no dot writes nothing and leaves the previous definition file in place.
		If IInstr = 0 Then Exit Sub
		WellPrefix = WellPrefix.Substring(0, IInstr - 1)

		' E.g. "C:\Data\W1.bwd" gives DefinitionsFolder & "W1 Well Header.CRV". The folder is
		' joined directly, so it needs its own trailing separator.
		DefinitionFile = DefinitionsFolder & WellPrefix & " Well Header.CRV"
		objWriter = New System.IO.StreamWriter(DefinitionFile)
		
		objWriter.WriteLine("[X coordinate]")
		objWriter.WriteLine("[Source File]")
		objWriter.WriteLine(txtSourceFile.Text)
		objWriter.WriteLine("[Big Well Header]")
		
		' A source named "Default.*" gets a blank big header, which the reader turns back into
		' WellPrefix.
		If DefinitionFile = DefinitionsFolder & "Default Well Header.CRV" Then
			objWriter.WriteLine(" ")
		Else
			If Trim(txtBigWellHeader.Text) = "" Then
				txtBigWellHeader.Text = WellPrefix
			End If
			objWriter.WriteLine(txtBigWellHeader.Text)
		End If
		
		objWriter.WriteLine("[txtFontSize]")
		objWriter.WriteLine(txtFontSize.Text)
		objWriter.WriteLine("[optHeaderAuto]")
		' Booleans are written as "True" or "False", which the reader compares literally.
		objWriter.WriteLine(optHeaderAuto.Checked)
		objWriter.WriteLine("[optHeaderManual]")
		objWriter.WriteLine(optHeaderManual.Checked)
		objWriter.WriteLine("[Well Header Text]")
		objWriter.WriteLine(txtWellHeaderInfo1.Text)
		objWriter.WriteLine(txtWellHeaderInfo2.Text)
		objWriter.WriteLine(txtWellHeaderInfo3.Text)
		objWriter.WriteLine(txtWellHeaderInfo4.Text)
		objWriter.WriteLine(txtWellHeaderInfo5.Text)
		objWriter.WriteLine(txtWellHeaderInfo6.Text)
		objWriter.WriteLine(txtWellHeaderInfo7.Text)
		objWriter.WriteLine(txtWellHeaderInfo8.Text)
		objWriter.WriteLine("[End Well Header Text]")
		objWriter.WriteLine("[txtMainHeaderTxtSize]")
		objWriter.WriteLine(txtMainHeaderTxtSize.Text)
		objWriter.WriteLine("[chkIncludeLogo]")
        ' The reader treats only a trimmed "1" as checked for the logo.
        objWriter.WriteLine(chkIncludeLogo.CheckState)
        objWriter.WriteLine("[chkSaveAsDefaultHeader]")
        objWriter.WriteLine(chkSaveAsDefaultHeader.CheckState)
        objWriter.Close()

		' Copied only after Close so that the default receives the complete file. Any earlier
		' default is overwritten.
		If chkSaveAsDefaultHeader.Checked Then
			System.IO.File.Copy(DefinitionFile, DefinitionsFolder & "Default Well Header.CRV", True)
		End If
		
		
		Exit Sub
PROC_ERR: 
		
		MsgBox("Error Writing Header Attributes. " & CStr(Err.Number) & " - " & ErrorToString(Err.Number))
		
	End Sub
	
	''' <summary>
	''' Uses the default definition file when none is set, skips lines that match no tag, and lets
	''' each recognised tag consume the value lines after it.
	''' </summary>
	Sub ReadHeaderAttributes()
		Dim TempString As String
		Dim objReader As System.IO.StreamReader
		
		On Error GoTo PROC_ERR
		
		If Trim(DefinitionFile) = "" Then
			DefinitionFile = DefinitionsFolder & "Default Well Header.CRV"
        End If
		
        If Not System.IO.File.Exists(DefinitionFile) Then Exit Sub
		
        objReader = System.IO.File.OpenText(DefinitionFile)

		' Because every tag reads its own values, a value line is normally never tested as a tag.
		Do While objReader.Peek <> -1
			TempString = objReader.ReadLine()
			Select Case TempString
				Case "[X coordinate]"
					TempString = objReader.ReadLine()
				Case "[Source File]"
					TempString = objReader.ReadLine()
					txtSourceFile.Text = TempString
				Case "[Big Well Header]"
					TempString = objReader.ReadLine()
					txtBigWellHeader.Text = TempString
					MainWellHeaderCaption = TempString
					' A blank stored caption falls back to WellPrefix, matching the blank the
					' writer stores for the default file.
					If Trim(MainWellHeaderCaption) = "" Then
						txtBigWellHeader.Text = WellPrefix
						MainWellHeaderCaption = WellPrefix
					End If
				Case "[txtFontSize]"
					TempString = objReader.ReadLine()
					txtFontSize.Text = TempString
					' Val gives 0 for text that is not numeric.
					CurrentTextHeight = Val(TempString)
				Case "[optHeaderAuto]"
					TempString = objReader.ReadLine()
					If TempString = "True" Then
						optHeaderAuto.Checked = True
					Else
						optHeaderAuto.Checked = False
					End If
				Case "[Well Header Text]"
					' In auto mode the lines are reloaded from DataSourceFile, not from the path
					' just read. The eight stored lines are then skipped as lines that match no
					' tag.
					If optHeaderAuto.Checked Then
						LoadWellHeaderInfo()
					Else
						TempString = objReader.ReadLine()
						txtWellHeaderInfo1.Text = TempString
						WellHeaderInfo(0) = TempString
						
						TempString = objReader.ReadLine()
						txtWellHeaderInfo2.Text = TempString
						WellHeaderInfo(1) = TempString
						
						TempString = objReader.ReadLine()
						txtWellHeaderInfo3.Text = TempString
						WellHeaderInfo(2) = TempString
						
						TempString = objReader.ReadLine()
						txtWellHeaderInfo4.Text = TempString
						WellHeaderInfo(3) = TempString
						
						TempString = objReader.ReadLine()
						txtWellHeaderInfo5.Text = TempString
						WellHeaderInfo(4) = TempString
						
						TempString = objReader.ReadLine()
						txtWellHeaderInfo6.Text = TempString
						WellHeaderInfo(5) = TempString
						
						TempString = objReader.ReadLine()
						txtWellHeaderInfo7.Text = TempString
                        WellHeaderInfo(6) = TempString

						TempString = objReader.ReadLine()
						txtWellHeaderInfo8.Text = TempString
                        WellHeaderInfo(7) = TempString
					End If
				Case "[optHeaderManual]"
					TempString = objReader.ReadLine()
					If TempString = "True" Then
						optHeaderManual.Checked = True
					Else
						optHeaderManual.Checked = False
					End If
				Case "[txtMainHeaderTxtSize]"
					TempString = objReader.ReadLine()
					txtMainHeaderTxtSize.Text = TempString
					HeaderFontSize = Val(TempString)
				Case "[chkIncludeLogo]"
                    TempString = objReader.ReadLine()
                    If Trim(TempString) = "1" Then
                        chkIncludeLogo.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        chkIncludeLogo.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
				Case "[chkSaveAsDefaultHeader]"
                    TempString = objReader.ReadLine()
                    ' The stored integer is assigned directly as the CheckState.
                    chkSaveAsDefaultHeader.CheckState = CInt(TempString)
			End Select
		Loop 
        objReader.Close()
		
		Exit Sub
PROC_ERR: 
		MsgBox(CStr(Err.Number) & " - " & ErrorToString(Err.Number))
		
	End Sub
	
	Private Sub cmdViewDataFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdViewDataFile.Click
		DataSourceFile = txtSourceFile.Text
		' Opens whatever path the text box currently holds, even if it was never loaded.
		System.Diagnostics.Process.Start("notepad.exe", DataSourceFile)
	End Sub
End Class
