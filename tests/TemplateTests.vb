''' <summary>
''' Drives the main form through its menu and toolbar commands inside Ui.Run, which runs each body
''' on a fresh UI thread against a copied BugCAD folder. Each test collects what it needs into local
''' variables from inside that body and asserts only after Ui.Run returns. Saved templates go to
''' DefinitionsFolder, and UserDefaults.fil carries the last project from one run to the next.
''' </summary>
Public Class TemplateTests
    ''' <summary>
    ''' Fills cells 0 to 3 of a row with tick, type, header and source; the tick is an Object so
    ''' tests can feed 1, True, False or 0 and see how each is saved.
    ''' </summary>
    Shared Sub SetRow(grid As DataGridView, i As Integer, tick As Object, type As String, header As String, source As String)
        grid.Rows(i).Cells(0).Value = tick
        grid.Rows(i).Cells(1).Value = type
        grid.Rows(i).Cells(2).Value = header
        grid.Rows(i).Cells(3).Value = source
    End Sub

    <Fact>
    Sub SavedTemplateLoadsBackWithTicksTypesHeadersSourcesAndCurrentRow()
        Dim well = Path.Combine(Ui.Folder, "Data", "W1.BWD")
        Dim rows As New List(Of String)
        Dim current As Integer
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   main.NewTemplateToolStripMenuItem.PerformClick()
                   Dim grid = main.dgvMainTemplate
                   SetRow(grid, 0, 1, "Scale", "Scale", well)
                   SetRow(grid, 1, True, "Sample Depths", "Samples", well)
                   SetRow(grid, 2, False, "Biostrat", "Tops", well)
                   SetRow(grid, 3, 0, "Spacer", "", "")
                   ' Template and default files are reached through DefinitionsFolder in the
                   ' program and through Ui.Folder's Definitions folder in the tests, both under
                   ' the copied folder.
                   main.CurrentBCT = DefinitionsFolder & "Saved.BCT"
                   ' The saved current row is expected to be 2 after loading, so the save must
                   ' write LastUserSelectedRow.
                   LastUserSelectedRow = 2
                   main.mnuSaveTemplate.PerformClick()
                   ' Clearing the grid before loading means the checked values can only come from
                   ' the file.
                   main.NewTemplateToolStripMenuItem.PerformClick()
                   main.CurrentBCT = DefinitionsFolder & "Saved.BCT"
                   main.LoadTemplate()
                   ' Reads one row past the four written; its cells are Nothing, which CStr turns
                   ' into "", giving "|||".
                   For i = 0 To 4
                       rows.Add(String.Join("|", Enumerable.Range(0, 4).Select(Function(c) CStr(grid.Rows(i).Cells(c).Value))))
                   Next
                   current = grid.CurrentCell.RowIndex
               End Sub)
        ' Ticks 1 and True both load back as "1", and False and 0 as "0".
        Assert.Equal({"1|Scale|Scale|" & well, "1|Sample Depths|Samples|" & well, "0|Biostrat|Tops|" & well, "0|Spacer||", "|||"}, rows.ToArray())
        Assert.Equal(2, current)
    End Sub

    <Fact>
    Sub ProjectListShowsSavedTemplatesNewestFirstOrInABCOrderWithoutTheBackup()
        ' The backup name ends in a lower-case "t" and must still be left out of the list.
        For Each name In {"Beta.BCT", "Alpha.BCT", "Template_Backup.BCt"}
            File.WriteAllText(Ui.Folder & "Definitions/" & name, "Current Row: 0")
        Next
        ' Dating Alpha two days back makes Beta the newer file, so newest-first puts Beta ahead
        ' while ABC order puts Alpha ahead.
        File.SetLastWriteTime(Ui.Folder & "Definitions/Alpha.BCT", Date.Now.AddDays(-2))
        Dim newest, abc As String()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   newest = main.cmbCurrentProject.Items.Cast(Of String).ToArray()
                   main.optABC.Checked = True
                   abc = main.cmbCurrentProject.Items.Cast(Of String).ToArray()
               End Sub)
        Assert.True(Array.IndexOf(newest, "Beta.BCT") < Array.IndexOf(newest, "Alpha.BCT"))
        Assert.DoesNotContain("Template_Backup.BCt", newest)
        ' ABC order is the same names sorted by ordinal comparison.
        Assert.Equal(newest.OrderBy(Function(n) n, StringComparer.Ordinal).ToArray(), abc)
        Assert.True(Array.IndexOf(abc, "Alpha.BCT") < Array.IndexOf(abc, "Beta.BCT"))
    End Sub

    <Fact>
    Sub StartingAgainRestoresTheLastProject()
        Dim restored As String = Nothing
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   SetRow(main.dgvMainTemplate, 1, 1, "Spacer", "", "")
                   main.CurrentBCT = DefinitionsFolder & "Last.BCT"
                   main.mnuSaveTemplate.PerformClick()
                   main.Close()
               End Sub)
        ' A second Run starts a new thread with new default forms, so the project can only come
        ' back through what the first run saved.
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   restored = main.cmbCurrentProject.Text & "|" & main.dgvMainTemplate.Rows(1).Cells(1).Value
               End Sub)
        Assert.Equal("Last.BCT|Spacer", restored)
    End Sub

    <Fact>
    Sub ToolbarSaveWritesTheTemplateAndFileExitClosesSavingTheUserDefaults()
        Dim closed As Boolean
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   main.CurrentBCT = DefinitionsFolder & "Toolbar.BCT"
                   main.cmdSaveBCT.PerformClick()
                   main.ExitToolStripMenuItem.PerformClick()
                   ' Read inside the thread, since Run disposes every open form after the body
                   ' ends.
                   closed = main.IsDisposed
               End Sub)
        Assert.True(closed)
        ' No rows are set in this test, so the expected "1 Scale" line comes from the grid as the
        ' form first shows it.
        Assert.StartsWith("1 Scale", File.ReadAllText(Ui.Folder & "Definitions/Toolbar.BCT"))
        Assert.Contains("Toolbar.BCT", File.ReadAllText(Ui.Folder & "Definitions/UserDefaults.fil"))
    End Sub

    <Fact>
    Sub PasteOfARowTickedByTheUserPastesItTicked()
        Dim pasted As Object = Nothing
        Ui.Run(Sub()
                   Dim main = Ui.Forms.FrmBugCAD
                   main.Show()
                   main.NewTemplateToolStripMenuItem.PerformClick()
                   Dim grid = main.dgvMainTemplate
                   SetRow(grid, 1, True, "Biostrat", "Tops", "W1.BWD")
                   grid.CurrentCell = grid.Rows(1).Cells(1)
                   main.cmdRowCopy.PerformClick()
                   grid.CurrentCell = grid.Rows(3).Cells(1)
                   main.cmdRowPaste.PerformClick()
                   pasted = grid.Rows(3).Cells(0).Value
               End Sub)
        ' The row was ticked with True, yet the pasted cell must hold the Integer 1.
        Assert.Equal(1, pasted)
    End Sub
End Class
