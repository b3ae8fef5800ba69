' Form code that sets up the shared drawing state for tracer lines and switches the source panel
' to match the file type. DrawTracers copies the curve type, column width, centred justification
' and the tracer colour from the main form's menu into shared fields, then steps through the
' tracer positions. BWorCSVframe shows either the CSV panel or the other source panel, then calls
' that panel's loader.
Partial Class frmTaxonCurve
    Inherits System.Windows.Forms.Form

    Public WithEvents txtScaleSize1 As System.Windows.Forms.TextBox
    Public WithEvents txtScaleX1 As System.Windows.Forms.TextBox
    Public WithEvents txtScaleNum1 As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents chkPctToTotal As System.Windows.Forms.CheckBox
    Public WithEvents chkAutoMaxScale As System.Windows.Forms.CheckBox
    Public WithEvents cmdDrawCurveNow As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents txtSourceFile As System.Windows.Forms.ComboBox
    Public WithEvents cmbExistingCurves As System.Windows.Forms.ComboBox
    Public WithEvents fraCSV_Source As System.Windows.Forms.GroupBox
    Public WithEvents lstCSV_HeaderList As System.Windows.Forms.ListBox
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents chkExportDataFile As System.Windows.Forms.CheckBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents txtHeaderFontSize As System.Windows.Forms.TextBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents chkRotateHeader As System.Windows.Forms.CheckBox
    Public WithEvents chkPicture As System.Windows.Forms.CheckBox

    Public Sub DrawTracers()

        CurrentHeader = CurveType
        CurrentColumnWidth = ColumnWidth
        JustifyMode = "Center"
        TracerColor = FrmBugCAD.mnuTracerColor.Text
        CurrentTextColorIndex = TracerColor
        For i As Integer = 1 To NumTracers - 1
            ' Tracers split the height evenly: with MaxYCoord 1000, NumTracers 4 and no shift, i
            ' runs from 1 to 3 and gives 250, 500 and 750. A NumTracers of 1 or less skips the
            ' loop, so no division takes place.
            Yval = (MaxYCoord / NumTracers * i) - ShiftWellValue
            ' X is the column's horizontal centre, which matches the centred justification set
            ' above.
            Xval = XOffset + ColumnWidth / 2
        Next

    End Sub

    Private Sub chkAutoMaxScale_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles chkAutoMaxScale.CheckStateChanged
        'THIS IS DONE SO IMAGES SCALE NICELY
        If AutoMaxScale = 0 Then AutoMaxScale = 1
        ' Unchecking leaves the scale text as it was, while checking copies the value, which is
        ' now at least 1.
        If chkAutoMaxScale.CheckState = CheckState.Checked Then
            txtMaxHorizScale.Text = AutoMaxScale
        End If

    End Sub

    Sub BWorCSVframe()

        ' The extension is compared upper-cased, so ".csv" also shows the CSV frame.
        If UCase(CurrentExtension) = ".CSV" Then
            'automatically show the CSV Frame
            cmbExistingCurves.Visible = False
            fraBugWareSource.Visible = False
            ' Both panels are placed at the same top-left point, so whichever one is visible
            ' occupies the same spot on the form.
            fraCSV_Source.Top = 245
            fraCSV_Source.Left = 55
            fraCSV_Source.Height = 340
            fraCSV_Source.Width = 225
            fraCSV_Source.Visible = True
            GetCSVarray()
        Else
            fraCSV_Source.Visible = False
            fraBugWareSource.Top = 245
            fraBugWareSource.Left = 55
            fraBugWareSource.Height = 505
            fraBugWareSource.Width = 390
            fraBugWareSource.Visible = True
            cmbExistingCurves.Visible = True
            LoadExistingCurves()
        End If
    End Sub
End Class
