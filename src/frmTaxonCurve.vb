' Declares the designer half of a Windows form: its radio buttons, tooltip and file and colour
' dialogs, a public reference to a FrmBugCAD form, and form-level fields for colours, hatch
' pattern, scales, text-splitting arrays and a string matrix, all shared by the class's other
' members. The constructor calls InitializeComponent before anything else runs.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmTaxonCurve
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' The container is released only on explicit disposal, not from a finalizer, and only
            ' if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents optAllNums As System.Windows.Forms.RadioButton
    Friend WithEvents optSpilloverNums As System.Windows.Forms.RadioButton
    Friend WithEvents optNoNums As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog

#Region " Windows Form designer support "

    Public mycallerTaxonCurve As FrmBugCAD

    Dim CurrentGrouperFile As String

#End Region

    Dim HatchPat As String
    Dim CurveColor As Double
    Dim HatchPatScale As Double
    Dim CurrentColor As Double
    Dim ColumnOffset As Double
    Dim MultCurveBy As Double
    Dim MultLogBy As Double

    Dim MaxHorizScale As Short
    Dim MaxScaleHeader As Double
    Dim strAryLines() As String
    Dim strAryWords() As String
    Dim NumFieldsinAry As Short
    Dim AutoMaxScale As Integer
    Dim NumberOfOverlays As Short
    Dim BoxHeight As Single
    Dim BoxWidth As Single
    Dim NumDefinitionRows As Integer
    ''' <summary>Set when the definitions file could not be written, so OK keeps the form open.</summary>
    Dim SaveFailed As Boolean

    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 1001 rows (0–1000) by 14 columns (0–13).
    ''' </summary>
    Dim DataMatrix(1000, 13) As String

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
