Partial Friend Class frmFraming
  Inherits System.Windows.Forms.Form
  ''' <summary>
  ''' Set by the opener before either OK button is clicked; both write a label into this form's grid
  ''' at row CurrentRow.
  ''' </summary>
  Public myCallerFraming As FrmBugCAD
  ''' <summary>Set when writing a frame definition failed, so its button keeps the dialog open.</summary>
  Dim WriteFailed As Boolean

  Public Sub BackGrid()
    Dim CenterXArray(7) As Double
    Dim GridSpacing As Single
    Dim GridColor As Int32

    If chkIncludeBackGrid.Checked = True Then
      GridSpacing = Val(txtGridSpacing.Text)
      GridColor = Val(txtGridColor.Text)
      On Error GoTo ErrHand

      'Grid to cover plot area
      BottomEdge = MaxYCoord
      RightEdge = XOffset

      Exit Sub

ErrHand:
      MsgBox(Err.Number & " - " & ErrorToString(Err.Number) & " - Drawing background grid.")
    End If
  End Sub
  Private Sub cmdBackGrid_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBackGrid.Click
    BackGrid()
  End Sub

  Public Sub DrawBigFrame()

    On Error GoTo ErrHand

    'Get default values for Header & Tier Box dimensions. 
    If HeaderFontSize = 0 Then HeaderFontSize = 0.3

    ' Val gives 0 for empty or non-numeric text, so such input falls back to 1.5. The value used
    ' is written back so the box shows it.
    Tier3BoxHt = Val(txtTier3HeaderBox.Text)
    If Tier3BoxHt = 0 Then Tier3BoxHt = 1.5
    txtTier3HeaderBox.Text = CStr(Tier3BoxHt)


    LeftEdge = CurrentWellLeftEdge
    RightEdge = XOffset
    MaxXcoord = XOffset
    ' Only wells 1 to 5 have edge slots; any other count records no edges. Each Spacer before
    ' this well has counted one well drawn.
    Select Case NumWellsDrawn + 1
      Case 1
        Well_1_LeftEdge = LeftEdge
        Well_1_RightEdge = RightEdge
      Case 2
        Well_2_LeftEdge = LeftEdge
        Well_2_RightEdge = RightEdge
      Case 3
        Well_3_LeftEdge = LeftEdge
        Well_3_RightEdge = RightEdge
      Case 4
        Well_4_LeftEdge = LeftEdge
        Well_4_RightEdge = RightEdge
      Case 5
        Well_5_LeftEdge = LeftEdge
        Well_5_RightEdge = RightEdge
    End Select

    ' With a level-3 header all three tiers stack above zero; otherwise tier 2 is left out. With
    ' tiers 3, 3 and 1.5 the top is 7.5 (or 4.5 without tier 2).
    If HeaderOnLevel3 = True Then
      TopEdge = Tier1BoxHt + Tier2BoxHt + Tier3BoxHt
      ' The bottom is held as a negative height from the top. With tiers 3, 3, 1.5 and MaxYCoord
      ' -50 it is -57.5, so with no shift the frame runs from 7.5 down to 7.5 - 57.5 = -50.
      BottomEdge = -1 * (Tier1BoxHt + Tier2BoxHt + Tier3BoxHt) + MaxYCoord
    Else
      TopEdge = Tier1BoxHt + Tier3BoxHt
      BottomEdge = -1 * (Tier1BoxHt + Tier3BoxHt) + MaxYCoord
    End If

    RectHatchColor = 999
    RectXval = LeftEdge
    RectYval = TopEdge - ShiftWellValue
    RectWidth = RightEdge - LeftEdge
    RectHeight = BottomEdge

    'Get orientation for overall frame
    'Test coordinates against the extents of the overall frame
    'Update overall frame coordinates if the well coordinates  exceed the current frame limits
    If MaxOverallTop < RectYval Then
      MaxOverallTop = RectYval
    End If

    If MaxOverallBase > RectYval + RectHeight Then
      MaxOverallBase = RectYval + RectHeight
    End If

    If HeaderOnLevel3 = True Then
      'Draw thin line at top of  header boxes
      LineStartX = LeftEdge
      LineStartY = Tier1BoxHt + Tier2BoxHt - ShiftWellValue

      LineEndX = RightEdge
      LineEndY = Tier1BoxHt + Tier2BoxHt - ShiftWellValue

      SendObjectToBack = False
      CurrentLineColorIndex = 6

    End If

    If chkIncludeLogo.Checked = True Then
      ' The logo is anchored at its bottom-left corner, so it is placed 0.8 below the frame top
      ' and 2 in from the right edge.
      ImageYval = RectYval - 0.8
      ImageXval = RightEdge - 2 'Logo orientation based upon bottom left
    End If
    Exit Sub

ErrHand:
    ' Closes any files opened through the Visual Basic file functions before the message is shown.
    FileClose()
    MsgBox("In sub cmdDrawBigFrame - " & ErrorToString(Err.Number) & _
            ".  Make sure that you have a file named  " & DefinitionsFolder & "CompanyLogo.jpg")
  End Sub

  Public Sub cmdDrawOverall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDrawOverall.Click

    Dim ret(2), tmpOverallLineWeight As Double
    Dim tmpOverallLineColor As Short
    Dim msg As String
    Dim TotalTitleBoxWidth As Double
    Dim ObjectArray(2) As Double


    LeftEdge = -Val(txtOverallLeftMarg.Text)
    TopEdge = MaxOverallTop + Val(txtOverallTopMarg.Text)

    'Well set to left of drawing sheet, adjust for right well
    RightEdge = XOffset + Val(txtOverallRightMarg.Text) + Val(txtOverallLeftMarg.Text)

    ' This is a height measured from TopEdge, not a coordinate. With a base of -50, a bottom
    ' margin of 1 and a top of 8 it is -59, putting the frame bottom at -51, one margin below the
    ' lowest well.
    BottomEdge = MaxOverallBase - Val(txtOverallBottomMarg.Text) - TopEdge

    TotalTitleBoxWidth = RightEdge + Math.Abs(LeftEdge)

    'Assign values from edit windows to variables.

    tmpOverallLineWeight = Val(txtOverallLineWeight.Text)
    ' Weights of zero or less, weights above 0.1, and non-numeric text all become 0.005.
    If tmpOverallLineWeight <= 0 Or tmpOverallLineWeight > 0.1 Then
      tmpOverallLineWeight = 0.005
    End If

    ' Val returns a Double. A value outside the Short range raises an overflow, and this sub has
    ' no error handler.
    tmpOverallLineColor = Val(txtOverallLineColor.Text)


    'Draw complete frame
    RectHatchColor = 999
    RectXval = LeftEdge
    RectYval = TopEdge

    RectWidth = RightEdge
    RectHeight = BottomEdge

    msg = Trim(txtOverallTitle.Text)

    CurrentTextHeight = Val(txtOverallTitleTextHeight.Text)
    If CurrentTextHeight = 0 Then CurrentTextHeight = 0.4
    'Center the title box over the body of the overall drawing
    ObjectArray(0) = LeftEdge + TotalTitleBoxWidth / 2
    ' The title baseline sits 0.5 plus the text height below the frame top, e.g. 8 - (0.5 + 0.4) =
    ' 7.1.
    ObjectArray(1) = TopEdge - (0.5 + CurrentTextHeight)
    ObjectArray(2) = 0

    'Print title
    msg = Trim(txtOverallTitle.Text)

    Xval = LeftEdge + TotalTitleBoxWidth / 2
    Yval = ObjectArray(1)
    CurrentHeader = msg
    RotateHeader = False

    JustifyMode = "Center"


    If chkIncludeLogo2.Checked = True Then
      ImageYval = TopEdge - 0.8
      ImageXval = LeftEdge + RectWidth - 2 'Logo orientation based upon bottom left
      'This applies to both single and 2 or 3 well framing.
    End If

    'Print Date and time in lower left corner of frame; BottomEdge is a height from TopEdge
    ObjectArray(0) = LeftEdge + .5
    ObjectArray(1) = TopEdge + BottomEdge + .25 - ShiftWellValue
    ' Today and TimeOfDay are formatted by the current culture.
    msg = "Created in BugCAD on " & Today & "  " & TimeOfDay()
    EntityType = "Overall Frame"
    myCallerFraming.doSmth1.Invoke()
  End Sub

  ''' <summary>
  ''' Loads overall-frame settings into the controls. An empty or missing DefinitionFile leaves
  ''' every control unchanged.
  ''' </summary>
  Public Sub GetOverallFrameAttribs()
    Dim strLine As String
    Dim myFileS As System.IO.StreamReader


    On Error GoTo FindNoDefinitionError
    If Trim(DefinitionFile) = "" Then Exit Sub
    If System.IO.File.Exists(DefinitionFile) = False Then Exit Sub

    'Open Overlay Definition file for this well

    myFileS = New System.IO.StreamReader(DefinitionFile)

    Do While myFileS.Peek <> -1 'Loop thru file until end of file

      strLine = myFileS.ReadLine() 'Read and evaluate 1st captioin name 

      ' The file alternates a tag line with a value line. A whole line must equal a tag; other
      ' lines are skipped, and a repeated tag takes its last value.
      Select Case strLine

        Case "[chkIncludeLogo2]" ' Include Company  Logo 
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          If UCase(strLine) = "TRUE" Then
            chkIncludeLogo2.Checked = True
          Else
            chkIncludeLogo2.Checked = False
          End If

        Case "[txtOverallTopMarg]" ' Overall limits top margin 
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtOverallTopMarg.Text = strLine

        Case "[txtOverallLeftMarg]" ' Overall limits left margin 
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtOverallLeftMarg.Text = strLine

        Case "[txtOverallRightMarg]" ' Overall limits right margin 
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtOverallRightMarg.Text = strLine

        Case "[txtOverallBottomMarg]" ' Overall limits bottom margin 
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtOverallBottomMarg.Text = strLine

        Case "[txtOverallLineWeight]" ' Overall frame line weight 
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtOverallLineWeight.Text = strLine

        Case "[txtOverallLineColor]" ' Overall frame line color 
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtOverallLineColor.Text = strLine

        Case "[txtOverallTitle]" ' Overall drawing title
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtOverallTitle.Text = strLine

        Case "[txtOverallTitleTextHeight]" 'Overall drawing title  text Height
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtOverallTitleTextHeight.Text = strLine

        Case "[txtOverallTitleTextColor]" 'Overall drawing title  text color
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtOverallTitleTextColor.Text = strLine

      End Select

    Loop
    myFileS.Close()

    Exit Sub

FindNoDefinitionError:
    If Not myFileS Is Nothing Then myFileS.Close()
    ' Error 53 is file not found, which is expected when no definition exists.
    If Err.Number <> 53 Then 'Report errors other than file not found
      MsgBox(ErrorToString(Err.Number))
    End If
  End Sub
  ''' <summary>
  ''' Looks first for the well's own file, then for the default file. If neither exists the controls
  ''' keep their current values.
  ''' </summary>
  Public Sub GetIndividualFrameAttribs()
    'The file name is built from the well prefix
    Dim strLine As String
    Dim myFileS As System.IO.StreamReader

    On Error GoTo FindNoDefinitionError

    DefinitionFile = DefinitionsFolder & WellPrefix & " I_Frame.CRV"

    If System.IO.File.Exists(DefinitionFile) = False Then
      DefinitionFile = DefinitionsFolder & "Default I_Frame.crv"
      If System.IO.File.Exists(DefinitionFile) = False Then
        Exit Sub
      End If
    End If

    'Open Overlay Definition file for this well

    myFileS = New System.IO.StreamReader(DefinitionFile)

    Do While myFileS.Peek <> -1 'Loop thru file until end of file

      strLine = myFileS.ReadLine() 'Read and evaluate 1st captioin name 

      Select Case strLine

        Case "[INCLUDE BACKGRID]" ' Include background grid
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          If UCase(strLine) = "TRUE" Then
            chkIncludeBackGrid.Checked = True
          Else
            chkIncludeBackGrid.Checked = False
          End If

        Case "[chkIncludeLogo]" ' Include Company  Logo 
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          If UCase(strLine) = "TRUE" Then
            chkIncludeLogo.Checked = True
          Else
            chkIncludeLogo.Checked = False
          End If

        Case "[txtTier3HeaderBox]" ' Tier#3 header block  height
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          ' Zero or non-numeric heights fall back to 2 for tier 3 and to 3 for tiers 1 and 2.
          If Val(strLine) = 0 Then strLine = "2"
          txtTier3HeaderBox.Text = strLine
          Tier3BoxHt = Val(strLine)

        Case "[txtTier2HeaderBox]" ' Tier#2 header block  height
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          If Val(strLine) = 0 Then strLine = "3"
          txtTier2HeaderBox.Text = strLine
          Tier2BoxHt = Val(strLine)

        Case "[txtTier1HeaderBox]" ' Tier#1 header block  height
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          If Val(strLine) = 0 Then strLine = "3"
          txtTier1HeaderBox.Text = strLine
          Tier1BoxHt = Val(strLine)

        Case "[txtGridSpacing]" ' Grid Spacing
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtGridSpacing.Text = strLine

        Case "[txtGridColor]" ' Grid Color
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          txtGridColor.Text = strLine
          ' Only values above 255 are capped.
          If Val(strLine) > 255 Then
            txtGridColor.Text = "255"
          End If

        Case "[chkSaveI_FrameAsDefault]" ' Save I-Frame as default
          strLine = myFileS.ReadLine() 'Read and evaluate  user value
          chkSaveI_FrameAsDefault.CheckState = strLine

      End Select

    Loop
    myFileS.Close()

    Exit Sub

FindNoDefinitionError:
    If Not myFileS Is Nothing Then myFileS.Close()
    If Err.Number <> 53 Then 'Report errors other than file not found
      MsgBox(ErrorToString(Err.Number))
    End If
  End Sub

  Private Sub cmdSaveIndivdualDefinitions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    On Error GoTo CancelSaveFileNameRequest

    SaveFileDialog1.FileName = vbNullString
    SaveFileDialog1.InitialDirectory = DefinitionsFolder
    SaveFileDialog1.Filter = "BugCAD Definition File (*.CRV)|*.CRV"
    SaveFileDialog1.ShowDialog()

CancelSaveFileNameRequest:
  End Sub

  Private Sub cmdSaveOverallDefinitions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    On Error GoTo CancelSaveFileNameRequest

    SaveFileDialog1.FileName = vbNullString
    SaveFileDialog1.InitialDirectory = DefinitionsFolder
    SaveFileDialog1.Filter = "BugCAD Definition File (*.CRV)|*.CRV"
    SaveFileDialog1.ShowDialog()

CancelSaveFileNameRequest:
  End Sub

  Private Sub cmdQuitSaveIndividual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuitSaveIndividual.Click
    'Put values from
    'text boxes into big frame attributes file

    WriteFailed = False
    Call WriteIndividualFrameAttribbs()
    ' A failed write has shown its message; the dialog stays open with the settings.
    If WriteFailed Then Exit Sub

    Me.myCallerFraming.dgvMainTemplate.Rows(CurrentRow).Cells(2).Value = "Individual Frame"
    Me.Close()

  End Sub

  Public Sub WriteIndividualFrameAttribbs()
    'Write text values from dialog box to file

    On Error GoTo WriteBigFrameAttribsError

    ' The file is named from WellPrefix, and an existing file of that name is overwritten.
    DefinitionFile = DefinitionsFolder & WellPrefix & " I_Frame.CRV"

    Dim myFileS As New System.IO.StreamWriter(DefinitionFile)

    'Write values to file
    myFileS.WriteLine("[INDIVIDUAL FRAME ATTRIBS]")

    myFileS.WriteLine("[INCLUDE BACKGRID]")
    ' Booleans are written as "True" or "False"; the reader upper-cases them before comparing.
    myFileS.WriteLine(chkIncludeBackGrid.Checked)

    myFileS.WriteLine("[chkIncludeLogo]")
    myFileS.WriteLine(chkIncludeLogo.Checked)

    myFileS.WriteLine("[txtGridSpacing]")
    myFileS.WriteLine(txtGridSpacing.Text)

    myFileS.WriteLine("[txtGridColor]")
    myFileS.WriteLine(txtGridColor.Text)

    myFileS.WriteLine("[txtTier3HeaderBox]")
    myFileS.WriteLine(txtTier3HeaderBox.Text)

    myFileS.WriteLine("[txtTier2HeaderBox]")
    myFileS.WriteLine(txtTier2HeaderBox.Text)

    myFileS.WriteLine("[txtTier1HeaderBox]")
    myFileS.WriteLine(txtTier1HeaderBox.Text)

    myFileS.WriteLine("[chkSaveI_FrameAsDefault]")
    myFileS.WriteLine(chkSaveI_FrameAsDefault.CheckState)

    myFileS.Close()
    'save as default
    If chkSaveI_FrameAsDefault.Checked = True Then
      ' The copy comes after Close so the default receives the complete file.
      FileCopy(DefinitionsFolder & WellPrefix & " I_Frame.CRV", DefinitionsFolder & "Default I_Frame.crv")
    End If
    Exit Sub

WriteBigFrameAttribsError:
    If Not myFileS Is Nothing Then myFileS.Close()
    WriteFailed = True
    MsgBox(ErrorToString(Err.Number))
  End Sub

  Public Sub WriteOverallFrameAttribbs()
    'Write text values from dialog box to file

    On Error GoTo WriteBigFrameAttribsError

    ' Named from the template, as DefineAttribs and CmdDrawChart read it.
    Dim TemplatePrefix As String = System.IO.Path.GetFileName(myCallerFraming.CurrentBCT)
    IInstr = InStr(TemplatePrefix, ".")
    If IInstr = 0 Then Exit Sub
    DefinitionFile = DefinitionsFolder & TemplatePrefix.Substring(0, IInstr - 1) & " O_Frame.CRV"

    If DefinitionFile = "" Then Exit Sub

    Dim myFileS As New System.IO.StreamWriter(DefinitionFile)

    'Write values to file
    myFileS.WriteLine("[OVERALL FRAME ATTRIBS]")

    myFileS.WriteLine("[INCLUDE BACKGRID]")
    ' The overall reader has no case for this tag, so it is skipped on load.
    myFileS.WriteLine(chkIncludeBackGrid.Checked)

    myFileS.WriteLine("[txtOverallTopMarg]")
    myFileS.WriteLine(txtOverallTopMarg.Text)

    myFileS.WriteLine("[txtOverallLeftMarg]")
    myFileS.WriteLine(txtOverallLeftMarg.Text)

    myFileS.WriteLine("[txtOverallRightMarg]")
    myFileS.WriteLine(txtOverallRightMarg.Text)

    myFileS.WriteLine("[txtOverallBottomMarg]")
    myFileS.WriteLine(txtOverallBottomMarg.Text)

    myFileS.WriteLine("[txtOverallLineWeight]")
    myFileS.WriteLine(txtOverallLineWeight.Text)

    myFileS.WriteLine("[txtOverallLineColor]")
    myFileS.WriteLine(txtOverallLineColor.Text)

    myFileS.WriteLine("[txtOverallTitle]")
    myFileS.WriteLine(txtOverallTitle.Text)

    myFileS.WriteLine("[txtOverallTitleTextHeight]")
    myFileS.WriteLine(txtOverallTitleTextHeight.Text)

    myFileS.WriteLine("[txtOverallTitleTextColor]")
    myFileS.WriteLine(txtOverallTitleTextColor.Text)

    myFileS.WriteLine("[chkIncludeLogo2]")
    myFileS.WriteLine(chkIncludeLogo2.Checked)

    myFileS.Close()
    'save as default
    If chkSaveO_FrameAsDefault.Checked = True Then
      ' Overwrites any existing default, and runs only after the file is closed.
      System.IO.File.Copy(DefinitionFile, DefinitionsFolder & "Default O_Frame.crv", True)
    End If
    Exit Sub

WriteBigFrameAttribsError:
    If Not myFileS Is Nothing Then myFileS.Close()
    WriteFailed = True
    MsgBox(ErrorToString(Err.Number))
  End Sub
  Private Sub cmdQuitSaveOverall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuitSaveOverall.Click
    'Put values from
    'text boxes into big frame attributes file

    WriteFailed = False
    Call WriteOverallFrameAttribbs()
    If WriteFailed Then Exit Sub
    Me.myCallerFraming.dgvMainTemplate.Rows(CurrentRow).Cells(2).Value = "Overall Frame"

    Me.Close()

  End Sub

End Class
