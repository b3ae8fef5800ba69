' Builds and previews a "New Tops" curve and handles the standard-curve form's option, text and
' colour controls. GetNewTopsData reads the source file into the shared plot arrays (XPt, YPt) and
' the preview arrays (PreviewX, PreviewY) without drawing anything. DrawBox then fills the preview
' area and sets BoxHeight, BoxWidth and BoxXposition, which DrawPreviewCurve uses to scale and
' place the curve, so every caller runs DrawBox first. The curve-type option handlers set the
' header and CurveType before ReadCurveAttributes runs. DrawCurveNow checks the header and source
' file, calls GetBWCurveData and works out column and line positions from the same shared values.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Friend Class frmStandardCurve
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Its Click is handled by optPELBENEX_TotAbund_Click, which uses this button's Text as
    ''' CurveType.
    ''' </summary>
    Friend WithEvents optPELBENEX_TotAbund As System.Windows.Forms.RadioButton
#End Region

	''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'Read DataSourceFile and build Xarray and Yarray,
	'i.e. do not draw data.  Create same data format as
	'Draw Data.  These values used in GetBWCurveData module
	'for "New Tops" entry.
	''''''''''''''''''''''''''''''''''''''''''''''''''''''



  Public Sub GetNewTopsData()
		On Error GoTo ErrorHandler

    ' Without a header the sub returns before opening the file, so the arrays and the value list
    ' are left as they were.
    If txtHeader.Text = "" Then
      MsgBox("Please enter Header text for this curve.")
      Exit Sub
		Else
      CurrentHeader = txtHeader.Text
    End If

    CurrentTextHeight = 0.12

    ' A zero factor is taken as 1, so an unset multiplier can't collapse every x offset or depth
    ' to zero.
    If MultCurveBy = 0 Then MultCurveBy = 1
    If MultSamp = 0 Then MultSamp = 1

    Dim NumStr As String
		Dim NumIndex, NumNum As Short
		Dim UnitsString As String
		Dim CStartVal As String
		Dim UnitsArray(800) As String
		Dim UnitsIndex As Short
		Dim NUnits As Short
		Dim Xnum As Double
    Dim InFile As System.IO.StreamReader
    InFile = New System.IO.StreamReader(DataSourceFile)
    UnitsIndex = 1 'starts with 1 because 0 index used with XPt array
    ' Only the sample count is reset; cmbViewData is not cleared, so each call adds to its list.
    NumSamp = 0
    XPt(0) = XOffset
    Do While InFile.Peek <> -1
      NumStr = InFile.ReadLine
      ' Mid gives an empty text for an empty line, which is passed over.
      If Mid(NumStr, 1, 1) = "@" Then
        NumSamp = NumSamp + 1
        ' Val reads the leading number after "@" and it is stored as text, so "@ 1050.5 ft" gives
        ' "1050.5".
        CStartVal = Val(Trim(Mid(NumStr, 2))) 'separate depth value
        NUnits = 0
        ' Lines up to the one starting with "." or the end of the file belong to this sample, and
        ' only "=" lines are used.
        Do While (Mid(NumStr, 1, 1) <> ".")
          NumStr = InFile.ReadLine
          If NumStr Is Nothing Then Exit Do
          If Mid(NumStr, 1, 1) = "=" Then
            ' UnitsArray is shared by the whole file, so an entry is counted only for the first
            ' sample it appears in, and NUnits is the number of entries new at this depth.
            UnitsString = Mid(NumStr, 2, 32)
            NumNum = 0
            ' Slots 0 to UnitsIndex-1 are searched, and a miss in the last slot appends. With the
            ' first "=A", UnitsIndex is 1, slot 0 doesn't match, so "A" goes to slot 1, UnitsIndex
            ' becomes 2 and NUnits becomes 1. The loop bound was fixed on entry, so the new slot
            ' isn't rechecked. An entry with no text after "=" matches the unused slot 0, whose
            ' Nothing compares equal to an empty string, so it is never counted.
            For NumIndex = 0 To UnitsIndex - 1 Step 1
              If UnitsString = UnitsArray(NumIndex) Then Exit For
              If NumIndex = UnitsIndex - 1 Then
                ' Slots run from 1 to 800. One more distinct entry raises an index error, and the
                ' error ends reading through ErrorHandler.
                UnitsArray(UnitsIndex) = UnitsString
                UnitsIndex = UnitsIndex + 1
                NUnits = NUnits + 1
              End If
            Next
          End If
        Loop
        ' One percent of the count per entry, scaled and capped: 20 new entries with MultCurveBy 2
        ' give 0.4, and 60 would give 1.2, which is capped at 1.1.
        Xnum = NUnits * 0.01 * MultCurveBy
        If Xnum > 1.1 Then Xnum = 1.1
        XPt(NumSamp) = XOffset + Xnum
        If DoTVD = True Then
          ' Linear interpolation between survey stations. Example: MD 1000 and 1100 with TVD 950
          ' and 1040, at depth 1050, gives 50% of 90, so TVD is 995. A depth outside every
          ' interval is left out, and the next sample takes its index.
          For NumIndex = 1 To NumTVD + 1 Step 1
            If Val(CStartVal) >= Val(MDSrv(NumIndex)) And _
                Val(CStartVal) <= Val(MDSrv(NumIndex + 1)) Then
              MDDiff = MDSrv(NumIndex + 1) - MDSrv(NumIndex)
              NumDivide = CStartVal - MDSrv(NumIndex)
              MDiffPercent = NumDivide / MDDiff
              TVDiff = TVDSrv(NumIndex + 1) - TVDSrv(NumIndex)
              AddtoTVD = TVDiff * MDiffPercent
              TVDInterp = TVDSrv(NumIndex) + AddtoTVD
              ' Depth grows downward as negative y. TVD 995 with MultSamp 1, MinDepth 900 and
              ' MultVert 1 gives (995 - 900) * -0.01 = -0.95.
              YPt(NumSamp) = ((TVDInterp * MultSamp) - MinDepth) * -0.01 * MultVert
              PreviewY(NumSamp) = TVDInterp
              Exit For
            End If
          Next
          ' The loop passes NumTVD + 1 only when no interval matched. The skipped sample's entries
          ' stay in UnitsArray, so later samples still won't count them.
          If NumIndex > NumTVD + 1 Then NumSamp = NumSamp - 1 : Continue Do

        Else

          YPt(NumSamp) = ((Val(CStartVal) * MultSamp) - MinDepth) * -0.01 * MultVert
          PreviewY(NumSamp) = Val(CStartVal)

        End If
        ' The value list, the preview and the auto maximum take the count, as GetBWCurveData
        ' does for the other curves.
        If AutoMaxScale < NUnits Then AutoMaxScale = NUnits
        ' AutoMaxScale is never reset here, so it holds the largest count seen, including counts
        ' from earlier calls.
        PreviewX(NumSamp) = NUnits
        cmbViewData.Items.Add(CStartVal & "  " & NUnits)
        If NumSamp = 1 Then cmbViewData.Text = CStartVal & "  " & NUnits
      End If
    Loop
    InFile.Close()
    Exit Sub

ErrorHandler:
    ' InFile is Nothing if the reader could not be created, for example when DataSourceFile
    ' doesn't exist.
    If InFile IsNot Nothing Then InFile.Close()
    MsgBox(Err.Number & " " & ErrorToString(Err.Number) & "  Getting New Tops data.")

  End Sub

    Private Sub txtMaxHorizScale_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMaxHorizScale.TextChanged
		Dim bx As Double
		If Val(txtMaxHorizScale.Text) <= 0 Then Exit Sub
		' MultCurveBy is set so the typed maximum maps to an x offset of 1.0. A maximum of 50
		' gives 2, and 50 new entries then give 50 * 0.01 * 2 = 1.
		MultCurveBy = 100 / Val(txtMaxHorizScale.Text)
		txtMultCurveBy.Text = CStr(MultCurveBy)
		' The middle scale label is half the maximum, because 50 / (100 / max) = max / 2. A
		' maximum of 50 gives 25.
		bx = 50 / MultCurveBy
		txtScaleNum2.Text = CStr(Int(bx))
		bx = Val(txtMaxHorizScale.Text)
		txtScaleNum3.Text = CStr(Int(bx))
		' Only the integer part is kept. Writing it back raises this handler again when the text
		' differs, so 37.5 becomes 37 and the factor is recomputed from 37; a whole number stays.
		' A value below 1 stays as typed, since its integer part would be 0.
		If bx >= 1 Then txtMaxHorizScale.Text = CStr(Int(bx))
		' The preview is redrawn only once a source file is named.
		If Trim(txtSourceFile.Text) <> "" Then
			CaptureData()
			DrawBox()
			DrawPreviewCurve()
		End If
	End Sub

  ''' <summary>
  ''' Fills a fixed 170 by 450 pixel blue area at (769, 160) straight onto the form, which wipes any
  ''' earlier preview. The size and position go into shared fields that DrawPreviewCurve reads.
  ''' </summary>
  Private Sub DrawBox()
    Dim bluePen As New Pen(Color.Blue)
    Dim redPen As New Pen(Color.Red)
    Dim aPen As New Pen(Brushes.Coral, 3)
    Dim rectangle1 As Rectangle
    Dim myBrush As New System.Drawing.SolidBrush(System.Drawing.Color.Blue)
    Dim formGraphics As System.Drawing.Graphics
    formGraphics = System.Drawing.Graphics.FromHwnd(Me.Handle)

    BoxHeight = 450
    BoxWidth = 170
    BoxXposition = 769

    rectangle1 = New Rectangle(BoxXposition, 160, BoxWidth, BoxHeight)
    formGraphics.FillRectangle(myBrush, rectangle1)
    formGraphics.Dispose()
    myBrush.Dispose()
    bluePen.Dispose()
    redPen.Dispose()
    aPen.Dispose()

  End Sub

  ''' <summary>
  ''' Draws each sample as a white horizontal line from the left edge of the box to its scaled count
  ''' at its depth, then outlines all the line ends as one polygon.
  ''' </summary>
  Private Sub DrawPreviewCurve()
		Dim aPen As New Pen(Color.White)
    On Error GoTo ErrorHandler
    Dim FormGraphicsLoc As System.Drawing.Graphics
    FormGraphicsLoc = System.Drawing.Graphics.FromHwnd(Me.Handle)

    Dim i As Integer
		Dim X1, Y1, X11 As Single
		Dim TotalY As Single
		Dim YScale, XScale, LastY, LastX As Single

    'added line-------------
		Dim TotalX As Single = Val(txtMaxHorizScale.Text)
		' A maximum of zero or non-numeric text would give an infinite x scale, so nothing is
		' drawn.
		If TotalX = 0 Then GoTo ReleaseGraphics
		'-----------------------
    TotalY = PreviewY(NumSamp + 1) - PreviewY(0)
		If TotalY = 0 Then GoTo ReleaseGraphics
		' The box height covers the span between preview slots 0 and NumSamp + 1. With a 450-unit
		' span YScale is 1, so a depth of 995 with MinDepth 900 lands 95 pixels below the top at
		' 160.
		YScale = BoxHeight / TotalY
		XScale = BoxWidth / TotalX
    LastX = BoxXposition
    LastY = 160

    ' B holds NumSamp + 2 points: the top-left corner, then the samples, then the bottom-left
    ' corner.
    Dim B(NumSamp + 1) As Point
    B(0) = New Point(CInt(LastX), CInt(LastY))

    For i = 1 To NumSamp
      ' With a maximum of 50 XScale is 3.4, so a count of 20 sits 68 pixels right of the left
      ' edge. A count of 60 would reach 204, past the 170-pixel box, and is drawn 5 pixels inside
      ' the right edge.
      X11 = LastX + (PreviewX(i) * XScale)
      If X11 >= LastX + BoxWidth Then
        X11 = (LastX + BoxWidth) - 5
      End If
			X1 = X11
			Y1 = LastY + (((MinDepth - PreviewY(i)) * -YScale))
      B(i) = New Point(CInt(X11), CInt(Y1))
      FormGraphicsLoc.DrawLine(aPen, LastX, Y1, X1, Y1)
    Next

    ' The bottom-left corner follows the last sample, closing the polygon along the left edge.
    B(NumSamp + 1) = New Point(CInt(LastX), CInt(LastY + BoxHeight))
    Dim OutlinePen As New Pen(Color.White, 2)
    FormGraphicsLoc.DrawPolygon(OutlinePen, B)
    OutlinePen.Dispose()

ReleaseGraphics:
    FormGraphicsLoc.Dispose()
    aPen.Dispose()
    Exit Sub

ErrorHandler:
    ' FormGraphicsLoc is Nothing if the error happened before FromHwnd returned.
    If FormGraphicsLoc IsNot Nothing Then FormGraphicsLoc.Dispose()
    aPen.Dispose()
    MsgBox(Err.Number & " " & ErrorToString(Err.Number) & "  Drawing Preview curve.")

  End Sub
	Private Sub cmdShowPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShowPreview.Click
		' The fill comes first so the new curve doesn't overlap the old one.
		DrawBox()
		DrawPreviewCurve()
	End Sub

  Private Sub optPELBENEX_TotAbund_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPELBENEX_TotAbund.Click
    ' Setting the header raises txtHeader_TextChanged when the text changes. That handler calls
    ' ReadCurveAttributes while CurveType still holds the old value, and the call below runs it
    ' again with the new type. The same holds for every option handler here.
    txtHeader.Text = "Total Abundance"
    CurveType = optPELBENEX_TotAbund.Text
    ' Only this handler and the Shelf and Mid-Lower Bathyal handlers set this flag before reading
    ' attributes.
    CallingFromStandardCurveWindow = True
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optPELBENEX_Shelf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPELBENEX_Shelf.Click
    txtHeader.Text = "Shelf Restricted"
    CurveType = "Shelf Restricted"
    CallingFromStandardCurveWindow = True
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optPELBENEX_MidLowBath_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPELBENEX_MidLowBath.Click
    txtHeader.Text = "Mid-Lower Bathyal"
    CurveType = "Mid-Lower Bathyal"
    CallingFromStandardCurveWindow = True
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optPELBENEX_TotBenth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPELBENEX_TotBenth.Click
    txtHeader.Text = "Total Benthic"
    CurveType = "Total Benthic"
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optPELBENEX_TotPlank_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPELBENEX_TotPlank.Click
    txtHeader.Text = "Total Planktic"
    CurveType = "Total Planktic"
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optPELBENEX_SimpDiversity_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPELBENEX_SimpDiversity.Click
    txtHeader.Text = "Simple Diversity"
    CurveType = "Simple Diversity"
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optPELBENEX_RewK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPELBENEX_RewK.Click
    txtHeader.Text = "Reworked Cretaceous"
    CurveType = "Reworked Cretaceous"
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optPELBENEX_NewTops_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPELBENEX_NewTops.Click
    txtHeader.Text = "New Tops"
    CurveType = "New Tops"
    If Not InReadAttribs Then ReadCurveAttributes()
  End Sub

  Private Sub optShelfRestricted_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optShelfRestricted.Click
    txtHeader.Text = optShelfRestricted.Text
    CurveType = optShelfRestricted.Text
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optNewTops_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optNewTops.Click
    txtHeader.Text = optNewTops.Text
    CurveType = optNewTops.Text
    If Not InReadAttribs Then
			ReadCurveAttributes()
		End If
	End Sub

	Private Sub optRewK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optRewK.Click
    txtHeader.Text = optRewK.Text
    CurveType = optRewK.Text
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optSimpleDiversity_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSimpleDiversity.Click
    txtHeader.Text = optSimpleDiversity.Text
    CurveType = optSimpleDiversity.Text
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optTotalAbundance_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTotalAbundance.Click
    txtHeader.Text = optTotalAbundance.Text
    If Trim(txtHeader.Text) = "" Then txtHeader.Text = optTotalAbundance.Text
    CurveType = optTotalAbundance.Text
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optTotalArenaceous_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTotalArenaceous.Click
    txtHeader.Text = "Total Arenaceous"
    CurveType = optTotalArenaceous.Text
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optTotalBenthic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTotalBenthic.Click
    txtHeader.Text = optTotalBenthic.Text
    CurveType = optTotalBenthic.Text
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optTotalCalcBenthic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTotalCalcBenthic.Click
    txtHeader.Text = optTotalCalcBenthic.Text
    CurveType = optTotalCalcBenthic.Text
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

  Private Sub optTotalPlanktic_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTotalPlanktic.Click
    txtHeader.Text = optTotalPlanktic.Text
    CurveType = optTotalPlanktic.Text
    If Not InReadAttribs Then
      ReadCurveAttributes()
    End If
  End Sub

	Private Sub txtTypeID_1_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTypeID_1.KeyUp
    ' Once a box holds text, focus moves to the next one, chaining from box 1 to box 10.
    If txtTypeID_1.Text <> "" Then txtTypeID_2.Focus()
  End Sub

	Private Sub txtTypeID_2_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTypeID_2.KeyUp
    If txtTypeID_2.Text <> "" Then txtTypeID_3.Focus()
  End Sub

	Private Sub txtTypeID_3_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTypeID_3.KeyUp
    If txtTypeID_3.Text <> "" Then txtTypeID_4.Focus()
  End Sub

	Private Sub txtTypeID_4_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTypeID_4.KeyUp
    If txtTypeID_4.Text <> "" Then txtTypeID_5.Focus()
  End Sub

	Private Sub txtTypeID_5_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTypeID_5.KeyUp
    If txtTypeID_5.Text <> "" Then txtTypeID_6.Focus()
  End Sub

	Private Sub txtTypeID_6_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTypeID_6.KeyUp
    If txtTypeID_6.Text <> "" Then txtTypeID_7.Focus()
  End Sub

	Private Sub txtTypeID_7_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTypeID_7.KeyUp
    If txtTypeID_7.Text <> "" Then txtTypeID_8.Focus()
  End Sub

	Private Sub txtTypeID_8_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTypeID_8.KeyUp
    If txtTypeID_8.Text <> "" Then txtTypeID_9.Focus()
  End Sub

	Private Sub txtTypeID_9_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtTypeID_9.KeyUp
    If txtTypeID_9.Text <> "" Then txtTypeID_10.Focus()
  End Sub

	Private Sub txtTypeID_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTypeID_1.TextChanged
		' Typing any type ID selects the type-ID option. Writing back the trimmed text raises this
		' handler again only if trimming changed something, and that second pass changes nothing.
		optTypeID.Checked = True
		txtTypeID_1.Text = VB.Trim(txtTypeID_1.Text)
	End Sub

	Private Sub txtTypeID_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTypeID_2.TextChanged
		optTypeID.Checked = True
		txtTypeID_2.Text = VB.Trim(txtTypeID_2.Text)
	End Sub

	Private Sub txtTypeID_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTypeID_3.TextChanged
		optTypeID.Checked = True
		txtTypeID_3.Text = VB.Trim(txtTypeID_3.Text)
	End Sub

	Private Sub txtTypeID_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTypeID_4.TextChanged
		optTypeID.Checked = True
		txtTypeID_4.Text = VB.Trim(txtTypeID_4.Text)
	End Sub

	Private Sub txtTypeID_5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTypeID_5.TextChanged
		optTypeID.Checked = True
		txtTypeID_5.Text = VB.Trim(txtTypeID_5.Text)
	End Sub

	Private Sub txtTypeID_6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTypeID_6.TextChanged
		optTypeID.Checked = True
		txtTypeID_6.Text = VB.Trim(txtTypeID_6.Text)
	End Sub

	Private Sub txtTypeID_7_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTypeID_7.TextChanged
		optTypeID.Checked = True
		txtTypeID_7.Text = VB.Trim(txtTypeID_7.Text)
	End Sub

	Private Sub txtTypeID_8_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTypeID_8.TextChanged
		optTypeID.Checked = True
		txtTypeID_8.Text = VB.Trim(txtTypeID_8.Text)
	End Sub

	Private Sub txtTypeID_9_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTypeID_9.TextChanged
		optTypeID.Checked = True
		txtTypeID_9.Text = VB.Trim(txtTypeID_9.Text)
	End Sub

	Private Sub txtTypeID_10_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTypeID_10.TextChanged
		optTypeID.Checked = True
		txtTypeID_10.Text = VB.Trim(txtTypeID_10.Text)
	End Sub

	Private Sub txtHeader_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHeader.TextChanged
		' ReadCurveAttributes runs before CurrentHeader takes the new text, so during that call
		' CurrentHeader still holds the previous header. This call ignores InReadAttribs.
		ReadCurveAttributes()
    CurrentHeader = VB.Trim(txtHeader.Text)
  End Sub

  Private Sub txtSourceFile_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSourceFile.TextChanged
    CurrentSourceFile = VB.Trim(txtSourceFile.Text)
  End Sub

  Public Sub DrawCurveNow()

    Dim CP1(3) As Double
    Dim Lx(2) As Double
    Dim CurrentLine1(2) As Double
    Dim CurrentLine2(2) As Double
    Dim CurrentLine3(2) As Double

    On Error GoTo ErrorHandler

    If ColumnWidthFactor = 0 Then ColumnWidthFactor = 1
    ' The typed width gets 0.1 added, and anything outside 0.2 to 5 becomes 1.1. For example,
    ' "0.05" gives 0.15, which is replaced by 1.1.
    ColumnWidth = Val(txtColumnWidth.Text) + 0.1
    If ColumnWidth < 0.2 Or ColumnWidth > 5 Then ColumnWidth = 1.1
    If LineThickness <= 0 Then LineThickness = 0.001

    ' LastX is set back to XOffset when this sub ends, so drawing on the last column reuses the
    ' previous curve's starting offset.
    If chkDrawOnLastCol.CheckState = CheckState.Checked Then XOffset = LastX
    If MultCurveBy <= 0 Then MultCurveBy = 1

    'Be sure Header data was entered
    If CurrentHeader = "" Then
      MsgBox("Please enter Header text for this curve.")
      Exit Sub
    End If
    'Be sure a data source file was entered
    If CurrentSourceFile = "" Then
      MsgBox("No source file for date was entered.")
      Exit Sub
    End If
    ' GetBWCurveData runs only after the header and source-file checks pass.
    GetBWCurveData()

    ColumnOffset = 0

    If MultCurveBy = 0 Then MultCurveBy = 1
    If MultSamp = 0 Then MultSamp = 1
    If HeaderFontSize = 0 Then HeaderFontSize = 0.15

    If chkVertLines.CheckState = CheckState.Checked Then
      CurrentLineColorIndex = 253
      CurrentLineWidth = 0.001
      LineStartX = XOffset + (0.1 * ColumnWidthFactor)
      LineEndX = XOffset + (0.1 * ColumnWidthFactor)
      CurrentLineStyle = "Solid"
      LineStartY = 0.1 - ShiftWellValue
      ' A negative MaxYCoord ends the lines there. Otherwise the depth span is used: MaxDepth
      ' 3000, MinDepth 1000 and MultVert 1 give -20.2, less ShiftWellValue.
      If MaxYCoord < 0 Then
        LineEndY = MaxYCoord - ShiftWellValue
      Else
        LineEndY = (MaxDepth - MinDepth) * -0.01 * MultVert - 0.2 - ShiftWellValue
      End If

      Dim nn As Short
      ' Both branches move the line by the same total. Three steps of 0.3 and five steps of 0.2
      ' each add 0.9 times ColumnWidthFactor, so the line ends at XOffset + 1.0 *
      ' ColumnWidthFactor.
      If ColumnWidth <= 0.5 Then
        For nn = 1 To 3 Step 1
          LineStartX = LineStartX + (0.3 * ColumnWidthFactor)
          LineEndX = LineEndX + (0.3 * ColumnWidthFactor)
        Next
      Else
        For nn = 1 To 5 Step 1
          LineStartX = LineStartX + (0.2 * ColumnWidthFactor)
          LineEndX = LineEndX + (0.2 * ColumnWidthFactor)
        Next
      End If

    End If

    Dim CurrentSampLn(1) As Double
    If optSawTooth.Checked = True Then 'Sawtooth design
      CurrentCurveStyle = "SAWTOOTH"
      ClosePolyline = True
      CurrentLineColorIndex = Val(txtCurveLineColor.Text)
      CurrentLineThickness = Val(txtLineThickness.Text)
    Else
      CurrentCurveStyle = "BARS"
      CurrentLineColorIndex = Val(txtCurveLineColor.Text)
      CurrentLineThickness = Val(txtLineThickness.Text)
    End If

    If optAllNums.Checked = True Then
      CurrentTextHeight = 0.02
      CurrentTextColorIndex = 6
      JustifyMode = "Right"
      Dim ns As Short
      For ns = 0 To NumSamp Step 1
        ' Samples with a zero value are passed over. The others are placed right-justified, 0.01
        ' inside the column's right edge and 0.015 below the sample's y.
        If ActualXValue(ns) = 0 Then GoTo NextNS
        Xval = XOffset + ColumnWidth - 0.01
        Yval = YPt(ns) - 0.015 - ShiftWellValue
NextNS:
      Next
    End If

    LastX = XOffset

    Exit Sub

ErrorHandler:
    MsgBox(Err.Number & " " & ErrorToString(Err.Number) & "  Drawing Sawtooth curve.")
    ' LastX is reset on failure as well, so a following "draw on last column" starts at the same
    ' offset.
    LastX = XOffset

  End Sub


  Private Sub cmdPickLineColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPickLineColor.Click

  End Sub

  Private Sub cmdPickCurveFillColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPickCurveFillColor.Click

    Dim conv As New System.Drawing.ColorConverter
    If ColorDialog1.ShowDialog <> DialogResult.Cancel Then
      BugCAD_Color = ColorDialog1.Color
    End If

    ' The saved text is the colour kept, the chosen one or, after Cancel, the one before.
    BugCAD_Color_Saved_To_Txt = conv.ConvertToString(BugCAD_Color)
    ' A colour without a name is written as "R, G, B", so "255, 128, 0" becomes "255_ 128_ 0". A
    ' named colour such as Red stays as its name.
    BugCAD_Color_Saved_To_Txt = BugCAD_Color_Saved_To_Txt.Replace(",", "_")
    txtCurveFillColor.BackColor = BugCAD_Color
    txtCurveFillColor.Text = BugCAD_Color_Saved_To_Txt

  End Sub

End Class
