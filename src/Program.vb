''' <summary>
''' Starts the template window. The CAD drawing program that owns FrmBugCAD is not here, so its
''' doSmth1 points at the drawing stand-in in stubs/.
''' </summary>
Module Program
    Sub Main()
        FrmBugCAD.doSmth1 = AddressOf CadDrawing.TakeColumn
        Application.Run(FrmBugCAD)
    End Sub
End Module
