' A form for editing one chart column of depth-ranged label boxes. Each grid row holds shallow
' depth, deep depth, label text, back colour, hatch, text colour, text size, top and base line
' styles and a rotate flag. Rows come from three places: a saved definition (.CRV) file read by
' ReadLabelColumnAttributes, labels pulled from a depth-blocked source file by LoadBWfile, and
' colours matched by AutoColor from a lookup file. cmdOK writes the grid back to a definition
' file. DrawLabelColumn turns the rows into corner coordinates in the shared LabelBoxData array
' and sets header and frame values in shared globals, and then cmdLabelColumn hands control to the
' calling form. Most state lives in module-level globals shared with that caller, such as XOffset,
' CurrentHeader, DefinitionFile, CurrentRow and the scale values.
Imports System.IO
Imports System.Windows.Forms

Friend Class frmLabelColumn
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The owning main form. cmdOK writes the header and source path into row CurrentMainGridRow of
    ''' its dgvMainTemplate, and cmdLabelColumn invokes its doSmth1, so this field must be assigned
    ''' before either button is used.
    ''' </summary>
    Public mycallerLabelColumn As FrmBugCAD
    ''' <summary>
    ''' One copied grid row, cells 0 to 9 in order, filled by cmdRowCopy and written back by
    ''' cmdRowPaste. The values stay in place for the life of the form, so one copy can be pasted
    ''' into any number of rows.
    ''' </summary>
    Dim RowClipboard0, RowClipboard1, RowClipboard2, RowClipboard3, RowClipboard4, RowClipboard5, RowClipboard6, RowClipboard7, RowClipboard8, RowClipboard9 As String
    Dim SelStatus As Boolean
    ''' <summary>
    ''' LabelColumnWidth follows the width text box through Val, and every reader of it falls back
    ''' to 0.5 when the text is zero or not numeric. FromDepth and ToDepth hold the range of the row
    ''' DrawLabelColumn is working on, after filling and clipping.
    ''' </summary>
    Dim LabelColumnWidth, ToDepth, FromDepth, LabelBoxHeight, LabelBoxWidth, LabelBoxStart, RectangleHeight, HeaderTextHeight As Double
    Dim LabelText As String
    ''' <summary>
    ''' Path of the depth-blocked label source. It is set by the browse button, and by LoadBWfile
    ''' from the text box or, when that is blank, from DataSourceFile.
    ''' </summary>
    Dim BW_AgeZoneSource As String
    ''' <summary>
    ''' Set through Val from the combo text, and from the file, where a blank value gives 20. The
    ''' writers save Val(cmbLineWeights.Text) directly rather than this field.
    ''' </summary>
    Dim UserLineWeight As Integer
    ''' <summary>
    ''' Updated on every CellMouseEnter. These hold -1 when the pointer is over a header cell.
    ''' </summary>
    Private CurrentGridCol As Integer
    Private CurrentGridRow As Integer

    ''' <summary>
    ''' Assigns only the shared Rect* values for the column outline: left edge at XOffset, top at
    ''' Tier1BoxHt shifted by ShiftWellValue, height down to MaxYCoord, and width LabelColumnWidth.
    ''' 999 is the same hatch colour value DrawLabelColumn uses for a blank back colour. It draws
    ''' nothing itself, and DrawLabelColumn calls it last.
    ''' </summary>
    Sub DrawLabelColumnFrame()
        RectHatchColor = 999
        RectXval = XOffset
        RectYval = Tier1BoxHt - ShiftWellValue
        RectHeight = MaxYCoord - Tier1BoxHt
        RectWidth = LabelColumnWidth
    End Sub
    Private Sub cmbLineWeights_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLineWeights.SelectedIndexChanged
        ' Val reads only the leading number, so text such as "20 pt" gives 20 and text that is not
        ' numeric gives 0.
        UserLineWeight = Val(cmbLineWeights.Text)
    End Sub
    ''' <summary>
    ''' Fills the back-colour cell (3) of each grid row from a lookup table. The lookup file holds
    ''' lines of the form "name,text,colour". For each row, the trimmed and upper-cased label (cell
    ''' 2) is tested against each entry's text field, and the first entry whose text occurs anywhere
    ''' inside the label wins. For example, the label "LATE MIOCENE" matches an entry whose text is
    ''' "Miocene". Entry order therefore decides ties, and more specific texts must come before
    ''' broader ones.
    ''' </summary>
    Sub AutoColor()
        ' Index bound 500 gives room for at most 501 entries. One more entry raises an index error
        ' that goes to the handler.
        Dim AgeColor(500), AgeText_Trimmed(500), AgeName_Trimmed(500) As String
        Dim LineReadIn, AgeTextUpper, AgeNameUpper As String
        Dim i, ii, NumLegendItems, Isemi As Int16
        Dim IRowCount As Integer
        Dim MyStreamReader As StreamReader

        On Error GoTo AnErrorHasOccured
        If File.Exists(ChronostratFolder & "Age Event Color Lookup.txt") = True Then
            MyStreamReader = File.OpenText(ChronostratFolder & "Age Event Color Lookup.txt")
            i = 0
            While MyStreamReader.Peek() <> -1
                LineReadIn = MyStreamReader.ReadLine()
                If Trim(LineReadIn) <> "" Then
                    ' Blank lines are skipped, and the first line starting with "[" ends the
                    ' table, so any section after the table is never read.
                    If LineReadIn.Substring(0, 1) = "[" Then Exit While
                    ' The line is split at its first two commas. For "x,MIOCENE,Yellow" the name
                    ' is "x", the text "MIOCENE" and the colour "Yellow". A line with fewer than
                    ' two commas makes Substring get a negative length and jumps to the handler.
                    Isemi = InStr(LineReadIn, ",")
                    AgeName_Trimmed(i) = LineReadIn.Substring(0, Isemi - 1)
                    LineReadIn = Mid(LineReadIn, Isemi + 1)
                    Isemi = InStr(LineReadIn, ",")
                    AgeText_Trimmed(i) = LineReadIn.Substring(0, Isemi - 1)
                    AgeColor(i) = Mid(LineReadIn, Isemi + 1)
                    i = i + 1
                End If
            End While
            ' Number of entries read. When it is zero the inner loop below does not run and no
            ' cell changes.
            NumLegendItems = i

            For IRowCount = 0 To dgvLabelGrid.RowCount - 1

                ' An empty cell gives Nothing, which UCase turns into "", so such rows are
                ' skipped.
                AgeTextUpper = UCase(dgvLabelGrid.Rows(IRowCount).Cells(2).Value)
                LineReadIn = Trim(AgeTextUpper)

                If LineReadIn <> "" Then

                    For ii = 0 To NumLegendItems - 1
                        ' Only the second field takes part in matching; the first field is read
                        ' but never compared.
                        AgeNameUpper = UCase(Trim(AgeText_Trimmed(ii)))
                        ' InStr returns the 1-based position, and any non-zero value counts as
                        ' True. An entry with empty text returns 1 and so matches every non-blank
                        ' label.
                        If InStr(LineReadIn, AgeNameUpper) Then
                            dgvLabelGrid.Rows(IRowCount).Cells(3).Value = AgeColor(ii)
                            Exit For
                        End If

                    Next ii
                End If

            Next IRowCount

            MyStreamReader.Close()
            Exit Sub
        Else
            ' With no lookup file the grid is left unchanged.
            MsgBox("Definition file " & ChronostratFolder & "Age Event Color Lookup.txt" & " not found, cannot assign colors.")
            Exit Sub
        End If
' The handler closes the reader if it was opened. Error 32755 is passed over silently and any
' other error is reported.
AnErrorHasOccured:
        If MyStreamReader IsNot Nothing Then MyStreamReader.Close()
        If Err.Number = 32755 Then
        Else
            MsgBox(ErrorToString(Err.Number) & " - in AutoColor sub")
        End If
    End Sub
    Private Sub cmdAutoColor_Click(sender As System.Object, e As System.EventArgs) Handles cmdAutoColor.Click
        AutoColor()

    End Sub
    Private Sub cmdBW_AgeZoneSourcefile_Click(sender As System.Object, e As System.EventArgs) Handles cmdBW_AgeZoneSourcefile.Click
        LastDepth = 0
        On Error GoTo AnErrorHasOccured
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.DefaultExt = CurrentBrowserExtension
        OpenFileDialog1.Filter = "BugWare Data Files (*.BWD)|*.bwd|BugWare DEN Files (*.DEN)|*.den|BugWare DEF Files (*.DEF)|*.def"
        OpenFileDialog1.FileName = Nothing
        ' DefaultDataFolder takes priority, and DataFolder is used only when it is blank.
        If DefaultDataFolder <> "" Then
            OpenFileDialog1.InitialDirectory = DefaultDataFolder
        Else
            OpenFileDialog1.InitialDirectory = DataFolder
        End If


        ' A cancelled dialog keeps the current source.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' Only the path is stored. The grid is not reloaded until LoadBWfile runs.
        BW_AgeZoneSource = OpenFileDialog1.FileName
        txtBW_AgeZoneSource.Text = BW_AgeZoneSource
        Exit Sub

AnErrorHasOccured:
        If Err.Number = 32755 Then
            Exit Sub
        End If

        MsgBox("Error opening or reading " & DataSourceFile & ". " & Err.Number & " - " & ErrorToString(Err.Number))
        Exit Sub

    End Sub
    Private Sub cmdClearGrid_Click(sender As System.Object, e As System.EventArgs) Handles cmdClearGrid.Click

        ' With OkCancel, closing the box also returns Cancel, so only OK clears the grid.
        ' FormatGrid then leaves 300 blank rows.
        If MsgBox("Are you sure that you want to clear the entire grid?", MsgBoxStyle.OkCancel, "Clear Grid?") <> MsgBoxResult.Cancel Then FormatGrid()

    End Sub
    Private Sub cmdDeleteRow_Click(sender As System.Object, e As System.EventArgs) Handles cmdDeleteRow.Click
        Dim i As System.Windows.Forms.DataGridViewRow

        ' Only whole selected rows count; a single selected cell removes nothing.
        For Each i In dgvLabelGrid.SelectedRows
            dgvLabelGrid.Rows.Remove(i)
        Next

    End Sub
    Private Sub RowCopy()

    End Sub
    Private Sub cmdInsertRow_Click(sender As System.Object, e As System.EventArgs) Handles cmdInsertRow.Click

        ' CurrentRow is the shared row index set by CellClick. The rows below it shift down one,
        ' and the grid grows past its 300 rows.
        dgvLabelGrid.Rows.Insert(CurrentRow)

    End Sub
    Private Sub cmdLastX_Click(sender As System.Object, e As System.EventArgs) Handles cmdLastX.Click
        ' LastX holds the XOffset of the last column drawn, so this places a new column at the
        ' same x position.
        txtXCoord.Text = LastX
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from a source file laid out in blocks, each opened by an "@" line that
    ''' carries a depth and closed by a line starting with ".". When the header box is not blank,
    ''' every "Key: value" line in a block whose key equals the header (ignoring case) adds a label,
    ''' so one block can give several rows. Otherwise the checked option's key is used and only the
    ''' first match in each block is taken. Each label gets the block depth, and with Boxes checked
    ''' it gets the next label's depth as its base.
    ''' </summary>
    Sub LoadBWfile()

        ' Index bound 100 gives room for 101 labels. A larger file raises an index error that
        ' reaches the handler.
        Dim DepthData(100), LabelTextCopy(100) As String
        Dim BlockDepth, FullLine As String
        Dim i, ii As Int16
        Dim BWLabelData(100) As String

        On Error GoTo AnErrorHasOccured
        BlockDepth = ""

        ' The grid is always cleared first, so the early exits below leave an empty 300-row grid.
        FormatGrid()
        BW_AgeZoneSource = txtBW_AgeZoneSource.Text
        If Trim(BW_AgeZoneSource) = "" Then BW_AgeZoneSource = Trim(DataSourceFile)
        If Trim(BW_AgeZoneSource) = "" Then Exit Sub


        Dim MyStreamReader As StreamReader = File.OpenText(BW_AgeZoneSource)
        i = 0
        While MyStreamReader.Peek() <> -1
            FullLine = MyStreamReader.ReadLine()
            ' Padding lets the first-character test work on empty or short outer lines. Lines read
            ' inside the block are not padded; Mid reads their prefixes, so a short or empty line
            ' simply does not match.
            FullLine = FullLine & "                                      "
            If FullLine.Substring(0, 1) = "@" Then
                ' The depth is the five characters after "@". "@ 1250" gives " 1250", which Val
                ' reads as 1250, so a depth longer than five characters is cut.
                BlockDepth = Mid(FullLine, 2, 5)
                Do
                    FullLine = MyStreamReader.ReadLine()
                    If FullLine Is Nothing Then Exit Do 'End of file without a closing "." line
                    If Trim(txtLabelColumnHeader.Text) <> "" Then
                        ' For the header "Stage" and the line "stage: Late Miocene", the colon is
                        ' at position 6, the key "stage" matches and the label becomes "Late
                        ' Miocene". ii > 1 rejects a line that starts with a colon.
                        ii = InStr(FullLine, ":")
                        If ii > 1 Then
                            If Trim(UCase(FullLine.Substring(0, ii - 1))) = Trim(UCase(txtLabelColumnHeader.Text)) Then
                                BWLabelData(i) = Trim(Mid(FullLine, ii + 1))
                                LabelTextCopy(i) = BWLabelData(i)
                                DepthData(i) = BlockDepth
                                i = i + 1
                            End If
                        End If
                    Else
                        If optStage.Checked = True And UCase(Mid(FullLine, 1, 6)) = "STAGE:" Then
                            BWLabelData(i) = Trim(Mid(FullLine, 7))
                            LabelTextCopy(i) = BWLabelData(i)
                            DepthData(i) = BlockDepth
                            i = i + 1
                            Exit Do
                        End If
                        If optLoadAge.Checked = True And UCase(Mid(FullLine, 1, 4)) = "AGE:" Then
                            BWLabelData(i) = Trim(Mid(FullLine, 5))
                            LabelTextCopy(i) = BWLabelData(i)
                            DepthData(i) = BlockDepth
                            i = i + 1
                            Exit Do
                        End If
                        If optLoadZone.Checked = True And UCase(Mid(FullLine, 1, 5)) = "ZONE:" Then
                            BWLabelData(i) = Trim(Mid(FullLine, 6))
                            LabelTextCopy(i) = BWLabelData(i)
                            DepthData(i) = BlockDepth
                            i = i + 1
                            Exit Do
                        End If
                        If optPeriod.Checked = True And UCase(Mid(FullLine, 1, 7)) = "PERIOD:" Then
                            BWLabelData(i) = Trim(Mid(FullLine, 8))
                            LabelTextCopy(i) = BWLabelData(i)
                            DepthData(i) = BlockDepth
                            i = i + 1
                            Exit Do
                        End If
                        If optFormation.Checked = True And UCase(Mid(FullLine, 1, 10)) = "FORMATION:" Then
                            BWLabelData(i) = Trim(Mid(FullLine, 11))
                            LabelTextCopy(i) = BWLabelData(i)
                            DepthData(i) = BlockDepth
                            i = i + 1
                            Exit Do
                        End If
                        If optSubzone.Checked = True And UCase(Mid(FullLine, 1, 8)) = "SUBZONE:" Then
                            BWLabelData(i) = Trim(Mid(FullLine, 9))
                            LabelTextCopy(i) = BWLabelData(i)
                            DepthData(i) = BlockDepth
                            i = i + 1
                            Exit Do
                        End If
                        If optMa.Checked = True And UCase(Mid(FullLine, 1, 3)) = "MA:" Then
                            BWLabelData(i) = Trim(Mid(FullLine, 4))
                            LabelTextCopy(i) = BWLabelData(i)
                            DepthData(i) = BlockDepth
                            i = i + 1
                            Exit Do
                        End If
                    End If
                Loop While Mid(FullLine, 1, 1) <> "."
            End If
        End While
        ' Array entries that were never filled are Nothing, which compares equal to "", so the
        ' loop stops after the last label. It is also bounded by the grid's row count.
        For i = 0 To dgvLabelGrid.RowCount - 1
            If DepthData(i) = "" Then Exit For
            dgvLabelGrid.Rows.Item(i).Cells(0).Value = Val(DepthData(i))
            If chkBoxes.Checked = True Then
                ' Each box runs down to the next label's depth. For depths 1200 then 1350, row 0
                ' spans 1200 to 1350.
                dgvLabelGrid.Rows.Item(i).Cells(1).Value = Val(DepthData(i + 1))
                ' For the last row there is no next depth, so the depth of the last "@" block read
                ' is used. When that block held the label itself, the base stays 0 and the box runs
                ' to the scale bottom when drawn.
                If Val(DepthData(i + 1)) = 0 And Val(BlockDepth) > Val(DepthData(i)) Then dgvLabelGrid.Rows.Item(i).Cells(1).Value = Val(BlockDepth)
            Else
                ' With Boxes unchecked the base stays blank, and DrawLabelColumn stores no box for
                ' a row whose base is 0.
                dgvLabelGrid.Rows.Item(i).Cells(1).Value = ""
            End If
            dgvLabelGrid.Rows.Item(i).Cells(2).Value = BWLabelData(i)

            ' Labels longer than five characters get rotate flag 1, which DrawLabelColumn draws at
            ' 90 degrees. "Zone A1" is rotated and "NN12" is not.
            If Len(BWLabelData(i)) > 5 Then
                dgvLabelGrid.Rows.Item(i).Cells(9).Value = 1
            Else
                dgvLabelGrid.Rows.Item(i).Cells(9).Value = 0
            End If
        Next

        MyStreamReader.Close()
        Exit Sub

AnErrorHasOccured:

        If MyStreamReader IsNot Nothing Then MyStreamReader.Close()

        MsgBox("Error Loading BugWare labels in cmdLoadBWfile sub:  " & Err.Number & " _ " & ErrorToString())
        Exit Sub

    End Sub
    ''' <summary>
    ''' The header is required because it forms part of the definition file name. The main template
    ''' row named by CurrentMainGridRow, which ReadLabelColumnAttributes captured, receives the
    ''' header and the data source path before the file is written.
    ''' </summary>
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        CurrentHeader = txtLabelColumnHeader.Text
        If Trim(CurrentHeader) = "" Then
            MsgBox("No Column Header defined. Fill in the text box with a header.")
            Exit Sub
        End If
        ' The file name must contain a dot, or nothing is saved; everything from the first dot on is
        ' dropped. "W12.bwd" with header "Stage" gives "C:\BugCAD\Definitions\W12 Stage.CRV".
        WellPrefix = System.IO.Path.GetFileName(DataSourceFile)
        IInstr = InStr(WellPrefix, ".")
        If IInstr = 0 Then Exit Sub
        WellPrefix = WellPrefix.Substring(0, IInstr - 1)
        DefinitionFile = DefinitionsFolder & WellPrefix & " " & CurrentHeader & ".CRV"
        mycallerLabelColumn.dgvMainTemplate.Rows(CurrentMainGridRow).Cells(2).Value = txtLabelColumnHeader.Text
        mycallerLabelColumn.dgvMainTemplate.Rows(CurrentMainGridRow).Cells(3).Value = DataSourceFile

        ' The write also hides this form.
        WriteLabelColumnAttributes()
        If chkSaveAsDefaultLabelBox.Checked Then
            ' DefinitionFile is reused for the default copy, so afterwards it points at the
            ' "Default <header>.CRV" file rather than the per-well one.
            DefinitionFile = DefinitionsFolder & "Default " & CurrentHeader & ".CRV"
            WriteDefaultLabelBoxAttributes()
        End If

    End Sub
    ''' <summary>
    ''' Writes the same bracketed sections as WriteLabelColumnAttributes, with three differences:
    ''' the source path is saved blank so the default is not tied to one well's file, the end marker
    ''' comes straight after the rows, and there is no save-as-default section. Each section line is
    ''' followed by its value line, and ReadLabelColumnAttributes reads them back by name.
    ''' </summary>
    Sub WriteDefaultLabelBoxAttributes()

        Dim i As Int16
        Dim CurrentDepthText, CurrentStartDash, CurrentBoxLabelText, CurrentBackgroundText, CurrentHatchPattern, CurrentTextColor, _
            CurrentRowTextSize, CurrentTchartRotation, CurrentEndDash, CurrentLabelRotateString As String

        On Error GoTo AnErrorHasOccured

        LabelColumnWidth = Val(txtLabelColumnWidth.Text)
        If LabelColumnWidth = 0 Then LabelColumnWidth = 0.5
        CurrentDepthText = "        "
        CurrentStartDash = "        "
        CurrentBoxLabelText = "                                                 "
        CurrentBackgroundText = "               "
        CurrentHatchPattern = "               "
        CurrentTextColor = "     "
        CurrentRowTextSize = "     "
        CurrentTchartRotation = "               "
        CurrentEndDash = "               "
        CurrentLabelRotateString = "     "

        ' An existing file of this name is overwritten.
        Dim MyStreamWriter As StreamWriter = New StreamWriter(DefinitionFile)


        MyStreamWriter.WriteLine("[X coordinate]")
        MyStreamWriter.WriteLine(txtXCoord.Text)
        MyStreamWriter.WriteLine("[Column Width]")
        MyStreamWriter.WriteLine(LabelColumnWidth)

        MyStreamWriter.WriteLine("[txtBW_AgeZoneSource]")
        MyStreamWriter.WriteLine("")

        MyStreamWriter.WriteLine("[optPeriod]")
        ' Booleans are written as "True" or "False", which the reader assigns straight back to
        ' Checked through VB's string-to-Boolean conversion.
        MyStreamWriter.WriteLine(optPeriod.Checked)

        MyStreamWriter.WriteLine("[optStage]")
        MyStreamWriter.WriteLine(optStage.Checked)

        MyStreamWriter.WriteLine("[optMa]")
        MyStreamWriter.WriteLine(optMa.Checked)

        MyStreamWriter.WriteLine("[optSubzone]")
        MyStreamWriter.WriteLine(optSubzone.Checked)

        MyStreamWriter.WriteLine("[optLoadZone]")
        MyStreamWriter.WriteLine(optLoadZone.Checked)

        MyStreamWriter.WriteLine("[optLoadAge]")
        MyStreamWriter.WriteLine(optLoadAge.Checked)

        MyStreamWriter.WriteLine("[optFormation]")
        MyStreamWriter.WriteLine(optFormation.Checked)

        MyStreamWriter.WriteLine("[chkAutoLoad]")
        MyStreamWriter.WriteLine(chkAutoLoad.Checked)

        MyStreamWriter.WriteLine("[chkBoxes]")
        MyStreamWriter.WriteLine(chkBoxes.Checked)

        MyStreamWriter.WriteLine("[chkRotateHeader]")
        MyStreamWriter.WriteLine(chkRotateHeader.Checked)

        MyStreamWriter.WriteLine("[Column attributes]")
        ' The reader reads the line after "[Column attributes]" to choose a format. Because this
        ' caption contains commas, it selects the comma-separated route and is itself not loaded
        ' as a row.
        MyStreamWriter.WriteLine("Shallow,Deep,Text Label,Back Color,Hatch,Text Color,Text Size,Top Line Style,Base Line Style,Rotate")
        For i = 0 To dgvLabelGrid.RowCount - 1
            CurrentDepthText = dgvLabelGrid.Rows.Item(i).Cells(0).Value
            ' A cell that holds Nothing trims to "", so rows are written up to the first one with
            ' a blank shallow depth.
            If Trim(CurrentDepthText) = "" Then Exit For
            CurrentStartDash = dgvLabelGrid.Rows.Item(i).Cells(1).Value
            CurrentBoxLabelText = dgvLabelGrid.Rows.Item(i).Cells(2).Value
            CurrentBackgroundText = dgvLabelGrid.Rows.Item(i).Cells(3).Value
            CurrentHatchPattern = dgvLabelGrid.Rows.Item(i).Cells(4).Value
            CurrentTextColor = dgvLabelGrid.Rows.Item(i).Cells(5).Value
            CurrentRowTextSize = dgvLabelGrid.Rows.Item(i).Cells(6).Value
            CurrentTchartRotation = dgvLabelGrid.Rows.Item(i).Cells(7).Value
            CurrentEndDash = dgvLabelGrid.Rows.Item(i).Cells(8).Value
            CurrentLabelRotateString = dgvLabelGrid.Rows.Item(i).Cells(9).Value
            ' Fields are joined with plain commas and the reader splits on commas, so a comma
            ' typed inside any cell adds a field and shifts the later values by one.
            MyStreamWriter.WriteLine(CurrentDepthText & "," & CurrentStartDash & "," & CurrentBoxLabelText & "," & CurrentBackgroundText & "," & CurrentHatchPattern & "," & CurrentTextColor & "," & CurrentRowTextSize & "," & CurrentTchartRotation & "," & CurrentEndDash & "," & CurrentLabelRotateString)
        Next

        MyStreamWriter.WriteLine("[End Column attributes]")

        MyStreamWriter.WriteLine("[Chart Column Header]")
        MyStreamWriter.WriteLine(txtLabelColumnHeader.Text)

        MyStreamWriter.WriteLine("[txtHeaderHt]")
        MyStreamWriter.WriteLine(txtHeaderHt.Text)

        MyStreamWriter.WriteLine("[User Line Weight]")
        MyStreamWriter.WriteLine(Val(cmbLineWeights.Text))

        MyStreamWriter.WriteLine(" ")
        MyStreamWriter.WriteLine(" ")
        MyStreamWriter.Close()
        Me.Hide()
        Exit Sub

AnErrorHasOccured:

        MsgBox(Err.Number & " _ " & ErrorToString())
        Exit Sub

    End Sub
    ''' <summary>
    ''' Saves the per-well definition named by cmdOK. It contains the source path, the option and
    ''' check box states, the grid rows in comma form up to the first blank depth, the header text
    ''' and height, the line weight and the save-as-default state, and then the end marker.
    ''' </summary>
    Sub WriteLabelColumnAttributes()

        Dim i As Int16
        Dim CurrentDepthText, CurrentStartDash, CurrentBoxLabelText, CurrentBackgroundText, CurrentHatchPattern, CurrentTextColor, _
            CurrentRowTextSize, CurrentTchartRotation, CurrentEndDash, CurrentLabelRotateString As String

        On Error GoTo AnErrorHasOccured

        LabelColumnWidth = Val(txtLabelColumnWidth.Text)
        ' The 0.5 fallback is also what gets written, so a blank width is saved as 0.5.
        If LabelColumnWidth = 0 Then LabelColumnWidth = 0.5
        Dim MyStreamWriter As StreamWriter = New StreamWriter(DefinitionFile)


        MyStreamWriter.WriteLine("[X coordinate]")
        MyStreamWriter.WriteLine(txtXCoord.Text)
        MyStreamWriter.WriteLine("[Column Width]")
        MyStreamWriter.WriteLine(LabelColumnWidth)

        MyStreamWriter.WriteLine("[txtBW_AgeZoneSource]")
        MyStreamWriter.WriteLine(txtBW_AgeZoneSource.Text)

        MyStreamWriter.WriteLine("[optPeriod]")
        MyStreamWriter.WriteLine(optPeriod.Checked)

        MyStreamWriter.WriteLine("[optStage]")
        MyStreamWriter.WriteLine(optStage.Checked)

        MyStreamWriter.WriteLine("[optMa]")
        MyStreamWriter.WriteLine(optMa.Checked)

        MyStreamWriter.WriteLine("[optSubzone]")
        MyStreamWriter.WriteLine(optSubzone.Checked)

        MyStreamWriter.WriteLine("[optLoadZone]")
        MyStreamWriter.WriteLine(optLoadZone.Checked)

        MyStreamWriter.WriteLine("[optLoadAge]")
        MyStreamWriter.WriteLine(optLoadAge.Checked)

        MyStreamWriter.WriteLine("[optFormation]")
        MyStreamWriter.WriteLine(optFormation.Checked)

        MyStreamWriter.WriteLine("[chkAutoLoad]")
        MyStreamWriter.WriteLine(chkAutoLoad.Checked)

        MyStreamWriter.WriteLine("[chkBoxes]")
        MyStreamWriter.WriteLine(chkBoxes.Checked)

        MyStreamWriter.WriteLine("[chkRotateHeader]")
        MyStreamWriter.WriteLine(chkRotateHeader.Checked)

        MyStreamWriter.WriteLine("[Column attributes]")
        MyStreamWriter.WriteLine("Shallow,Deep,Text Label,Back Color,Hatch,Text Color,Text Size,Top Line Style,Base Line Style,Rotate")
        For i = 0 To dgvLabelGrid.RowCount - 1
            CurrentDepthText = dgvLabelGrid.Rows.Item(i).Cells(0).Value
            If Trim(CurrentDepthText) = "" Then Exit For
            CurrentStartDash = dgvLabelGrid.Rows.Item(i).Cells(1).Value
            CurrentBoxLabelText = dgvLabelGrid.Rows.Item(i).Cells(2).Value
            CurrentBackgroundText = dgvLabelGrid.Rows.Item(i).Cells(3).Value
            CurrentHatchPattern = dgvLabelGrid.Rows.Item(i).Cells(4).Value
            CurrentTextColor = dgvLabelGrid.Rows.Item(i).Cells(5).Value
            CurrentRowTextSize = dgvLabelGrid.Rows.Item(i).Cells(6).Value
            CurrentTchartRotation = dgvLabelGrid.Rows.Item(i).Cells(7).Value
            CurrentEndDash = dgvLabelGrid.Rows.Item(i).Cells(8).Value
            CurrentLabelRotateString = dgvLabelGrid.Rows.Item(i).Cells(9).Value
            MyStreamWriter.WriteLine(CurrentDepthText & "," & CurrentStartDash & "," & CurrentBoxLabelText & "," & CurrentBackgroundText & "," & CurrentHatchPattern & "," & CurrentTextColor & "," & CurrentRowTextSize & "," & CurrentTchartRotation & "," & CurrentEndDash & "," & CurrentLabelRotateString)
        Next

        MyStreamWriter.WriteLine("[Chart Column Header]")
        MyStreamWriter.WriteLine(txtLabelColumnHeader.Text)

        MyStreamWriter.WriteLine("[txtHeaderHt]")
        MyStreamWriter.WriteLine(txtHeaderHt.Text)

        MyStreamWriter.WriteLine("[User Line Weight]")
        MyStreamWriter.WriteLine(Val(cmbLineWeights.Text))

        MyStreamWriter.WriteLine("[chkSaveAsDefaultLabelBox]")
        MyStreamWriter.WriteLine(chkSaveAsDefaultLabelBox.CheckState)

        MyStreamWriter.WriteLine("[End Column attributes]")
        MyStreamWriter.WriteLine(" ")
        MyStreamWriter.WriteLine(" ")
        MyStreamWriter.Close()
        Me.Hide()
        Exit Sub

AnErrorHasOccured:

        MsgBox(Err.Number & " _ " & ErrorToString())
        Exit Sub

    End Sub
    ''' <summary>
    ''' Loads the column for the current main template row. The grid is cleared first, and a missing
    ''' per-well file falls back to "Default &lt;header&gt;.CRV". When AutoRunMode is set, or
    ''' neither file exists, the labels are pulled from the source file and coloured, with boxes on
    ''' except for an "MA" header. Otherwise the file is scanned line by line, and each recognised
    ''' "[section]" line consumes the next line as its value.
    ''' </summary>
    Sub ReadLabelColumnAttributes()

        Dim DefinitionLine, value As String
        Dim LoadStringArray() As String
        Dim jj As Short

        On Error GoTo AnErrorHasOccured

        FormatGrid()
        ' The row captured here is the one cmdOK later writes the header and source path into.
        CurrentMainGridRow = CurrentRow
        ' A blank DefinitionFile leaves the grid empty and returns through exitheremson.
        If Trim(DefinitionFile) = "" Then GoTo exitheremson
        If Not File.Exists(DefinitionFile) Then
            DefinitionFile = DefinitionsFolder & "Default " & CurrentHeader & ".CRV"
        End If
        If AutoRunMode = True Or Not File.Exists(DefinitionFile) Then
            LoadBWfile()
            chkBoxes.Checked = True
            ' UCase makes the test case-insensitive, so "Ma" also turns boxes off.
            If UCase(CurrentHeader) = "MA" Then chkBoxes.Checked = False
            AutoColor()
            Exit Sub
        Else
            ' Setting this text fires txtUserLabel_TextChanged, which unchecks every option and
            ' copies the header into txtLabelColumnHeader. The option sections read below then set
            ' the options again.
            txtUserLabel.Text = CurrentHeader
        End If

        Dim MyStreamReader4 As StreamReader = File.OpenText(DefinitionFile)

        While MyStreamReader4.Peek() <> -1
            DefinitionLine = MyStreamReader4.ReadLine()

            Select Case DefinitionLine
                Case "[X coordinate]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    ' A saved x of zero or text that is not numeric keeps the current x.
                    If Val(DefinitionLine) <> 0 Then
                        txtXCoord.Text = DefinitionLine
                        XOffset = Val(DefinitionLine)
                    End If
                Case "[Column Width]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    LabelColumnWidth = Val(DefinitionLine)
                    If LabelColumnWidth = 0 Then LabelColumnWidth = 0.5
                    txtLabelColumnWidth.Text = LabelColumnWidth

                Case "[txtBW_AgeZoneSource]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    txtBW_AgeZoneSource.Text = DefinitionLine

                Case "[optPeriod]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    ' VB converts "True" and "False" to Boolean. Any other text raises a
                    ' conversion error that ends the read in the handler.
                    optPeriod.Checked = DefinitionLine
                Case "[optStage]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    optStage.Checked = DefinitionLine
                Case "[optMa]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    optMa.Checked = DefinitionLine
                Case "[optSubzone]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    optSubzone.Checked = DefinitionLine

                Case "[optLoadZone]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    optLoadZone.Checked = DefinitionLine
                Case "[optLoadAge]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    optLoadAge.Checked = DefinitionLine
                Case "[optFormation]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    optFormation.Checked = DefinitionLine

                Case "[chkAutoLoad]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    ' The load runs as soon as this section is read. It uses the header and
                    ' options already set, and the Boxes state from before the "[chkBoxes]"
                    ' section, which comes later in the file.
                    chkAutoLoad.Checked = DefinitionLine
                    If chkAutoLoad.Checked = True Then
                        LoadBWfile()
                        AutoColor()
                    End If
                Case "[chkBoxes]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    chkBoxes.Checked = DefinitionLine
                Case "[chkRotateHeader]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    chkRotateHeader.Checked = DefinitionLine
                    RotateHeader = DefinitionLine

                Case "[chkSaveAsDefaultLabelBox]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    chkSaveAsDefaultLabelBox.Checked = DefinitionLine

                Case "[Column attributes]"
                    ' With auto load on, the grid built from the source file is kept. The saved
                    ' row lines are then read by the outer loop, where they match no case.
                    If chkAutoLoad.Checked = False Then

                        DefinitionLine = MyStreamReader4.ReadLine()
                        ' The first line after the section is a probe: a comma in it selects the
                        ' comma-separated layout, and otherwise the rows are taken as fixed-width
                        ' columns.
                        IInstr = InStr(DefinitionLine, ",")
                        If IInstr > 0 Then
                            GoTo comma_format
                        End If
                        For jj = 0 To dgvLabelGrid.RowCount - 1
                            DefinitionLine = MyStreamReader4.ReadLine()
                            If DefinitionLine.Substring(0, 1) = "[" Then GoTo exitnow

                            ' Fixed-width layout by 1-based character position: 1-8 shallow, 9-16
                            ' deep, 17-66 label, 67-81 back colour, 82-96 hatch, 97-101 text
                            ' colour, 102-106 size, 107-121 top line, 122-136 base line, 137-141
                            ' rotate. Mid tolerates short lines; Substring here needs at least
                            ' eight characters.
                            value = DefinitionLine.Substring(0, 8)
                            dgvLabelGrid.Rows.Item(jj).Cells(0).Value = Trim(value)

                            value = Mid(DefinitionLine, 9, 8)
                            dgvLabelGrid.Rows.Item(jj).Cells(1).Value = Trim(value)

                            value = Mid(DefinitionLine, 17, 50)
                            dgvLabelGrid.Rows.Item(jj).Cells(2).Value = Trim(value)

                            value = Mid(DefinitionLine, 67, 15)
                            dgvLabelGrid.Rows.Item(jj).Cells(3).Value = Trim(value)

                            value = Mid(DefinitionLine, 82, 15)
                            dgvLabelGrid.Rows.Item(jj).Cells(4).Value = Trim(value)

                            value = Mid(DefinitionLine, 97, 5)
                            dgvLabelGrid.Rows.Item(jj).Cells(5).Value = Trim(value)

                            value = Mid(DefinitionLine, 102, 5)
                            ' A size of zero or blank is loaded as .1.
                            If Val(value) = 0 Then value = ".1"
                            dgvLabelGrid.Rows.Item(jj).Cells(6).Value = Trim(value)

                            value = Mid(DefinitionLine, 107, 15)
                            dgvLabelGrid.Rows.Item(jj).Cells(7).Value = Trim(value)

                            value = Mid(DefinitionLine, 122, 15)
                            dgvLabelGrid.Rows.Item(jj).Cells(8).Value = Trim(value)

                            value = Mid(DefinitionLine, 137, 5)
                            ' Only 0, 1, True or False (ignoring case) set the rotate cell. Any
                            ' other text leaves it empty.
                            If Trim(value) = "0" Then dgvLabelGrid.Rows.Item(jj).Cells(9).Value = 0
                            If Trim(value) = "1" Then dgvLabelGrid.Rows.Item(jj).Cells(9).Value = 1
                            If UCase(Trim(value)) = "TRUE" Then dgvLabelGrid.Rows.Item(jj).Cells(9).Value = 1
                            If UCase(Trim(value)) = "FALSE" Then dgvLabelGrid.Rows.Item(jj).Cells(9).Value = 0

                        Next
comma_format:
                        For jj = 0 To dgvLabelGrid.RowCount - 1
                            DefinitionLine = MyStreamReader4.ReadLine()
                            ' Each row needs ten comma-separated fields; fewer raises an index
                            ' error that reaches the handler.
                            LoadStringArray = DefinitionLine.Split(",")

                            ' The first line starting with "[" ends the rows, and the jump to
                            ' exitnow skips the Select for that line.
                            If DefinitionLine.Substring(0, 1) = "[" Then GoTo exitnow
                            dgvLabelGrid.Rows.Item(jj).Cells(0).Value = Trim(LoadStringArray(0))
                            dgvLabelGrid.Rows.Item(jj).Cells(1).Value = Trim(LoadStringArray(1))
                            dgvLabelGrid.Rows.Item(jj).Cells(2).Value = Trim(LoadStringArray(2))
                            dgvLabelGrid.Rows.Item(jj).Cells(3).Value = Trim(LoadStringArray(3))
                            dgvLabelGrid.Rows.Item(jj).Cells(4).Value = Trim(LoadStringArray(4))
                            dgvLabelGrid.Rows.Item(jj).Cells(5).Value = Trim(LoadStringArray(5))

                            dgvLabelGrid.Rows.Item(jj).Cells(6).Value = Trim(LoadStringArray(6))
                            If Trim(dgvLabelGrid.Rows.Item(jj).Cells(6).Value) = "" Then dgvLabelGrid.Rows.Item(jj).Cells(6).Value = ".1"
                            dgvLabelGrid.Rows.Item(jj).Cells(7).Value = Trim(LoadStringArray(7))
                            dgvLabelGrid.Rows.Item(jj).Cells(8).Value = Trim(LoadStringArray(8))
                            value = LoadStringArray(9)
                            If Trim(value) = "0" Then dgvLabelGrid.Rows.Item(jj).Cells(9).Value = 0
                            If Trim(value) = "1" Then dgvLabelGrid.Rows.Item(jj).Cells(9).Value = 1
                            If UCase(Trim(value)) = "TRUE" Then dgvLabelGrid.Rows.Item(jj).Cells(9).Value = 1
                            If UCase(Trim(value)) = "FALSE" Then dgvLabelGrid.Rows.Item(jj).Cells(9).Value = 0

                        Next
                    End If
                Case "[Chart Column Header]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    txtLabelColumnHeader.Text = DefinitionLine
                Case "[txtHeaderHt]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    ' A height of zero or blank falls back to .12, which also goes to the shared
                    ' HeaderFontSize.
                    If Val(DefinitionLine) = 0 Then DefinitionLine = ".12"
                    txtHeaderHt.Text = DefinitionLine
                    HeaderFontSize = DefinitionLine
                Case "[User Line Weight]"
                    DefinitionLine = MyStreamReader4.ReadLine()
                    UserLineWeight = Val(DefinitionLine)
                    If Trim(DefinitionLine) = "" Then UserLineWeight = "20"
                    cmbLineWeights.Text = UserLineWeight
            End Select
exitnow:
        End While
        MyStreamReader4.Close()
        Exit Sub

AnErrorHasOccured:
        ' The handler closes the reader if it was opened, and gives its own message for error 53.
        If MyStreamReader4 IsNot Nothing Then MyStreamReader4.Close()
        If Err.Number = 53 Then
            MsgBox("Attributes have not been saved for the Label Boxes Column.  ")
            Exit Sub
        Else
            MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        End If
        Exit Sub
exitheremson:

        Exit Sub
    End Sub
    Private Sub cmdRowCopy_Click(sender As System.Object, e As System.EventArgs) Handles cmdRowCopy.Click
        Dim dr As Integer
        ' CurrentRow here is the grid's focused row, not the shared CurrentRow global. Each value
        ' becomes a string, so a numeric cell is copied as its text.
        dr = dgvLabelGrid.CurrentRow.Index
        RowClipboard0 = dgvLabelGrid.Rows(dr).Cells(0).Value
        RowClipboard1 = dgvLabelGrid.Rows(dr).Cells(1).Value
        RowClipboard2 = dgvLabelGrid.Rows(dr).Cells(2).Value
        RowClipboard3 = dgvLabelGrid.Rows(dr).Cells(3).Value
        RowClipboard4 = dgvLabelGrid.Rows(dr).Cells(4).Value
        RowClipboard5 = dgvLabelGrid.Rows(dr).Cells(5).Value
        RowClipboard6 = dgvLabelGrid.Rows(dr).Cells(6).Value
        RowClipboard7 = dgvLabelGrid.Rows(dr).Cells(7).Value
        RowClipboard8 = dgvLabelGrid.Rows(dr).Cells(8).Value
        RowClipboard9 = dgvLabelGrid.Rows(dr).Cells(9).Value

    End Sub
    Private Sub cmdRowPaste_Click(sender As System.Object, e As System.EventArgs) Handles cmdRowPaste.Click
        Dim dr As Integer
        dr = dgvLabelGrid.CurrentRow.Index
        dgvLabelGrid.Rows(dr).Cells(0).Value = RowClipboard0
        dgvLabelGrid.Rows(dr).Cells(1).Value = RowClipboard1
        dgvLabelGrid.Rows(dr).Cells(2).Value = RowClipboard2
        dgvLabelGrid.Rows(dr).Cells(3).Value = RowClipboard3
        dgvLabelGrid.Rows(dr).Cells(4).Value = RowClipboard4
        dgvLabelGrid.Rows(dr).Cells(5).Value = RowClipboard5
        dgvLabelGrid.Rows(dr).Cells(6).Value = RowClipboard6
        dgvLabelGrid.Rows(dr).Cells(7).Value = RowClipboard7
        dgvLabelGrid.Rows(dr).Cells(8).Value = RowClipboard8
        ' Rotation is restored from "1" or from a box ticked by the user (True), as DrawLabelColumn
        ' reads it; any other copied value clears it.
        If RowClipboard9 = "1" Or RowClipboard9 = "True" Then dgvLabelGrid.Rows(dr).Cells(9).Value = 1 Else dgvLabelGrid.Rows(dr).Cells(9).Value = 0
    End Sub
    ''' <summary>
    ''' Computes, for each grid row, the rectangle corners in drawing units and stores them with the
    ''' label text, text height and angle in LabelBoxData(row, 0..10), indexed by grid row. Depth
    ''' maps to y as (depth * MultSamp - MinDepth) * -0.01 * MultVert - ShiftWellValue. With
    ''' MultSamp 1, MultVert 1, MinDepth 1000 and no shift, a 1200 to 1350 box has top y -2 and
    ''' height -1.5, so its bottom is at -3.5, and x runs from XOffset to XOffset + 0.5. The header
    ''' and frame values are set afterwards.
    ''' </summary>
    Sub DrawLabelColumn()

        Dim opHatch As Object
        Dim InsPoint(2) As Double
        Dim ModelPoint(2) As Double
        Dim MidDepth As Single
        Dim ThereIsABox As Boolean
        Dim LabelText As String = ""
        Dim iii As Int16

        ' A zero MultSamp is replaced by 1 in the shared value itself, not only for this call.
        If MultSamp = 0 Then MultSamp = 1

        On Error GoTo AnErrorHasOccured

        ColumnWidth = Val(txtLabelColumnWidth.Text)
        If ColumnWidth = 0 Then ColumnWidth = 0.5
        LabelColumnWidth = ColumnWidth
        If txtLabelColumnHeader.Text = "" Then
            MsgBox("Please enter Header text for this column.")
            Exit Sub
        End If
        ' Rows that are skipped keep cleared entries, so readers of LabelBoxData must expect blank
        ' slots between filled ones.
        Array.Clear(LabelBoxData, 0, LabelBoxData.Length)

        Dim ThereIsNOLabel As Boolean

        ' CStr of the CheckState gives "0", "1" or "2", and CBool turns any non-zero value into
        ' True, so both Checked and Indeterminate count as boxes.
        If (CBool(CStr(chkBoxes.CheckState))) Then

            ThereIsABox = True
        Else
            ThereIsABox = False
        End If

        For iii = 0 To dgvLabelGrid.RowCount - 1
            ' The first row whose shallow depth is zero or not numeric ends the list, so a label
            ' at depth 0 stops all the rows after it.
            If Val(dgvLabelGrid.Rows(iii).Cells(0).Value) = 0 Then
                Exit For
            End If
            LabelText = CStr(dgvLabelGrid.Rows(iii).Cells(2).Value)
            FromDepth = Val(dgvLabelGrid.Rows(iii).Cells(0).Value)
            ' Rows starting below MaxScale are skipped, and their LabelBoxData entries are left
            ' empty. A box starting above MinScale is clipped to it below.
            If (FromDepth > MaxScale) Then
                GoTo nextone
            End If
            ToDepth = Val(dgvLabelGrid.Rows(iii).Cells(1).Value)

            ' A blank base takes the next row's top, and at the last row it takes MaxScale. Rows
            ' at 1200, 1350 and 1500 span 1200-1350, 1350-1500 and 1500-MaxScale.
            If ThereIsABox And ToDepth = 0 Then
                ToDepth = Val(dgvLabelGrid.Rows(iii + 1).Cells(0).Value)
                If ToDepth = 0 Then ToDepth = MaxScale
            End If

            If (ToDepth = 0) Then
                ThereIsNOLabel = True
            Else
                ' Without boxes, a label above MinScale is skipped rather than clipped.
                If (FromDepth >= MaxScale) OrElse (Not ThereIsABox And FromDepth < MinScale) Then
                    GoTo nextone
                End If
                If (ThereIsABox) Then
                    If (Val(CStr(FromDepth)) And Val(CStr(ToDepth)) < MinScale) Then
                        GoTo nextone
                    End If
                    If (Val(CStr(FromDepth)) < MinScale And Val(CStr(ToDepth)) > MinScale) Then
                        FromDepth = MinScale
                    End If
                    ' Boxes that run past the bottom of the scale are cut at MaxScale.
                    If (ToDepth >= MaxScale) Then ToDepth = MaxScale
                End If
                If Trim(dgvLabelGrid.Rows(iii).Cells(3).Value) = "" Then RectHatchColor = 999
                opHatch = dgvLabelGrid.Rows(iii).Cells(4).Value
                If RectHatchColor = 0 Then opHatch = "NO HATCH"
                ' Rotation is 90 degrees for "1" or a ticked box (True) and 0 for anything else.
                If CStr(dgvLabelGrid.Rows(iii).Cells(9).Value) = "1" Or CStr(dgvLabelGrid.Rows(iii).Cells(9).Value) = "True" Then RotateLabelAngle = 90 Else RotateLabelAngle = 0
                If RectHatchColor <> 0 And opHatch = "" Then opHatch = "SOLID"
                RectHeight = (ToDepth - FromDepth) * MultSamp * -0.01 * MultVert
                Corner1X = XOffset
                Corner1Y = (FromDepth * MultSamp - MinDepth) * -0.01 * MultVert - ShiftWellValue
                Corner2X = XOffset
                Corner2Y = Corner1Y + RectHeight
                ' Corner 3 uses LabelColumnWidth, set above with the same 0.5 fallback as
                ' ColumnWidth.
                Corner3X = XOffset + LabelColumnWidth
                Corner3Y = Corner2Y
                Corner4X = Corner3X
                Corner4Y = Corner1Y

                ' A blank size cell gives 0, which becomes 0.1. Text that is not numeric raises a
                ' conversion error that goes to the handler.
                CurrentTextHeight = dgvLabelGrid.Rows(iii).Cells(6).Value
                If CurrentTextHeight = 0 Then CurrentTextHeight = 0.1
                LabelBoxData(iii, 0) = LabelText
                LabelBoxData(iii, 1) = Corner1X
                LabelBoxData(iii, 2) = Corner1Y
                LabelBoxData(iii, 3) = Corner2X
                LabelBoxData(iii, 4) = Corner2Y
                LabelBoxData(iii, 5) = Corner3X
                LabelBoxData(iii, 6) = Corner3Y
                LabelBoxData(iii, 7) = Corner4X
                LabelBoxData(iii, 8) = Corner4Y
                LabelBoxData(iii, 9) = CurrentTextHeight
                LabelBoxData(iii, 10) = RotateLabelAngle
            End If
            MidDepth = (ToDepth - FromDepth) / 2 + FromDepth
            If ThereIsNOLabel = False Then
                UCase(dgvLabelGrid.Rows(iii).Cells(8).Value)
            End If
nextone:
        Next

        ' NumLabelRows is the index where the scan stopped, so it counts skipped rows as well as
        ' stored ones.
        NumLabelRows = iii
        ' Recorded so that cmdLastX can place the next column at this x.
        LastX = XOffset
        LabelColumnDrawHeader()
        DrawLabelColumnFrame()
        Exit Sub

AnErrorHasOccured:

        If Err.Number = -2145386493 Then
            MsgBox("Error: You may have entered an invalid Hatch Pattern.")
        Else
            MsgBox(Err.Number & " " & ErrorToString(Err.Number) & "  Drawing Label Boxes Column.")
        End If

    End Sub
    ''' <summary>
    ''' Sets the shared header placement values. The x is the column centre, and when the header is
    ''' rotated it moves right by half of CurrentTextHeight, left-justified. At the point of the
    ''' call that value is still the text size of the last row DrawLabelColumn handled. The y sits
    ''' 0.3 above the top, less ShiftWellValue. The header height then replaces CurrentTextHeight,
    ''' with .12 for zero.
    ''' </summary>
    Sub LabelColumnDrawHeader()
        Dim InsPoint(2) As Double
        Dim ModelPoint(2) As Double

        On Error GoTo AnErrorHasOccured

        CurrentHeader = txtLabelColumnHeader.Text
        ColumnWidth = Val(txtLabelColumnWidth.Text)
        If ColumnWidth = 0 Then ColumnWidth = 0.5
        If chkRotateHeader.CheckState = CheckState.Checked Then
            Xval = XOffset + (ColumnWidth / 2 + CurrentTextHeight / 2)
            RotateHeader = True
            JustifyMode = "Left"
        Else
            Xval = XOffset + ColumnWidth / 2
            RotateHeader = False
            JustifyMode = "Center"
        End If
        Yval = 0.3 - ShiftWellValue


        HeaderTextHeight = Val(txtHeaderHt.Text)

        CurrentTextHeight = HeaderTextHeight
        If CurrentTextHeight = 0 Then CurrentTextHeight = 0.12

        CurrentTextColorIndex = 6

        Exit Sub

AnErrorHasOccured:

        MsgBox(Err.Number & " " & ErrorToString(Err.Number) & "  Drawing Label Header.")

    End Sub
    Private Sub cmdLabelColumn_Click(sender As System.Object, e As System.EventArgs) Handles cmdLabelColumn.Click
        ' The shared box values and EntityType must be in place before the caller's doSmth1 is
        ' invoked, hence this order.
        DrawLabelColumn()
        EntityType = "Label Boxes"
        mycallerLabelColumn.doSmth1.Invoke()
    End Sub
    Private Sub cmdViewBugWareFile_Click(sender As System.Object, e As System.EventArgs) Handles cmdViewBugWareFile.Click
        On Error GoTo AnErrorHasOccured


        BW_AgeZoneSource = txtBW_AgeZoneSource.Text
        ' The path is passed to Notepad as typed. A failure to start it is reported by the
        ' handler.
        Process.Start("notepad.exe", BW_AgeZoneSource)
        Exit Sub
AnErrorHasOccured:
        ' FileClose closes any VB file numbers that are still open before the message is shown.
        FileClose()
        MsgBox("Error opening or reading " & DataSourceFile & ". " & Err.Number & ErrorToString(Err.Number))
        Exit Sub
    End Sub
    Private Sub cmdViewColorLookup_Click(sender As System.Object, e As System.EventArgs) Handles cmdViewColorLookup.Click


        On Error GoTo AnErrorHasOccured
        Process.Start("notepad.exe", ChronostratFolder & "Age Event Color Lookup.txt")
        Exit Sub
AnErrorHasOccured:
        FileClose()
        MsgBox("Error opening or reading " & ChronostratFolder & "Age Event Color Lookup.txt" & " -  " & Err.Number & ErrorToString(Err.Number))
        Exit Sub
    End Sub
    Private Sub txtLabelColumnColumnWidth_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtLabelColumnWidth.TextChanged
        ' Runs on every keystroke, so text that is not yet numeric sets the width to 0 until the
        ' draw or write code applies its 0.5 fallback.
        LabelColumnWidth = Val(txtLabelColumnWidth.Text)
    End Sub
    Private Sub txtXCoord_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtXCoord.TextChanged
        ' XOffset is shared with the caller and changes live as the x text is typed, and also when
        ' ReadLabelColumnAttributes loads a saved x.
        XOffset = Val(txtXCoord.Text)
    End Sub
    ''' <summary>
    ''' Every loader and reader starts here, so they all work on a fresh grid of exactly 300 blank
    ''' rows, and their row loops are bounded by that count.
    ''' </summary>
    Public Sub FormatGrid()

        dgvLabelGrid.Rows.Clear()
        dgvLabelGrid.RowCount = 300

    End Sub

    Private Sub dgvLabelGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvLabelGrid.CellClick

        ' CurrentRow is shared: cmdInsertRow inserts at it and ReadLabelColumnAttributes copies it
        ' into CurrentMainGridRow.
        CurrentRow = dgvLabelGrid.CurrentRow.Index

    End Sub
    ''' <summary>
    ''' Pastes clipboard text down the current column, one line per row, starting at the current
    ''' cell. The text is split on carriage returns and line feeds are stripped, so "A" CR LF "B"
    ''' fills two rows with "A" and "B". A trailing newline writes one more, empty cell. Any failure
    ''' is shown in a message box.
    ''' </summary>
    Private Sub PasteColumn_Click(sender As Object, e As EventArgs)
        Dim iColSel As Integer = 0
        Dim iRowSel As Integer = 0
        iRowSel = dgvLabelGrid.CurrentCell.RowIndex
        iColSel = dgvLabelGrid.CurrentCell.ColumnIndex
        Try
            Dim arr() As String = Clipboard.GetText().Split(ControlChars.Cr)
            For Each newStr As String In arr
                newStr = newStr.Replace(vbCrLf, "")
                newStr = newStr.Replace(vbLf, "")
                dgvLabelGrid.Rows(iRowSel).Cells(iColSel).Value = Trim(newStr)
                iRowSel = iRowSel + 1
                ' When writing reaches the grid's last row, one more row is added so the paste can
                ' continue.
                If iRowSel = dgvLabelGrid.Rows.Count - 1 Then
                    dgvLabelGrid.RowCount = dgvLabelGrid.RowCount + 1
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' A typed label unchecks every option and becomes the header, so LoadBWfile then matches
    ''' source keys against this text. Copying it into the header box also fires that box's
    ''' TextChanged.
    ''' </summary>
    Private Sub txtUserLabel_TextChanged(sender As Object, e As EventArgs) Handles txtUserLabel.TextChanged
        optFormation.Checked = False
        optMa.Checked = False
        optPeriod.Checked = False
        optStage.Checked = False
        optSubzone.Checked = False
        optLoadAge.Checked = False
        optLoadZone.Checked = False

        CurrentHeader = txtUserLabel.Text
        txtLabelColumnHeader.Text = CurrentHeader

    End Sub
    Private Sub dgvLabelGrid_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvLabelGrid.CellMouseEnter

        CurrentGridCol = e.ColumnIndex
        CurrentGridRow = e.RowIndex

    End Sub

    Private Sub txtLabelColumnHeader_TextChanged(sender As Object, e As EventArgs) Handles txtLabelColumnHeader.TextChanged
        ' Stored trimmed. ReadLabelColumnAttributes builds the default file name from this value,
        ' while cmdOK reads the header text directly.
        CurrentHeader = Trim(txtLabelColumnHeader.Text)

    End Sub

    ''' <summary>
    ''' The option caption becomes the header, and LoadBWfile matches it against the key before the
    ''' colon, so each caption must equal its key in the source file, ignoring case.
    ''' </summary>
    Private Sub optPeriod_Click(sender As Object, e As EventArgs) Handles optPeriod.Click
        txtLabelColumnHeader.Text = optPeriod.Text
    End Sub

    Private Sub optStage_Click(sender As Object, e As EventArgs) Handles optStage.Click
        txtLabelColumnHeader.Text = optStage.Text

    End Sub

    Private Sub optLoadAge_Click(sender As Object, e As EventArgs) Handles optLoadAge.Click
        txtLabelColumnHeader.Text = optLoadAge.Text
    End Sub

    Private Sub optLoadZone_Click(sender As Object, e As EventArgs) Handles optLoadZone.Click
        txtLabelColumnHeader.Text = optLoadZone.Text
    End Sub

    Private Sub optSubzone_Click(sender As Object, e As EventArgs) Handles optSubzone.Click
        txtLabelColumnHeader.Text = optSubzone.Text
    End Sub

    Private Sub optFormation_Click(sender As Object, e As EventArgs) Handles optFormation.Click
        txtLabelColumnHeader.Text = optFormation.Text
    End Sub

    Private Sub optMa_Click(sender As Object, e As EventArgs) Handles optMa.Click
        txtLabelColumnHeader.Text = optMa.Text
    End Sub

    Private Sub cmdLoadBWfile_Click(sender As Object, e As EventArgs) Handles cmdLoadBWfile.Click
        ' Reloading discards every edit in the grid, because LoadBWfile starts with FormatGrid.
        LoadBWfile()

    End Sub

End Class
