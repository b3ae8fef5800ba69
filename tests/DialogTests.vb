''' <summary>
''' Drives the main template grid and the column dialogs the way a user would, then checks what is
''' left behind. DoubleClickRow reaches the grid's protected double-click handler. Each dialog is
''' answered by a callback queued with Ui.Later before the click that opens it, so the callback
''' finds that dialog among the open forms and presses its buttons.
''' </summary>
Public Class DialogTests
    ''' <summary>A double click on a template row, as the user gives it.</summary>
    Shared Sub DoubleClickRow(grid As DataGridView, i As Integer)
        grid.CurrentCell = grid.Rows(i).Cells(1)
        ' OnMouseDoubleClick is protected, so it is found by reflection with the NonPublic and
        ' Instance flags; the arguments give a left button with a click count of 2.
        grid.GetType().GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
    End Sub

    <Fact>
    Sub DialogsClosedByTheirOwnButtonsLeaveTheTemplateWindowUsable()
        Dim well = Path.Combine(Ui.Folder, "Data", "W1.BWD")
        Dim enabled As New List(Of Boolean)
        Dim shown = Ui.Run(Sub()
                               ' The steps run from the Shown handler because Program.Main, called
                               ' below, creates and runs the main form; closing that form at the
                               ' end lets Program.Main return.
                               AddHandler Ui.Forms.FrmBugCAD.Shown,
                                   Sub()
                                       Dim main = Ui.Forms.FrmBugCAD
                                       TemplateTests.SetRow(main.dgvMainTemplate, 1, 1, "Sample Depths", "Samples", well)
                                       TemplateTests.SetRow(main.dgvMainTemplate, 2, 1, "Biostrat", "", well)
                                       ' Queued before the double click on row 1, which opens the
                                       ' samples dialog; pressing its OK closes it.
                                       Ui.Later(Sub() Application.OpenForms.OfType(Of frmSamples).Single().cmdOK.PerformClick())
                                       DoubleClickRow(main.dgvMainTemplate, 1)
                                       enabled.Add(main.Enabled)
                                       Ui.Later(Sub()
                                                    Dim bs = Application.OpenForms.OfType(Of frmBiostrat).Single()
                                                    ' The first OK, with an empty header, is refused and
                                                    ' gives the only message Ui.Run returns, "Header
                                                    ' required!"; the second OK, with "Tops", closes the
                                                    ' dialog.
                                                    bs.txtHeader.Text = ""
                                                    bs.cmdOK.PerformClick()
                                                    bs.txtHeader.Text = "Tops"
                                                    bs.cmdOK.PerformClick()
                                                End Sub)
                                       DoubleClickRow(main.dgvMainTemplate, 2)
                                       ' A collection and finalizer pass runs between the two
                                       ' openings of the Biostrat dialog, so the reopened dialog
                                       ' is checked after anything left by the first one has been
                                       ' finalized.
                                       GC.Collect()
                                       GC.WaitForPendingFinalizers()
                                       Ui.Later(Sub() Application.OpenForms.OfType(Of frmBiostrat).Single().cmdOK.PerformClick())
                                       DoubleClickRow(main.dgvMainTemplate, 2)
                                       enabled.Add(main.Enabled)
                                       main.Close()
                                   End Sub
                               Program.Main()
                           End Sub)
        Assert.Equal({True, True}, enabled.ToArray())
        Assert.Equal({"Header required!"}, shown.ToArray())
    End Sub

    <Fact>
    Sub LastXPutsThePreviousColumnsXIntoTheCurveDialogs()
        Dim xs As New List(Of String)
        Ui.Run(Sub()
                   ' Both dialogs' cmdLastX buttons copy this shared value into their txtXCoord
                   ' boxes, where 2.5 reads back as "2.5".
                   LastX = 2.5
                   Dim stc As New frmStandardCurve
                   Dim tx As New frmTaxonCurve
                   stc.Show()
                   tx.Show()
                   stc.cmdLastX.PerformClick()
                   tx.cmdLastX.PerformClick()
                   xs.Add(stc.txtXCoord.Text)
                   xs.Add(tx.txtXCoord.Text)
               End Sub)
        Assert.Equal({"2.5", "2.5"}, xs.ToArray())
    End Sub
End Class
