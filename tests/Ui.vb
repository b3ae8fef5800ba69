Imports System.Threading

''' <summary>
''' Runs a test body as the program's UI thread: a new STA thread, so the forms' default instances
''' are its own. Every message box it meets is closed, and its text is kept for the test; what
''' the drawing stand-in prints is kept in Output.
''' </summary>
Module Ui
    ''' <summary>The program's default instances, as its own code reaches them.</summary>
    ReadOnly Property Forms As Global.BugCAD_2025.My.MyProject.MyForms
        Get
            Return Global.BugCAD_2025.My.MyProject.Forms
        End Get
    End Property

    Public Output As String

    ''' <summary>A fresh copy of the repository's BugCAD folder, where BUGCAD_FOLDER points.</summary>
    Public ReadOnly Folder As String = CopyOfBugCADFolder()

    Function CopyOfBugCADFolder() As String
        Dim copy = Path.Combine(Path.GetTempPath(), "BugCAD-" & Guid.NewGuid().ToString("N"))
        FileIO.FileSystem.CopyDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "BugCAD"), copy)
        Environment.SetEnvironmentVariable("BUGCAD_FOLDER", copy)
        Return copy & Path.DirectorySeparatorChar
    End Function

    ''' <summary>Writes a data file into the BugCAD folder's Data and gives its path.</summary>
    Function DataFile(name As String, ParamArray lines As String()) As String
        Dim file = Path.Combine(Folder, "Data", name)
        IO.File.WriteAllText(file, String.Join(vbCrLf, lines) & vbCrLf)
        Return file
    End Function

    Function Run(body As Action) As List(Of String)
        Dim shown As New List(Of String)
        Environment.SetEnvironmentVariable("BUGCAD_FOLDER", Folder)
        CurrentRow = 0 ' as the program starts
        Dim drawn As New StringWriter, console = System.Console.Out
        System.Console.SetOut(drawn)
        Dim failure As Exception = Nothing
        Dim t As New Thread(
            Sub()
                Dim closer As New Windows.Forms.Timer With {.Interval = 200}
                AddHandler closer.Tick,
                    Sub()
                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                            shown.Add(CStr(box.GetType().GetField("msgbox_text", Hidden).GetValue(box)))
                            box.Close()
                        Next
                    End Sub
                closer.Start()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                End Try
                closer.Dispose()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Dim ended = t.Join(TimeSpan.FromSeconds(60))
        System.Console.SetOut(console)
        If Not ended Then Throw New TimeoutException("The program did not return.")
        Output = drawn.ToString()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Return shown
    End Function

    Const Hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>True when no reader or writer of the program still holds the file open.</summary>
    Function IsFree(file As String) As Boolean
        Try
            Using New FileStream(file, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            End Using
            Return True
        Catch ex As IOException
            Return False
        End Try
    End Function

    ''' <summary>Runs the action while another program holds the file open, so it cannot be opened.</summary>
    Sub WhileLocked(file As String, action As Action)
        Using New FileStream(file, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.None)
            action()
        End Using
    End Sub

    ''' <summary>Clicks a browse button and answers its file dialog with the path, or cancels it when the path is Nothing.</summary>
    Sub Browse(button As Button, dialog As FileDialog, path As String)
        Later(Sub()
                  If path Is Nothing Then
                      CType(GetType(FileDialog).GetField("cancelButton", Hidden).GetValue(dialog), Button).PerformClick()
                  Else
                      CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = path
                      CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
                  End If
              End Sub)
        button.PerformClick()
    End Sub

    ''' <summary>Runs the action once the message loop runs, as a click of the user would.</summary>
    Sub Later(action As Action)
        Dim once As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler once.Tick, Sub()
                                  once.Stop()
                                  action()
                              End Sub
        once.Start()
    End Sub
End Module
