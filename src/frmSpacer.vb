' Dialog that stores a spacer distance in a .crv definitions file and, from its draw button, moves
' the shared horizontal offset right by that distance. Loading fills the text box from the file,
' and OK saves it before closing the form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO

Friend Class frmSpacer
    Inherits System.Windows.Forms.Form
    Public mycallerSpacer As FrmBugCAD


    '==================================================================================
    'Things to be written when needed, one time, end actions
    Sub WriteSpacerAttributes()
        Dim myRecord As String
        Dim myFile As System.IO.StreamWriter

        myFile = New System.IO.StreamWriter(DefinitionsFolder & CurveHeader & ".crv")

        myFile.WriteLine("[Spacer Distance]")
        myRecord = txtSpacerSize.Text
        ' A blank entry is saved as 1, so the header is always followed by a value.
        If Trim(myRecord) = "" Then myRecord = "1"
        myFile.WriteLine(myRecord)

        myFile.Close()
    End Sub

    Sub ReadSpacerAttributes()
        Dim myLine As String
        Dim myFile As System.IO.StreamReader
        If Not File.Exists(DefinitionsFolder & "Spacer.crv") Then Exit Sub
        On Error GoTo ErrHandler
        myFile = New System.IO.StreamReader(DefinitionsFolder & "Spacer.crv")

        ' Every line, the header included, is assigned in turn, so the text box ends up holding
        ' the file's last line.
        Do While myFile.Peek <> -1
            myLine = myFile.ReadLine()

            If Trim(myLine) = "" Then myLine = "1"
            txtSpacerSize.Text = myLine
        Loop

        myFile.Close()
        Exit Sub
ErrHandler:
        FileClose()
        'no file, no biggie, just leave the defaults
        If Err.Number <> 53 Then
            MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        End If
    End Sub

    '==================================================================================

    Sub AddSpacerNow() Handles cmdDrawNow.Click
        WellSpacer = Val(txtSpacerSize.Text)
        ' Val gives 0 for non-numeric text, leaving the offset unchanged; XOffset 10 with text 2.5
        ' gives 12.5, which also becomes the left edge.
        XOffset = XOffset + Val(WellSpacer)
        CurrentWellLeftEdge = XOffset
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        WriteSpacerAttributes()
        Me.Close()
    End Sub

End Class
