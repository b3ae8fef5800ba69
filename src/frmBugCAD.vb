' Maintains a chart template as a grid whose rows each hold a draw flag, a column type, a column
' header and a data source path, and saves and loads that grid as a fixed-width text file with a
' .BCT extension in DefinitionsFolder. Double-clicking a row opens a modal attribute dialog for
' that row's type. Draw Chart walks the rows top to bottom and hands each ticked row to its type's
' form, which reads the attributes and draws the column. Both paths work through shared variables
' such as DataSourceFile, WellPrefix, DefinitionFile and CurrentHeader, which are assigned before
' each form method is called, so the order of those assignments matters. The window size and
' current project are written to UserDefaults.fil on close and restored on load.
Imports System.IO
Public Class FrmBugCAD

    ''' <summary>
    ''' Path of the template being edited; SaveTemplate and the row edit buttons treat an empty
    ''' value as an unsaved template. After Load it can hold just the file name read from
    ''' UserDefaults.fil, while the combo box and the file dialogs set a full path.
    ''' </summary>
    Public CurrentBCT As String
    ''' <summary>
    ''' CurrentDrawingType is the type text taken from column 1 on a double-click, and it picks the
    ''' case in DefineAttribs; dummy receives tag lines and error text that are read but not kept.
    ''' </summary>
    Dim CurrentDrawingType, dummy As String
    ''' <summary>
    ''' RowClipboard0 to RowClipboard3 hold the four cells of one row as text; copy and delete fill
    ''' them and paste writes them back.
    ''' </summary>
    Dim RowClipboard0, RowClipboard1, RowClipboard2, RowClipboard3, OldDataSourceFile As String
    ''' <summary>
    ''' Raised by Load and LoadTemplate, and lowered only when LoadTemplate reaches its end.
    ''' </summary>
    Dim TemplateLoadMode As Boolean
    Dim CurrentDefaultTemplate As String
    ''' <summary>
    ''' Window size read from UserDefaults.fil during Load before it is applied to the form.
    ''' </summary>
    Dim LastWindowWidth, LastWindowHeight As Double
    Dim list As New ArrayList()
    Dim Filenum As Short
    Private _EditorForm As Object
    ''' <summary>
    ''' Signature for doSmth1: no parameters and no result.
    ''' </summary>
    Delegate Sub DoSmth

    ''' <summary>
    ''' Callback that CmdDrawChart_Click invokes after drawing a column, with no check for Nothing,
    ''' so it has to be assigned before Draw Chart is clicked.
    ''' </summary>
    Public doSmth1 As DoSmth

    Public Property EditorForm() As Object
        Get
            Return _EditorForm
        End Get
        Set(ByVal value As Object)
            _EditorForm = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the starting grid, fills the project list, then restores the user, the project name
    ''' and the window size saved by FrmBugCAD_FormClosed. Errors before the defaults block jump to
    ''' L0; inside that block, Resume Next lets reading carry on past a missing or bad line.
    ''' </summary>
    Private Sub FrmBugCAD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Sets all row selections to false
        On Error GoTo L0
        TemplateLoadMode = True
        mnuStripMain.Width = Me.Width
        toolstripMain.Width = Me.Width
        dgvMainTemplate.RowCount = 50 'Number of rows in the template table
        Dim i As Integer
        ' Each of the 50 rows starts with a flag of 0, so no row is drawn until it is ticked.
        For i = 0 To 49
            dgvMainTemplate.Rows.Item(i).Cells(0).Value = 0
        Next i
        ' Row 0 starts as a ticked Scale row with header Scale, the same seed
        ' NewTemplateToolStripMenuItem_Click uses.
        dgvMainTemplate.Rows.Item(0).Selected = True
        dgvMainTemplate.Rows.Item(0).Cells(0).Value = 1
        dgvMainTemplate.Rows.Item(0).Cells(1).Value = "Scale"
        dgvMainTemplate.Rows.Item(0).Cells(2).Value = "Scale"
        ' The project list is filled before the defaults are read, so it already holds the
        ' template names when the saved project name is put in the box.
        Call LoadTemplateComboBox()
        ' Shows the last user selected template and the window width and height.
        If File.Exists(DefinitionsFolder & "UserDefaults.fil") Then
            On Error Resume Next  ' In case one of the user defaults items is missing
            ' The file alternates a bracketed tag line and a value line in the order
            ' FrmBugCAD_FormClosed writes them, and each tag is read into dummy and skipped.
            ' Reading stops at the [Tracers] tag, so the tracer values written after it are not
            ' read here.
            Dim DefaultsReader As New StreamReader(DefinitionsFolder & "UserDefaults.fil")
            dummy = DefaultsReader.ReadLine() '[User]
            DefaultUser = DefaultsReader.ReadLine()
            dummy = DefaultsReader.ReadLine() '[Current Project]
            CurrentBCT = DefaultsReader.ReadLine()
            cmbCurrentProject.Text = CurrentBCT
            dummy = DefaultsReader.ReadLine() '[Form Width]
            ' The text line is converted to a number on assignment; if that fails, Resume Next
            ' skips the assignment and the next line applies the previous value of
            ' LastWindowWidth, which is 0 at first.
            LastWindowWidth = (DefaultsReader.ReadLine())
            Me.Width = LastWindowWidth
            dummy = DefaultsReader.ReadLine() '[Form Height]
            LastWindowHeight = (DefaultsReader.ReadLine())
            Me.Height = LastWindowHeight
            dummy = DefaultsReader.ReadLine() '[Tracers]
            DefaultsReader.Close()
        End If
        Exit Sub
L0:
        ' Shows the error number followed directly by its message text.
        dummy = UCase(ErrorToString(Err.Number))
        MsgBox(Err.Number & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Turns the current row into a Scale row with header Scale. Unlike the Sample Depths, Taxon
    ''' Curve, Standard Curve and Label Boxes buttons, it does not copy DataSourceFile into the
    ''' source cell. CurrentRow records the row for later dialogs.
    ''' </summary>
    Private Sub cmdScale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScale.Click
        Dim Index As Integer
        Index = dgvMainTemplate.CurrentRow.Index
        'Draw the Scale Column
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = "Scale"
        dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Scale"
        CurrentRow = Index
    End Sub

    ''' <summary>
    ''' Opens the attribute dialog for the double-clicked row. The template file is first copied to
    ''' Template_Backup.BCt, so the file as it stood before the edit stays on disk; a row whose type
    ''' cell is blank opens nothing.
    ''' </summary>
    Private Sub dgvMainTemplate_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvMainTemplate.MouseDoubleClick
        'Double click on Grid Row. Open the attribute form for that entity.
        CurrentRow = dgvMainTemplate.CurrentRow.Index
        If File.Exists(CurrentBCT) Then
            FileCopy(CurrentBCT, DefinitionsFolder & "Template_Backup.BCt")
        End If
        GridChanged = True
        CurrentDrawingType = dgvMainTemplate.Rows.Item(CurrentRow).Cells(1).Value
        CurrentHeader = dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value
        If Not (Trim(CurrentDrawingType) = "") Then
            ' Ticks the row's draw flag, so any row opened for editing is drawn by Draw Chart.
            dgvMainTemplate.Rows.Item(CurrentRow).Cells(0).Value = True
            DataSourceFile = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
            ' This fills the text box of the default frmBiostrat instance, not the new instance
            ' DefineAttribs creates for Biostrat rows.
            frmBiostrat.txtSourceFile.Text = DataSourceFile
            Call DefineAttribs()
            ' Read again after the dialog closes, so CurrentHeader holds the cell as it now
            ' stands, untrimmed, in place of the trimmed copy that several cases set.
            CurrentHeader = dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value
        End If
    End Sub

    ''' <summary>
    ''' Opens the modal attribute dialog that matches CurrentDrawingType for grid row CurrentRow.
    ''' Most cases build the definition file name from DefinitionsFolder, the source file name up to
    ''' its first dot, a space, a type suffix and .CRV: a source of C:\Data\Well7.bw gives
    ''' WellPrefix Well7 and, for a Scale row, Well7 Scale.CRV. When the name has no dot, most of
    ''' those cases leave without a dialog, while Well Header Info shows its dialog without reading
    ''' a definition. A type that matches no case does nothing.
    ''' </summary>
    Public Sub DefineAttribs()
        On Error GoTo L0

        Select Case Trim(CurrentDrawingType)

            Case "Scale"
                'Open the Scale Attributes Form and Read the definition file for "Scale"
                Dim sc As New frmScale
                sc.mycallerScale = Me
                sc.txtHeader.Text = dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value
                sc.txtSourceFile.Text = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
                DataSourceFile = sc.txtSourceFile.Text
                ' Get the Scale String name ("i.e. "Benthic Forams") from the source file name
                If Not (Trim(DataSourceFile) = "") Then
                    WellPrefix = Path.GetFileName(DataSourceFile)
                    ' InStr is 1-based and finds the first dot, so Well7.v2.bw gives IInstr 6 and
                    ' a prefix of Well7.
                    IInstr = InStr(WellPrefix, ".")
                    If IInstr = 0 Then Exit Sub
                    WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                    DefinitionFile = DefinitionsFolder & WellPrefix & " Scale.CRV"
                Else
                    ' A blank source gives an empty DefinitionFile instead of leaving, so the
                    ' Scale dialog still opens.
                    DefinitionFile = ""
                End If
                If sc.txtHeader.Text = "" Then sc.txtHeader.Text = "Scale"
                ' The scale is automatic unless the definition says manual, as LoadTemplate
                ' leaves it.
                AutoVerticleScale = True
                sc.ReadScaleAttributes()
                ' The scale is recalculated here only when AutoVerticleScale is on.
                If AutoVerticleScale = True Then
                    sc.GetScale()
                End If
                sc.lblDefinitionFile.Text = "Definition File: " & DefinitionFile
                ShowAttribsDialog(sc)

            ' Unlike Scale, a blank source is not handled separately here: its file name has no
            ' dot, so the case leaves before the dialog opens.
            Case "Sample Depths"
                'Open the Samples Attributes Form and Read the definition file for "Sample Depths"
                Dim sd As New frmSamples
                sd.myCallerSamples = Me

                sd.txtHeader.Text = dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value
                If Trim(sd.txtHeader.Text) = "" Then sd.txtHeader.Text = "Samples"
                sd.txtSourceFile.Text = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
                DataSourceFile = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
                WellPrefix = Path.GetFileName(DataSourceFile)
                IInstr = InStr(WellPrefix, ".")
                If IInstr = 0 Then Exit Sub
                WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                DefinitionFile = DefinitionsFolder & WellPrefix & " Sample Depths.CRV"
                sd.ReadSamDepthsAttributes()
                ShowAttribsDialog(sd)

            ' No definition file name is built for this type; the curve header in
            ' cmbExistingCurves and DataSourceFile are set before BWorCSVframe,
            ' ReadDefinitionInCSV and GetSpecs run.
            Case "Taxon Curve"
                Dim sc As New frmScale
                sc.mycallerScale = Me
                CurrentHeader = Trim(dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value)
                DataSourceFile = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
                CurrentExtension = Path.GetExtension(DataSourceFile)
                'Open the Abundance Curve & Taxon Groups Attributes Form
                Dim tx As New frmTaxonCurve
                tx.txtSourceFile.Text = DataSourceFile
                tx.cmbExistingCurves.Text = dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value
                tx.mycallerTaxonCurve = Me
                tx.cmbViewData.Items.Clear()
                tx.lstTaxaInGroup.Items.Clear()

                ' Read the scale attributes file with the current bigwell header.  This allows AutoTopScale
                '   and AutoBottomScale options to work.
                sc = New frmScale()
                sc.GetScale()
                tx.txtSourceFile.Text = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
                DataSourceFile = Trim(tx.txtSourceFile.Text)
                CurrentExtension = Path.GetExtension(DataSourceFile)
                tx.BWorCSVframe()  'Changes csv files in the Data Sources folder to .bw files
                tx.ReadDefinitionInCSV()
                tx.GetSpecs()
                ShowAttribsDialog(tx)

            ' Reads no definition file here. Like the Taxon Curve case, it runs GetScale on a
            ' fresh frmScale after CurrentHeader and DataSourceFile are set and before the dialog
            ' opens.
            Case "Standard Curve"
                Dim stc As New frmStandardCurve
                stc.mycallerStandardCurve = Me
                'Open the Standard Curve Attributes Form
                stc.cmbViewData.Items.Clear()
                stc.txtHeader.Text = dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value
                CurrentHeader = Trim(dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value)
                stc.txtSourceFile.Text = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
                DataSourceFile = Trim(stc.txtSourceFile.Text)
                CurrentExtension = Path.GetExtension(DataSourceFile)
                Dim sc As New frmScale()
                sc.GetScale()
                ShowAttribsDialog(stc)

            ' This case has no dot check, so a source without an extension still opens the dialog.
            Case "E-log"
                Dim els As New frmElogs
                els.mycallerElogs = Me
                'Open the Elogs Attributes Form and Read the definition file for "E-log"
                els.cmbViewData.Items.Clear()
                CurrentHeader = Trim(dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value)
                els.cmbElogChartHeader.Text = CurrentHeader
                els.txtSourceFile.Text = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
                DataSourceFile = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
                els.GetElogAttribs()
                ShowAttribsDialog(els)

            ' The definition file is named after the column header: Well7.bw with header Forams
            ' gives Well7 Forams.CRV, and a blank header gives Well7 Biostrat.CRV.
            Case "Biostrat"
                Dim bs As New frmBiostrat
                bs.myCallerBiostrat = Me
                'Open the Biostrat Attributes Form and Read the definition file for "Biostrat"
                bs.txtHeader.Text = dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value
                CurrentHeader = Trim(dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value)
                DataSourceFile = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
                bs.txtSourceFile.Text = DataSourceFile
                WellPrefix = Path.GetFileName(DataSourceFile)
                IInstr = InStr(WellPrefix, ".")
                If IInstr = 0 Then Exit Sub
                WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                If CurrentHeader = "" Then
                    DefinitionFile = DefinitionsFolder & WellPrefix & " Biostrat.CRV"
                Else
                    DefinitionFile = DefinitionsFolder & WellPrefix & " " & CurrentHeader & ".CRV"
                End If
                bs.ReadBiostratAttributes()
                ' The header is put back after ReadBiostratAttributes, so the box shows the
                ' trimmed grid header once the read is done.
                bs.txtHeader.Text = CurrentHeader
                ShowAttribsDialog(bs)

            ' An Overall Frame row takes its prefix from the template file itself, so Gulf.BCT
            ' gives Gulf O_Frame.CRV, and the dialog opens on the second tab. Any other header is
            ' handled as an individual frame on the first tab, named from the row's source or,
            ' when that is blank, from the nearest Scale row at or above it.
            Case "Framing"
                Dim fr As New frmFraming
                fr.myCallerFraming = Me
                'Open the Framing Attributes Form and Read the definition file for "Framing"
                If Trim(dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value) = "Overall Frame" Then
                    WellPrefix = Path.GetFileName(CurrentBCT)
                    IInstr = InStr(WellPrefix, ".")
                    If IInstr = 0 Then Exit Sub
                    WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                    DefinitionFile = DefinitionsFolder & WellPrefix & " O_Frame.CRV"
                    ' The logo is shown only when CompanyLogo.jpg exists in DefinitionsFolder.
                    If File.Exists(DefinitionsFolder & "CompanyLogo.jpg") Then
                        fr.Image2.Image = Bitmap.FromFile(DefinitionsFolder & "CompanyLogo.jpg")
                    End If
                    fr.TabControl1.SelectedTab = fr.TabControl1.TabPages.Item(1)
                    fr.lblDefinitionFile_O.Text = "Definition file: " & DefinitionFile
                    fr.GetOverallFrameAttribs()
                Else
                    ' Set before GetLastScaleSourceFile, which starts its upward search from this
                    ' row.
                    CurrentMainGridRow = CurrentRow
                    DataSourceFile = dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value
                    If Trim(DataSourceFile) = "" Then
                        Call GetLastScaleSourceFile()
                    End If
                    WellPrefix = Path.GetFileName(DataSourceFile)
                    IInstr = InStr(WellPrefix, ".")
                    If IInstr = 0 Then Exit Sub
                    WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                    DefinitionFile = DefinitionsFolder & WellPrefix & " I_Frame.CRV"
                    If File.Exists(DefinitionsFolder & "CompanyLogo.jpg") Then
                        fr.Image1.Image = Bitmap.FromFile(DefinitionsFolder & "CompanyLogo.jpg")
                    End If
                    fr.TabControl1.SelectedTab = fr.TabControl1.TabPages.Item(0)
                    fr.GetIndividualFrameAttribs()
                End If
                ' Set in both branches, so for an overall frame this label also shows the O_Frame
                ' path.
                fr.lblDefinitionfile_I.Text = "Definition file: " & DefinitionFile
                ShowAttribsDialog(fr)

            ' A source with no dot, including a blank one, shows the dialog with only the logo and
            ' reads no definition file.
            Case "Well Header Info"
                Dim hd As New frmHeaders
                hd.mycallerHeaders = Me
                'Open the Headers Form and Read the definition file for "Well Header Info"
                DataSourceFile = Trim(dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value)
                WellPrefix = Path.GetFileName(DataSourceFile)
                IInstr = InStr(WellPrefix, ".")
                If IInstr = 0 Then
                    If File.Exists(DefinitionsFolder & "CompanyLogo.jpg") Then
                        hd.Image1.Image = Bitmap.FromFile(DefinitionsFolder & "CompanyLogo.jpg")
                    End If
                    ShowAttribsDialog(hd)
                    Exit Sub
                End If
                WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                DefinitionFile = DefinitionsFolder & WellPrefix & " Well Header.CRV"
                hd.txtSourceFile.Text = DataSourceFile
                hd.ReadHeaderAttributes()
                ShowAttribsDialog(hd)

            ' No source or definition path is built here, and CurveHeader, not CurrentHeader, is
            ' set before the read. The yellow cell matches the colour LoadTemplate gives Spacer
            ' rows.
            Case "Spacer"
                'Open the Spacer Attributes Form and Read the definition file for "Spacer"
                Dim sp As New frmSpacer
                sp.mycallerSpacer = Me
                CurveHeader = "Spacer"
                sp.ReadSpacerAttributes()
                ShowAttribsDialog(sp)
                dgvMainTemplate.Rows.Item(CurrentRow).Cells(1).Style.BackColor = System.Drawing.Color.Yellow

            ' The definition file is named after the trimmed header, as for Biostrat. With a blank
            ' header no definition is read, but the dialog still opens. A non-blank header is
            ' written back to the grid cell trimmed.
            Case "Label Boxes"
                Dim lc As New frmLabelColumn
                lc.mycallerLabelColumn = Me
                'Open the Label Column Form and Read the definition file for BW_AgeZones
                CurrentHeader = Trim(dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value)
                CurrentMainGridRow = CurrentRow  'The main template grid row that was double clicked
                DataSourceFile = Trim(dgvMainTemplate.Rows.Item(CurrentRow).Cells(3).Value)
                WellPrefix = Path.GetFileName(DataSourceFile)
                IInstr = InStr(WellPrefix, ".")
                If IInstr = 0 Then Exit Sub
                WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                ' Checked on a newly created form, so the box is filled from the row unless the
                ' form starts with text in it.
                If Trim(lc.txtBW_AgeZoneSource.Text) = "" Then
                    lc.txtBW_AgeZoneSource.Text = DataSourceFile
                End If
                If CurrentHeader <> "" Then
                    DefinitionFile = DefinitionsFolder & WellPrefix & " " & CurrentHeader & ".CRV"
                    dgvMainTemplate.Rows.Item(CurrentRow).Cells(2).Value = CurrentHeader
                    lc.txtLabelColumnHeader.Text = CurrentHeader
                    lc.ReadLabelColumnAttributes()
                End If
                CurrentMainGridRow = CurrentRow
                ShowAttribsDialog(lc)

        End Select

        Exit Sub
L0:
        ' The message names the header in use, since several cases change CurrentHeader before the
        ' step that can fail.
        MsgBox("Error in Sub DefineAttribs. Current Column Header: " & CurrentHeader & ". " & Err.Number & " - " & ErrorToString(Err.Number))
    End Sub
    ''' <summary>
    ''' Shows an attribute dialog modally and disposes it once it ends, so no closed dialog is left
    ''' to the finalizer. Mono leaves this window disabled when a dialog ends by hiding itself, so it
    ''' is enabled again here.
    ''' </summary>
    Private Sub ShowAttribsDialog(ByVal dialog As Form)
        dialog.ShowDialog()
        dialog.Dispose()
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Walks up from CurrentMainGridRow, that row included, to row 0 and takes column 3 of the
    ''' first row whose type reads Scale, ignoring case and outer spaces. With Scale at row 2 and
    ''' the Framing row at 5, row 2's source is used; with no Scale above, DataSourceFile keeps its
    ''' value.
    ''' </summary>
    Public Sub GetLastScaleSourceFile()
        'Because Framing only has an URA with no source file, must get the source file in order to read
        'the Framing definition file from the last Scale row that comes before the Framing.
        Dim i As Integer
        For i = CurrentMainGridRow To 0 Step -1
            If Trim(UCase(dgvMainTemplate.Rows.Item(i).Cells(1).Value)) = "SCALE" Then
                DataSourceFile = dgvMainTemplate.Rows.Item(i).Cells(3).Value
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Saves the grid, then draws each ticked row from the top. Each case sets the shared
    ''' variables, reads attributes and draws, and EntityType and related flags are assigned before
    ''' doSmth1 is invoked, so the callback sees that column's values. A well-specific definition
    ''' file that does not exist is replaced by the matching Default file in DefinitionsFolder. An
    ''' Exit For inside the Select leaves the row loop itself, so a source name with no dot ends the
    ''' drawing and the form still closes.
    ''' </summary>
    Private Sub CmdDrawChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDrawChart.Click
        'Draw the Chart
        'Auto-Save the Template Grid to the BCT file
        Call SaveTemplate()
        Dim i, j As Integer
        Dim Cvalue, DType As String

        Dim CountOfRows As Integer = dgvMainTemplate.RowCount
        XOffset = 0 'Always draw from left edge (X = 0) never from current X in drawing.  Vsi likes to draw from current model space X-location
        CurrentWellLeftEdge = 0  '1/2 major bug fix. First well was okay, next well started at previous well's left edge + Ybuffer.

        For i = 0 To CountOfRows - 1
            DType = dgvMainTemplate.Rows.Item(i).Cells(1).Value
            ' The walk ends at the first row with a blank type, so rows filled in below a blank
            ' row are not drawn.
            If Trim(DType) = "" Then Exit For
            'Use the last defined scale file when drawing.  Also get other attribute files at this time?
            If dgvMainTemplate.Rows.Item(i).Cells(0).Value <> False Then
                Select Case Trim(DType)

                    ' Before the scale is drawn, this looks down from this row to the first blank
                    ' header for one reading Individual Frame. If found, that frame's attributes
                    ' are read through the default frmFraming instance using this scale's source
                    ' prefix. The Exit For inside this search leaves only the search.
                    Case "Scale"
                        EntityType = "Scale"
                        DataSourceFile = dgvMainTemplate.Rows.Item(i).Cells(3).Value
                        For j = i To CountOfRows - 1
                            Cvalue = dgvMainTemplate.Rows.Item(j).Cells(2).Value
                            If Trim(Cvalue) = "" Then Exit For
                            If Trim(Cvalue) = "Individual Frame" Then
                                'Get Framing Attributes
                                WellPrefix = Path.GetFileName(DataSourceFile)
                                IInstr = InStr(WellPrefix, ".")
                                If IInstr = 0 Then Exit For
                                WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                                DefinitionFile = DefinitionsFolder & WellPrefix & " I_Frame.CRV"
                                frmFraming.GetIndividualFrameAttribs()
                                Exit For
                            End If
                        Next
                        Dim sc As frmScale = New frmScale()
                        sc.mycallerScale = Me
                        sc.txtHeader.Text = Trim(CurrentHeader)
                        'For the scale that comes before the first well defined, a scale DataSourceFile exists even though defined for a later well.
                        WellPrefix = Path.GetFileName(DataSourceFile)
                        IInstr = InStr(WellPrefix, ".")
                        If IInstr = 0 Then Exit For
                        WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                        DefinitionFile = DefinitionsFolder & WellPrefix & " Scale.CRV"
                        ' If Well7 Scale.CRV is absent, Default Scale.CRV is read instead.
                        If Not File.Exists(DefinitionFile) Then DefinitionFile = DefinitionsFolder & "Default Scale.CRV"
                        ' Forced on before the read, as in DefineAttribs, but GetScale below runs
                        ' whatever value the read leaves.
                        AutoVerticleScale = True
                        sc.ReadScaleAttributes()
                        sc.GetScale()
                        sc.DrawScaleNow()
                        ' doSmth1 runs after every drawn column except a Spacer.
                        doSmth1.Invoke()

                    Case "Sample Depths"
                        'Draw the Samples Column
                        EntityType = "Sample Depths"
                        Dim sm As frmSamples = New frmSamples()
                        sm.myCallerSamples = Me
                        CurrentHeader = Trim(dgvMainTemplate.Rows.Item(i).Cells(2).Value)
                        sm.txtHeader.Text = CurrentHeader
                        DataSourceFile = dgvMainTemplate.Rows.Item(i).Cells(3).Value
                        sm.txtSourceFile.Text = DataSourceFile
                        WellPrefix = Path.GetFileName(DataSourceFile)
                        IInstr = InStr(WellPrefix, ".")
                        If IInstr = 0 Then Exit For
                        WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                        DefinitionFile = DefinitionsFolder & WellPrefix & " Sample Depths.CRV"
                        If Not File.Exists(DefinitionFile) Then DefinitionFile = DefinitionsFolder & "Default Sample Depths.crv"
                        sm.ReadSamDepthsAttributes()
                        ' The samples are loaded between reading the attributes and drawing them.
                        sm.LoadSamples()
                        sm.DrawSamplesNow()
                        doSmth1.Invoke()

                    ' WellPrefix is computed only to check for a dot; the definition is read by
                    ' curve header through ReadDefinitionInCSV. This case only ever sets
                    ' RotateHeader to True, so when the box is clear it keeps the value an earlier
                    ' row left.
                    Case "Taxon Curve"
                        'Draw the Taxon Curve
                        Dim tx As New frmTaxonCurve
                        tx.mycallerTaxonCurve = Me
                        DataSourceFile = dgvMainTemplate.Rows.Item(i).Cells(3).Value
                        WellPrefix = Path.GetFileName(DataSourceFile)
                        CurrentHeader = Trim(dgvMainTemplate.Rows.Item(i).Cells(2).Value)
                        IInstr = InStr(WellPrefix, ".")
                        If IInstr = 0 Then Exit For
                        WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                        tx.cmbExistingCurves.Text = CurrentHeader
                        tx.txtSourceFile.Text = DataSourceFile
                        tx.ReadDefinitionInCSV()
                        If tx.chkRotateHeader.CheckState = CheckState.Checked Then RotateHeader = True
                        tx.DrawCurveNow()
                        EntityType = "Abundance Column"
                        BugCAD_OpenPolyLine = False
                        doSmth1.Invoke()

                    Case "Standard Curve"
                        Dim st As New frmStandardCurve
                        st.mycallerStandardCurve = Me
                        CurrentHeader = Trim(dgvMainTemplate.Rows.Item(i).Cells(2).Value)
                        st.txtHeader.Text = CurrentHeader
                        DataSourceFile = dgvMainTemplate.Rows.Item(i).Cells(3).Value
                        st.txtSourceFile.Text = DataSourceFile
                        st.DrawCurveNow()
                        EntityType = "Abundance Column"
                        BugCAD_OpenPolyLine = False
                        doSmth1.Invoke()

                    ' E-log columns set the open-polyline flag True and the curve style to ELOG,
                    ' where the Taxon and Standard Curve cases set the flag False.
                    Case "E-log"
                        Dim el As New frmElogs
                        el.mycallerElogs = Me
                        CurrentHeader = Trim(dgvMainTemplate.Rows.Item(i).Cells(2).Value)
                        DataSourceFile = Trim(dgvMainTemplate.Rows.Item(i).Cells(3).Value)
                        el.GetElogAttribs()
                        el.DrawElog()
                        EntityType = "Abundance Column"
                        CurrentCurveStyle = "ELOG"
                        BugCAD_OpenPolyLine = True
                        doSmth1.Invoke()

                    Case "Biostrat"
                        'Draw the Biostrat
                        Dim bs As New frmBiostrat
                        bs.myCallerBiostrat = Me
                        CurrentHeader = Trim(dgvMainTemplate.Rows.Item(i).Cells(2).Value)
                        DataSourceFile = Trim(dgvMainTemplate.Rows.Item(i).Cells(3).Value)
                        WellPrefix = Path.GetFileName(DataSourceFile)
                        IInstr = InStr(WellPrefix, ".")
                        If IInstr = 0 Then Exit For
                        WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                        ' Cleared for Biostrat; later Taxon Curve rows keep it False unless their
                        ' own box is ticked.
                        RotateHeader = False
                        bs.ReadBiostratAttributes()
                        bs.txtHeader.Text = CurrentHeader
                        Call bs.DrawBiostrat()
                        EntityType = "Biostrat"
                        doSmth1.Invoke()

                    ' An Overall Frame is drawn through its button handler with no sender, and no
                    ' doSmth1 call or EntityType change follows it. An individual frame does not
                    ' read this row's source: DataSourceFile is whatever an earlier drawn row
                    ' left, such as the Scale above it.
                    Case "Framing"
                        'Draw the Framing
                        Dim fr As New frmFraming
                        fr.myCallerFraming = Me
                        If Trim(dgvMainTemplate.Rows.Item(i).Cells(2).Value) = "Overall Frame" Then
                            WellPrefix = Path.GetFileName(CurrentBCT)
                            IInstr = InStr(WellPrefix, ".")
                            If IInstr = 0 Then Exit For
                            WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                            DefinitionFile = DefinitionsFolder & WellPrefix & " O_Frame.CRV"
                            If Not File.Exists(DefinitionFile) Then DefinitionFile = DefinitionsFolder & "Default O_Frame.crv"
                            fr.GetOverallFrameAttribs()
                            fr.cmdDrawOverall_Click(Nothing, New EventArgs())
                        Else
                            CurrentMainGridRow = i
                            WellPrefix = Path.GetFileName(DataSourceFile)
                            IInstr = InStr(WellPrefix, ".")
                            If IInstr = 0 Then Exit For
                            WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                            DefinitionFile = DefinitionsFolder & WellPrefix & " I_Frame.CRV"
                            If Not File.Exists(DefinitionFile) Then DefinitionFile = DefinitionsFolder & "Default I_Frame.crv"
                            'Get the Framing attributes  Scale.DataSourceFile, Scale.AutoTopScale, .AutoBottomScale, .LengthAboveTop, .LengthBelowBottom
                            fr.GetIndividualFrameAttribs()
                            fr.DrawBigFrame()
                            EntityType = "Framing"
                            doSmth1.Invoke()
                        End If

                    Case "Spacer"
                        'Draw the Spacer
                        Dim sp As New frmSpacer
                        sp.mycallerSpacer = Me
                        sp.ReadSpacerAttributes()
                        sp.AddSpacerNow()
                        ' Spacer rows are the only rows in this loop that add to NumWellsDrawn.
                        NumWellsDrawn = NumWellsDrawn + 1

                    Case "Well Header Info"

                        Dim he As New frmHeaders
                        he.mycallerHeaders = Me
                        DataSourceFile = dgvMainTemplate.Rows.Item(i).Cells(3).Value
                        WellPrefix = Path.GetFileName(DataSourceFile)
                        IInstr = InStr(WellPrefix, ".")
                        ' With no dot in the source, the attributes are read and Exit Sub ends the
                        ' whole drawing, skipping the remaining rows and Me.Close.
                        If IInstr = 0 Then
                            he.ReadHeaderAttributes()
                            Exit Sub
                        End If
                        WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                        DefinitionFile = DefinitionsFolder & WellPrefix & " Well Header.CRV"
                        If Not File.Exists(DefinitionFile) Then
                            DefinitionFile = DefinitionsFolder & "Default Well Header.CRV"
                        End If
                        he.txtSourceFile.Text = DataSourceFile
                        he.ReadHeaderAttributes()
                        ' When the default header definition is used, the source prefix becomes
                        ' the well caption, so Well7.bw gives Well7.
                        If DefinitionFile = DefinitionsFolder & "Default Well Header.CRV" Then
                            he.txtBigWellHeader.Text = WellPrefix
                            MainWellHeaderCaption = WellPrefix
                        End If
                        EntityType = "Well Header Info"
                        doSmth1.Invoke()

                    Case "Label Boxes"
                        Dim lc As New frmLabelColumn
                        lc.mycallerLabelColumn = Me
                        CurrentHeader = Trim(dgvMainTemplate.Rows.Item(i).Cells(2).Value)
                        'Open the Label Column Form and Read the definition file for BW_AgeZones
                        CurrentMainGridRow = i
                        DataSourceFile = Trim(dgvMainTemplate.Rows.Item(i).Cells(3).Value)
                        WellPrefix = Path.GetFileName(DataSourceFile)
                        IInstr = InStr(WellPrefix, ".")
                        If IInstr = 0 Then Exit For
                        WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                        DefinitionFile = DefinitionsFolder & WellPrefix & " " & CurrentHeader & ".CRV"
                        ' The Label Boxes default file is named after the header, so header "Ages"
                        ' falls back to "Default Ages.CRV".
                        If Not File.Exists(DefinitionFile) Then DefinitionFile = DefinitionsFolder & "Default " & CurrentHeader & ".CRV"
                        lc.txtLabelColumnHeader.Text = CurrentHeader
                        lc.ReadLabelColumnAttributes()
                        lc.DrawLabelColumn()
                        EntityType = "Label Boxes"
                        'Label boxes can come before all other well entities. This ensures well horizontal positioning is okay
                        doSmth1.Invoke()

                End Select
            End If
        Next
        ' Reached when the walk finishes, meets a blank type or leaves early through Exit For.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Makes the current row a Sample Depths row and copies DataSourceFile, the path left by the
    ''' last dialog, draw or load, into its source cell. A header that still reads Scale or Well
    ''' Header Info is cleared, so a Scale/Scale row becomes Sample Depths with a blank header.
    ''' </summary>
    Private Sub cmdSamples_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSamples.Click
        Dim Index As Integer

        Index = dgvMainTemplate.CurrentRow.Index
        'Draw the Sample Depths Column
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = "Sample Depths"
        dgvMainTemplate.Rows.Item(Index).Cells(3).Value = DataSourceFile
        CurrentRow = Index
        If dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Scale" Or dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Well Header Info" Then
            dgvMainTemplate.Rows.Item(Index).Cells(2).Value = ""
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the Sample Depths button, with the type Taxon Curve.
    ''' </summary>
    Private Sub cmdTaxonCurve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTaxonCurve.Click
        Dim Index As Integer

        Index = dgvMainTemplate.CurrentRow.Index
        'Draw the Taxon Curve
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = "Taxon Curve"
        dgvMainTemplate.Rows.Item(Index).Cells(3).Value = DataSourceFile
        CurrentRow = Index
        If dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Scale" Or dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Well Header Info" Then
            dgvMainTemplate.Rows.Item(Index).Cells(2).Value = ""
        End If
    End Sub
    ''' <summary>
    ''' Like the Sample Depths button, but the source cell is left unchanged.
    ''' </summary>
    Private Sub cmdElogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElogs.Click
        Dim Index As Integer

        Index = dgvMainTemplate.CurrentRow.Index
        'Draw the E-logs
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = "E-log"
        CurrentRow = Index
        If dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Scale" Or dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Well Header Info" Then
            dgvMainTemplate.Rows.Item(Index).Cells(2).Value = ""
        End If
    End Sub

    ''' <summary>
    ''' CurrentBCT takes whatever FileName the dialog holds once it closes; when that is empty,
    ''' SaveTemplate only shows its unsaved-template message.
    ''' </summary>
    Private Sub SaveTemplateAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveTemplateAsToolStripMenuItem.Click
        With SaveFileDialog1
            .DefaultExt = ".BCT"
            .Filter = "BugCAD Templates|*.BCT"
            .InitialDirectory = DefinitionsFolder
        End With
        SaveFileDialog1.ShowDialog()
        CurrentBCT = SaveFileDialog1.FileName()
        SaveTemplate()
        ' Mid past the length of the Definitions folder drops that folder, so the box shows just
        ' the name. A file saved in another folder is cut at the same place.
        cmbCurrentProject.Text = Mid(CurrentBCT, Len(DefinitionsFolder) + 1)
    End Sub

    ''' <summary>
    ''' Writes the grid to CurrentBCT as fixed-width lines: a two-character flag, the type cut or
    ''' padded to 30, the header cut or padded to 35, then the source padded but not cut. These
    ''' widths put the fields at characters 3, 33 and 68, the offsets LoadTemplate reads with Mid. A
    ''' ticked Scale row is written as 1, a space, Scale plus 25 spaces, Scale plus 30 spaces, then
    ''' the path. Once the file is opened, GridChanged is cleared on every exit, including errors.
    ''' </summary>
    Private Sub SaveTemplate()

        On Error GoTo L0
        If Trim(CurrentBCT) = "" Then
            MsgBox("This template has not been saved.  Drawing will continue, but be aware that you have not given it a filename. Give it a filename by choosing 'Save Template As...' in the File menu. To stop seeing this message, uncheck the 'Autosave' option in the Options menu.")
            Exit Sub
        End If

        Dim j As Short
        Dim c0, c1, c2, c3 As String

        Dim TemplateWriter As New StreamWriter(CurrentBCT)
        For j = 0 To dgvMainTemplate.RowCount - 1   ' For loop through all rows of the grid
            ' An empty type cell ends the rows, and the file then gets the Current Row footer.
            If dgvMainTemplate.Rows.Item(j).Cells(1).Value = Nothing Then Exit For
            'Format each cell's contents, then print to a text file.
            c0 = Trim(dgvMainTemplate.Rows.Item(j).Cells(0).Value)
            If Trim(c0) = "" Then c0 = False
            If c0 Then c0 = 1 Else c0 = 0
            If UCase(c0) = "1" Then c0 = "1 "
            If UCase(c0) = "0" Then c0 = "0 "
            If c0 = "  " Then c0 = "0 "
            c1 = dgvMainTemplate.Rows.Item(j).Cells(1).Value
            ' Padding before the cut fills a short type with spaces; a type longer than 30
            ' characters loses its end, and the header below is treated the same way at 35.
            c1 = c1 & "                             "
            c1 = c1.Substring(0, 30)
            ' A type cell of only spaces ends the file with two blank lines and no footer;
            ' LoadTemplate then stops at the first blank line and sets LastUserSelectedRow to 0.
            If Trim(c1) = "" Then
                TemplateWriter.WriteLine(" ")
                TemplateWriter.WriteLine(" ")
                TemplateWriter.Close()
                GridChanged = False
                Exit Sub
            End If
            c2 = dgvMainTemplate.Rows.Item(j).Cells(2).Value
            c2 = c2 & "                                   "
            c2 = c2.Substring(0, 35)
            c3 = dgvMainTemplate.Rows.Item(j).Cells(3).Value
            ' The source is padded but not cut, so LoadTemplate's 150-character Mid takes at most
            ' the first 150 characters of the path.
            c3 = c3 & "                                                                                                                                               "
            'CREATE A Line IN THE TEXT FILE
            TemplateWriter.WriteLine(c0 & c1 & c2 & c3)
        Next j
        ' Footer read back by LoadTemplate: a line starting Curr, with the number taken from
        ' character 14, so Current Row: 7 gives 7.
        TemplateWriter.WriteLine("Current Row: " & LastUserSelectedRow)
        TemplateWriter.WriteLine("   ")
        TemplateWriter.Close()
        GridChanged = False
        Exit Sub
L0:
        If TemplateWriter IsNot Nothing Then TemplateWriter.Close()
        MsgBox("Error saving " & CurrentBCT & ".   " & Err.Number & " - " & ErrorToString(Err.Number))
        GridChanged = False
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub mnuSaveTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveTemplate.Click, cmdSaveBCT.Click
        SaveTemplate()
    End Sub

    ''' <summary>
    ''' Lists the .BCT files in DefinitionsFolder in the project combo box, leaving out
    ''' Template_Backup.BCt. With optMostRecent checked, the names are ordered by last write time;
    ''' otherwise the combo box sorts them alphabetically.
    ''' </summary>
    Public Sub LoadTemplateComboBox()
        'Load the combo box with all projects containing BCT in C:\BugCAD\Definitions
        On Error GoTo L0
        'BCT = Current Project
        'BCtemp = Template Backup

        Dim di As New IO.DirectoryInfo(DefinitionsFolder)
        Dim i, j As Integer
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.BCT")
        Dim fi As IO.FileInfo
        Dim dt As DateTime
        Dim ListItem, ListItem_, ListItem1 As String

        cmbCurrentProject.Sorted = False
        cmbCurrentProject.Items.Clear()
        lstProjectsSortedByDate.Items.Clear()
        'Load the combo box
        If optMostRecent.Checked Then
            For Each fi In aryFi
                dt = fi.LastWriteTime
                ' Day and month are padded to two digits and placed after the year, so the
                ' prefixes sort in date order; a day of 5 becomes 05.
                ListItem = dt.Day
                i = Len(ListItem)
                If i = 1 Then ListItem = "0" & ListItem
                ListItem_ = dt.Month
                i = Len(ListItem_)
                If i = 1 Then ListItem_ = "0" & ListItem_
                ListItem1 = dt.Year & ListItem_ & ListItem
                lstProjectsSortedByDate.Items.Add(ListItem1 & "_" & fi.Name)
            Next
            'Sort the listbox from the highest to the lowest
            j = lstProjectsSortedByDate.Items.Count - 1
            Dim Listitem2 As String
            For i = 0 To lstProjectsSortedByDate.Items.Count - 1
                Listitem2 = lstProjectsSortedByDate.Items.Item(j - i)
                ' The date prefix contains no underscore, so cutting at the first underscore keeps
                ' file names that contain underscores whole.
                Dim g As Integer = InStr(Listitem2, "_")
                'remove the date prefix
                Listitem2 = Mid(Listitem2, g + 1)
                If Trim(Listitem2) = Trim("Template_Backup.BCt") Then GoTo jump1
                cmbCurrentProject.Items.Add(Listitem2)
jump1:
            Next
        Else
            For Each fi In aryFi
                If Trim(fi.Name) = Trim("Template_Backup.BCt") Then GoTo jump2
                cmbCurrentProject.Items.Add(fi.Name)
jump2:
            Next
            cmbCurrentProject.Sorted = True
        End If

        Exit Sub
L0:
        ' Errors whose message starts with APPLICATION are passed over without a message; any
        ' other error is shown.
        dummy = UCase(ErrorToString(Err.Number))
        If dummy.Substring(0, 11) <> "APPLICATION" Then
            MsgBox(Err.Number & ErrorToString(Err.Number))
        End If
    End Sub
    Private Sub optMostRecent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMostRecent.CheckedChanged
        Call LoadTemplateComboBox()
    End Sub
    ''' <summary>
    ''' The list holds bare names, so the folder is added before the template is loaded.
    ''' </summary>
    Private Sub cmbCurrentProject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCurrentProject.SelectedIndexChanged
        CurrentBCT = DefinitionsFolder & cmbCurrentProject.SelectedItem
        Call LoadTemplate()
        dgvMainTemplate.Select()
    End Sub
    ''' <summary>
    ''' Reads CurrentBCT into the grid using the fixed columns SaveTemplate writes, then reads the
    ''' first Scale row's scale attributes and selects the row saved in the footer. An empty or
    ''' missing path leaves the grid untouched. The grid starts with 10 rows and is kept two rows
    ''' longer than the lines read, so the next line always has a row to go to.
    ''' </summary>
    Public Sub LoadTemplate()
        On Error GoTo L0
        Dim c0 As String
        Dim i, cnt As Integer

        TemplateLoadMode = True
        AutoVerticleScale = True
        If CurrentBCT = "" Then Exit Sub
        If Not File.Exists(CurrentBCT) Then Exit Sub
        dgvMainTemplate.Rows.Clear()
        Dim TemplateReader As New StreamReader(CurrentBCT)
        dgvMainTemplate.RowCount = 10
        Do While TemplateReader.Peek() <> -1
            c0 = TemplateReader.ReadLine()
            ' Padding keeps the Substring calls below from failing on lines shorter than four
            ' characters; a blank line still trims to empty.
            c0 = c0 & "                                                      "
            cnt = cnt + 1
            ' A blank line or the footer ends the read; Val turns the text after Current Row: into
            ' the row number, or 0 when there is none.
            If Trim(c0) = "" Or c0.Substring(0, 4) = "Curr" Then
                LastUserSelectedRow = Val(Trim(Mid(c0, 14)))
                Exit Do
            End If
            'note the structure of the BCT (Bugcad Template) file.  strings are fixed position.
            If Trim(c0.Substring(0, 2)) = "1" Then  'Overcome text file problem of when user types in a "0" then converts to "00"
                dgvMainTemplate.Rows.Item(cnt - 1).Cells(0).Value = 1
            Else
                dgvMainTemplate.Rows.Item(cnt - 1).Cells(0).Value = 0
            End If
            dgvMainTemplate.Rows.Item(cnt - 1).Cells(1).Value = Trim(Mid(c0, 3, 30))
            If Trim(Mid(c0, 3, 30)) = "Spacer" Then
                dgvMainTemplate.Rows.Item(cnt - 1).Cells(1).Style.BackColor = System.Drawing.Color.Yellow
            End If
            dgvMainTemplate.Rows.Item(cnt - 1).Cells(2).Value = Trim(Mid(c0, 33, 35))
            dgvMainTemplate.Rows.Item(cnt - 1).Cells(3).Value = Trim(Mid(c0, 68, 150))
            ' After the third line, cnt is 3 and the grid has 5 rows.
            dgvMainTemplate.RowCount = cnt + 2
        Loop
        TemplateReader.Close()

        ' Only the first Scale row is used. If its source has no dot, the sub leaves before the
        ' saved row is selected and TemplateLoadMode stays raised.
        For i = 0 To dgvMainTemplate.RowCount - 1
            If Trim(dgvMainTemplate.Rows.Item(i).Cells(1).Value) = "Scale" Then
                CurrentDrawingType = "Scale"
                'open the scale form to read the attributes of the first scale.
                Dim sc As New frmScale
                sc.mycallerScale = Me
                DataSourceFile = dgvMainTemplate.Rows.Item(i).Cells(3).Value
                WellPrefix = Path.GetFileName(Module1.DataSourceFile)
                IInstr = InStr(Module1.WellPrefix, ".")
                If IInstr = 0 Then Exit Sub
                WellPrefix = WellPrefix.Substring(0, IInstr - 1)
                DefinitionFile = DefinitionsFolder & WellPrefix & " Scale.CRV"
                sc.ReadScaleAttributes()
                sc.GetScale()
                Exit For
            End If
        Next
        'Highlight the last user selected row in template grid.
        dgvMainTemplate.CurrentCell = dgvMainTemplate.Rows(LastUserSelectedRow).Cells(0)
        dgvMainTemplate.Rows.Item(LastUserSelectedRow).Selected = True
        TemplateLoadMode = False

        Exit Sub
L0:
        MsgBox(Err.Number & ErrorToString(Err.Number))
    End Sub

    ''' <summary>
    ''' Same 50-row seed as Load. It also clears the paths, so SaveTemplate and the row edit buttons
    ''' treat the grid as unsaved.
    ''' </summary>
    Private Sub NewTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTemplateToolStripMenuItem.Click
        'Select all rows & turn off draw for all rows.
        Dim i As Integer
        dgvMainTemplate.Rows.Clear()
        dgvMainTemplate.RowCount = 50 'Number of rows in the template table
        For i = 0 To 49
            dgvMainTemplate.Rows.Item(i).Cells(0).Value = 0
        Next i
        dgvMainTemplate.Rows.Item(0).Cells(0).Value = 1
        dgvMainTemplate.Rows.Item(0).Cells(1).Value = "Scale"
        dgvMainTemplate.Rows.Item(0).Cells(2).Value = "Scale"
        DefinitionFile = ""
        DataSourceFile = ""
        CurrentBCT = ""
    End Sub

    Private Sub OpenTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenTemplateToolStripMenuItem.Click
        With OpenFileDialog1
            .DefaultExt = ".BCT"
            .Filter = "BugCAD Templates|*.BCT"
            .InitialDirectory = DefinitionsFolder
        End With
        ' As with Save As, the result is not checked; LoadTemplate leaves the grid alone when
        ' FileName is empty or names no existing file.
        OpenFileDialog1.ShowDialog()
        CurrentBCT = OpenFileDialog1.FileName()
        Call LoadTemplate()
        dgvMainTemplate.Select()

    End Sub

    ''' <summary>
    ''' Deletes AutoRun.txt from BugCADFolder, then rewrites UserDefaults.fil only if it already
    ''' exists. The user line is read first so it survives the rewrite, and the project is stored as
    ''' a bare file name. The tag and value order must match what Load reads back.
    ''' </summary>
    Private Sub FrmBugCAD_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If File.Exists(BugCADFolder & "AutoRun.txt") Then File.Delete(BugCADFolder & "AutoRun.txt")
        'Save the current displayed template in a text file to be loaded when program starts.
        If File.Exists(DefinitionsFolder & "UserDefaults.fil") Then
            'Save the current project name in the User Defaults file.
            Dim DefaultsReader As New StreamReader(DefinitionsFolder & "UserDefaults.fil")
            dummy = DefaultsReader.ReadLine() 'User ID
            DefaultUser = DefaultsReader.ReadLine()
            DefaultsReader.Close()
            Dim DefaultsWriter As New StreamWriter(DefinitionsFolder & "UserDefaults.fil")
            DefaultsWriter.WriteLine("[User]")
            DefaultsWriter.WriteLine(DefaultUser)
            DefaultsWriter.WriteLine("[Current Project]")
            DefaultsWriter.WriteLine(Path.GetFileName(CurrentBCT))
            DefaultsWriter.WriteLine("[Form Width]")
            DefaultsWriter.WriteLine(Me.Width)
            DefaultsWriter.WriteLine("[Form Height]")
            DefaultsWriter.WriteLine(Me.Height)
            DefaultsWriter.WriteLine("[Tracers]")
            DefaultsWriter.WriteLine(mnuTracers.CheckState)
            DefaultsWriter.WriteLine("[Tracers Color]")
            DefaultsWriter.WriteLine(mnuTracerColor.Text)
            DefaultsWriter.Close()
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the Sample Depths button, with the type Standard Curve.
    ''' </summary>
    Private Sub cmdStandardCurve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStandardCurve.Click
        Dim Index As Integer

        Index = dgvMainTemplate.CurrentRow.Index
        'Draw the Standard Curve
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = "Standard Curve"
        dgvMainTemplate.Rows.Item(Index).Cells(3).Value = DataSourceFile
        CurrentRow = Index
        If dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Scale" Or dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Well Header Info" Then
            dgvMainTemplate.Rows.Item(Index).Cells(2).Value = ""  'set the column header to blank
        End If
    End Sub

    ''' <summary>
    ''' Like the E-log button, this leaves the source cell unchanged.
    ''' </summary>
    Private Sub cmdBiostrat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBiostrat.Click
        Dim Index As Integer

        Index = dgvMainTemplate.CurrentRow.Index
        'Draw the Biostrat
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = "Biostrat"
        CurrentRow = Index
        If dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Scale" Or dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Well Header Info" Then
            dgvMainTemplate.Rows.Item(Index).Cells(2).Value = ""
        End If
    End Sub

    ''' <summary>
    ''' The header of a Framing row is cleared whatever it held, and the source cell is left
    ''' unchanged.
    ''' </summary>
    Private Sub cmdFraming_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFraming.Click
        Dim Index As Integer

        Index = dgvMainTemplate.CurrentRow.Index
        'Draw the Framing
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = "Framing"
        dgvMainTemplate.Rows.Item(Index).Cells(2).Value = ""
        CurrentRow = Index
    End Sub

    ''' <summary>
    ''' The header is cleared and the source cell is left unchanged; the yellow colour is applied
    ''' only by DefineAttribs and LoadTemplate.
    ''' </summary>
    Private Sub cmdSpacer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpacer.Click
        Dim Index As Integer

        Index = dgvMainTemplate.CurrentRow.Index
        'Draw the Spacer
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = "Spacer"
        dgvMainTemplate.Rows.Item(Index).Cells(2).Value = ""
        CurrentRow = Index
    End Sub

    ''' <summary>
    ''' The template file is first copied to Template_Backup.BCt, or the user is asked to save when
    ''' there is no file. The insert happens either way and puts an empty row above the current one.
    ''' </summary>
    Private Sub cmdInsertRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertRow.Click
        'Insert a row above this row
        If Trim(CurrentBCT) = "" Then
            MsgBox("Please save this project using the File-Save As menu.")
        Else
            FileCopy(CurrentBCT, DefinitionsFolder & "Template_Backup.BCt")
        End If
        CurrentRow = dgvMainTemplate.CurrentRow.Index
        dgvMainTemplate.Rows.Insert(CurrentRow)
    End Sub

    ''' <summary>
    ''' The header is cleared and the source cell is left unchanged.
    ''' </summary>
    Private Sub cmdHeaderInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHeaderInfo.Click
        'Draw the Well Header Info Column
        Dim Index As Integer

        Index = dgvMainTemplate.CurrentRow.Index
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = "Well Header Info"
        dgvMainTemplate.Rows.Item(Index).Cells(2).Value = ""
        CurrentRow = Index
    End Sub

    Private Sub cmdRowCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRowCopy.Click
        Dim Index As Integer

        'Copy current row to clipboard
        Index = dgvMainTemplate.CurrentRow.Index
        RowClipboard0 = dgvMainTemplate.Rows.Item(Index).Cells(0).Value
        RowClipboard1 = dgvMainTemplate.Rows.Item(Index).Cells(1).Value
        RowClipboard2 = dgvMainTemplate.Rows.Item(Index).Cells(2).Value
        RowClipboard3 = dgvMainTemplate.Rows.Item(Index).Cells(3).Value
    End Sub

    ''' <summary>
    ''' Backs up the template in the same way as the insert, then overwrites the current row with
    ''' the copied cells.
    ''' </summary>
    Private Sub cmdRowPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRowPaste.Click
        If Trim(CurrentBCT) = "" Then
            MsgBox("Please save this project using the File-Save As menu.")
        Else
            FileCopy(CurrentBCT, DefinitionsFolder & "Template_Backup.BCt")
        End If
        'Overwrite current row with the one in the clipboard
        Dim Index As Short

        Index = dgvMainTemplate.CurrentRow.Index
        ' The copied check value is held as text: "1", or "True" for a box ticked by the user.
        If RowClipboard0 = "1" Or RowClipboard0 = "True" Then
            dgvMainTemplate.Rows.Item(Index).Cells(0).Value = 1
        Else
            dgvMainTemplate.Rows.Item(Index).Cells(0).Value = 0
        End If
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = RowClipboard1
        dgvMainTemplate.Rows.Item(Index).Cells(2).Value = RowClipboard2
        dgvMainTemplate.Rows.Item(Index).Cells(3).Value = RowClipboard3
    End Sub

    ''' <summary>
    ''' Removes each selected row after the same backup step as insert and paste.
    ''' </summary>
    Private Sub cmdDeleteRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteRow.Click
        'Delete Current Row in dgvMainTemplate
        'first copy current row to rowclipboard to overwrite crossing line that occurs after row is deleted.
        'If drawing a chart, use dgvMainTemplate to find out if a row is selected or not
        On Error GoTo L0
        Dim i As Integer
        If Trim(CurrentBCT) = "" Then
            MsgBox("Please save this project using the File-Save As menu.")
        Else
            FileCopy(CurrentBCT, DefinitionsFolder & "Template_Backup.BCt")
        End If

        Dim sRow As DataGridViewRow
        For Each sRow In dgvMainTemplate.SelectedRows
            ' Each pass copies the row under the cursor, which need not be sRow, into the row
            ' clipboard before sRow is removed.
            i = dgvMainTemplate.CurrentRow.Index
            RowClipboard0 = dgvMainTemplate.Rows.Item(i).Cells(0).Value
            RowClipboard1 = dgvMainTemplate.Rows.Item(i).Cells(1).Value
            RowClipboard2 = dgvMainTemplate.Rows.Item(i).Cells(2).Value
            RowClipboard3 = dgvMainTemplate.Rows.Item(i).Cells(3).Value
            dgvMainTemplate.Rows.Remove(sRow)
        Next
        Exit Sub
L0:
        MsgBox("Error deleting rows in template.   " & Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    Private Sub cmdMoveRowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoveRowUp.Click
        If dgvMainTemplate.CurrentCell.RowIndex = 0 Then Exit Sub
        Call MoveRow(-1)
    End Sub

    Private Sub cmdMoveRowDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoveRowDown.Click
        ' The last grid row cannot move down.
        If dgvMainTemplate.CurrentCell.RowIndex = dgvMainTemplate.RowCount - 1 Then Exit Sub
        Call MoveRow(1)
    End Sub

    ''' <summary>
    ''' Removes the current row, inserts the same row object at the offset index, then puts the
    ''' current cell in the same column of the moved row. With i = -1, row 4 lands at row 3. Nothing
    ''' happens when no cell is selected.
    ''' </summary>
    Private Sub MoveRow(ByVal i As Integer)
        If dgvMainTemplate.SelectedCells.Count > 0 Then
            Dim rowID As Integer = dgvMainTemplate.CurrentCell.RowIndex
            Dim colID As Integer = dgvMainTemplate.CurrentCell.ColumnIndex

            Dim selectedRow As DataGridViewRow = dgvMainTemplate.CurrentRow
            dgvMainTemplate.Rows.Remove(selectedRow)
            dgvMainTemplate.Rows.Insert(rowID + i, selectedRow)
            dgvMainTemplate.CurrentCell = dgvMainTemplate(colID, rowID + i)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the Sample Depths button, with the type Label Boxes.
    ''' </summary>
    Private Sub cmdLabelColumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLabelColumn.Click
        'Draw the Label Column
        Dim Index As Integer

        Index = dgvMainTemplate.CurrentRow.Index
        dgvMainTemplate.Rows.Item(Index).Cells(1).Value = "Label Boxes"
        dgvMainTemplate.Rows.Item(Index).Cells(3).Value = DataSourceFile
        CurrentRow = Index
        If dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Scale" Or dgvMainTemplate.Rows.Item(Index).Cells(2).Value = "Well Header Info" Then
            dgvMainTemplate.Rows.Item(Index).Cells(2).Value = ""
        End If
    End Sub

    Private Sub dgvMainTemplate_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMainTemplate.CellContentClick

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Shown modally, with this form as its owner.
        Dim af As New frmAboutBox1
        af.ShowDialog(Me)
    End Sub


End Class
