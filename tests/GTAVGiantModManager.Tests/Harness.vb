
''' <summary>
''' Runs the program's own forms in the test process: a fresh data folder behind the registry
''' stand-in, a copy of the game stand-in, and a timer that answers the windows the program opens.
''' </summary>
Friend Module Harness
    Public Root, Data, Game, Music As String
    ''' <summary>Caption and text of each message box, in the order they were shown.</summary>
    Public Messages As New List(Of String)
    ''' <summary>The button that the next message boxes are answered with.</summary>
    Public Answer As DialogResult = DialogResult.Yes
    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Private WithEvents Ticker As New Timer With {.Interval = 20}
    Private Busy As Boolean
    ''' <summary>What went wrong while the harness acted on a window; the test fails with it.</summary>
    Public Failure As Exception
    ''' <summary>When a test that still waits on a window fails and the windows are closed.</summary>
    Private Deadline As Date

    Public ReadOnly Property App As Global.GTA_V_Giant_Mod_Manager.My.MyProject.MyForms
        Get
            Return Global.GTA_V_Giant_Mod_Manager.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Disposes every default form and points the program at new, empty folders.</summary>
    Public Sub NewWorld()
        For Each p As PropertyInfo In GetType(Global.GTA_V_Giant_Mod_Manager.My.MyProject.MyForms).GetProperties()
            If GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(App, Nothing)
        Next
        Root = Path.Combine(Path.GetTempPath(), "gtav-test-" & Guid.NewGuid().ToString("N"))
        Game = Root & "/game"
        Data = Root & "/ProgramData/SelroBex/GTA V Giant mod manager"
        Directory.CreateDirectory(Root)
        Music = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "/Rockstar Games/GTA V/User Music"
        If Directory.Exists(Music) Then Directory.Delete(Music, True)
        CopyGame(StubGame(), Game)
        Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "PathName", Root & "/Windows")
        Messages.Clear()
        Failure = Nothing
        Deadline = Date.Now.AddSeconds(60)
        Steps.Clear()
        Answer = DialogResult.Yes
        Ticker.Start()
        RemoveHandler Application.ThreadException, AddressOf Caught
        AddHandler Application.ThreadException, AddressOf Caught
    End Sub

    ''' <summary>An error that the program's windows raise while they draw or handle input.</summary>
    Private Sub Caught(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Failure = e.Exception
    End Sub

    ''' <summary>Makes a folder immutable (chattr +i), so nothing in it can be deleted or added, or undoes it.</summary>
    Public Sub Lock(folder As String, locked As Boolean)
        Process.Start("chattr", If(locked, "+i", "-i") & " """ & folder & """").WaitForExit()
    End Sub

    Public Sub CopyGame(from As String, target As String)
        Process.Start("cp", "-a """ & from & """ """ & target & """").WaitForExit()
    End Sub

    Private Function StubGame() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(d, "stubs", "game"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        Loop
        Return Path.Combine(d, "stubs", "game")
    End Function

    ''' <summary>A mod record as the program writes it: folder number, name, game paths.</summary>
    Public Sub MakeMod(number As Integer, name As String, ParamArray files As String())
        Directory.CreateDirectory(Data & "/" & number)
        File.WriteAllText(Data & "/" & number & "/Name.txt", name)
        File.WriteAllLines(Data & "/" & number & "/Files.txt", files)
        File.WriteAllLines(Data & "/" & number & "/FileNames.txt", files.Select(Function(f) Path.GetFileName(f.Replace("\", "/"))).ToArray())
    End Sub

    ''' <summary>Starts the program as a user does: licence accepted, game location typed.</summary>
    Public Sub StartProgram()
        Expect(Of Welcome0)(Sub(w) w.Button1.PerformClick())
        Expect(Of Welcome1)(Sub(w)
                                w.RichTextBox1.Text = Game
                                w.Button1.PerformClick()
                            End Sub)
        App.MainForm.Show()
        WaitFor(Function() Not App.MainForm.Timer1.Enabled)
    End Sub

    ''' <summary>Acts on the next window of type T once the program shows it.</summary>
    Public Sub Expect(Of T As Form)(act As Action(Of T))
        Steps.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) act(DirectCast(f, T))))
    End Sub

    ''' <summary>Types a path into the open file dialog and confirms it.</summary>
    Public Sub ExpectFile(path As String)
        Steps.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(GetType(FileDialog), Sub(f)
                                                                                            Dim box As ComboBox = All(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                                                                            box.Text = path
                                                                                            All(f).OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                                                                                        End Sub))
    End Sub

    Private Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(20)
        Do Until condition()
            If Date.Now > until Then Throw New TimeoutException("The program did not get there.")
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        If Busy Then Exit Sub
        If Date.Now > Deadline AndAlso Failure Is Nothing Then
            Failure = New TimeoutException("A window the program showed did not close.")
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                f.Close()
            Next
        End If
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(f.Text & ": " & CStr(text?.GetValue(f)))
                f.DialogResult = Answer
                Exit Sub
            End If
            If Steps.Count > 0 AndAlso (Steps.Peek().Key.IsInstanceOfType(f) OrElse (Steps.Peek().Key Is GetType(FileDialog) AndAlso f.GetType().Name = "DialogForm")) Then
                Dim act As Action(Of Form) = Steps.Dequeue().Value
                Busy = True
                f.BeginInvoke(Sub()
                                  Busy = False
                                  Try
                                      act(f)
                                  Catch ex As Exception
                                      Failure = ex
                                      f.Close()
                                  End Try
                              End Sub)
                Exit Sub
            End If
        Next
    End Sub
End Module

''' <summary>Fails the test with what went wrong inside a window the program showed.</summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        If Failure IsNot Nothing Then Throw New Exception("Failed inside a window", Failure)
    End Sub
End Class
