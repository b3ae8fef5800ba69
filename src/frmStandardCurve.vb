Imports Microsoft.VisualBasic.ControlChars
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmStandardCurve
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is a public field that nothing in this class assigns. It stays Nothing until the caller
    ''' sets it, so any use of it must happen after that.
    ''' </summary>
    Public mycallerStandardCurve As FrmBugCAD
    ''' <summary>
    ''' The single As clause applies to both names, so InReadAttribs and
    ''' CallingFromStandardCurveWindow are both Boolean and start as False until code in this class
    ''' sets them.
    ''' </summary>
    Private InReadAttribs, CallingFromStandardCurveWindow As Boolean
    ''' <summary>
    ''' BoxHeight, BoxWidth and BoxXposition are Single and start at 0 until assigned.
    ''' </summary>
    Private BoxHeight As Single
    Private BoxWidth As Single
    Private BoxXposition As Single
    ''' <summary>
    ''' MaxScaleHeader is Double while the box sizes are Single, so mixing them in one expression
    ''' widens the result to Double.
    ''' </summary>
    Private MaxScaleHeader As Double
    Private AutoMaxScale As Integer     'used in the check box click event that autocalculates the Max Scale for ordinary (non PDIcurve) solid line curves
    ''' <summary>
    ''' These three strings start as Nothing rather than an empty string. The VB = operator treats
    ''' them as equal to "", but calling a member such as Length on them before assignment throws.
    ''' </summary>
    Private TypeID_SearchString As String
    Private TypeID_DataFileString As String
    Private TrimSearchString As String

    ''' <summary>
    ''' InitializeComponent must run before anything touches the control fields, because every
    ''' WithEvents field below is Nothing until it is created there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The PELBENEX user gets its own set of curve buttons in place of the standard set.
        fraPDIcurves.Visible = (DefaultUser = "PELBENEX")
        fraCannedNanno.Visible = (DefaultUser <> "PELBENEX")
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is always disposed, even if disposing the
        ' components container throws.
        Try
            ' Managed components are only released on an explicit Dispose call, not from the
            ' finalizer path where disposing is False. components stays Nothing when the designer
            ' added no container components, so it is checked first.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call runs last so the form's own handle and child controls are released
            ' after the container's components.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
