''' <summary>
''' Drives GSPlayer as the program creates it, with its settings in a test registry folder, replays
''' made here and the stand-in game from stubs/hl. Message boxes and file dialogs are answered by a
''' timer that presses their accept button, or their cancel button when told, and notes what they were.
''' </summary>
Public Class GSPlayerTests
    Implements IDisposable

    ''' <summary>
    ''' Shared root under the temp folder. The registry folder set by the shared constructor lives
    ''' here too, so all test instances share one registry store, while each instance gets its own
    ''' folder under it.
    ''' </summary>
    Private Shared ReadOnly work As String = Path.Combine(Path.GetTempPath(), "gscsdemoplayer-tests")
    ''' <summary>
    ''' A new GUID per instance keeps one test's replays, game folder and hl.log apart from every
    ''' other test's.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(work, Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Answer_Tick adds to this, in the order it closes boxes: the box's msgbox_text when that
    ''' private field exists, otherwise the form's type name, such as "DialogForm" or "frmabout".
    ''' </summary>
    Private ReadOnly seen As New List(Of String)
    ''' <summary>
    ''' Ticks on the UI message loop, so it also fires while a modal box opened inside PerformClick
    ''' is pumping messages. That is how such boxes get closed.
    ''' </summary>
    Private WithEvents answer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' When True, Answer_Tick presses CancelButton instead of AcceptButton. Nothing resets it, so
    ''' it holds for the rest of the test.
    ''' </summary>
    Private cancel As Boolean
    Private form As GSPlayer

    ''' <summary>Sets the command line that Mono reports to the program, in place of the test host's.</summary>
    Private Declare Function mono_runtime_set_main_args Lib "__Internal" (ByVal argc As Integer, ByVal argv As String()) As Integer

    ''' <summary>
    ''' Runs before any instance touches Registry, so Mono's registry is already redirected into
    ''' work when the keys are first opened.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(work, "registry"))
    End Sub

    ''' <summary>
    ''' Deletes both keys the program writes, so each test starts unregistered and unseeded; False
    ''' tolerates their absence. Resetting the main args undoes the replay path a test may have
    ''' passed on its command line.
    ''' </summary>
    Public Sub New()
        Registry.ClassesRoot.DeleteSubKeyTree("gscsdemoplayer", False)
        Registry.ClassesRoot.DeleteSubKeyTree(".DEM", False)
        Directory.CreateDirectory(dir)
        Directory.SetCurrentDirectory(dir)
        mono_runtime_set_main_args(1, {"gscsdemoplayer.exe"})
    End Sub

    ''' <summary>
    ''' Stopping the timer first keeps a late tick from pressing buttons on a form being disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        answer.Stop()
        If form IsNot Nothing Then form.Dispose()
    End Sub

    ''' <summary>
    ''' Stores mode as the string the program reads: per the tests, "true" pairs with Radview and
    ''' "false" with Radplay.
    ''' </summary>
    Private Sub Seed(ByVal mode As String, ByVal game As String)
        Dim key As RegistryKey = Registry.ClassesRoot.CreateSubKey("gscsdemoplayer\game")
        key.SetValue("mod", mode)
        key.SetValue("dir", game)
    End Sub

    ''' <summary>
    ''' Returns Nothing for an absent value; the key itself must exist, because OpenSubKey returns
    ''' Nothing otherwise.
    ''' </summary>
    Private Function Setting(ByVal name As String) As Object
        Return Registry.ClassesRoot.OpenSubKey("gscsdemoplayer\game").GetValue(name)
    End Function

    ''' <summary>Creates and shows the window; pick is what its file dialog returns.</summary>
    Private Sub Open(Optional ByVal pick As String = "")
        form = New GSPlayer()
        form.OpenFile1.FileName = pick
        ' Starts before Show because Load can already raise boxes; a start without game settings
        ' shows two of them.
        answer.Start()
        form.Show()
    End Sub

    Private Sub Answer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles answer.Tick
        ' ToList snapshots the forms, since pressing a button closes a form and changes OpenForms
        ' mid-loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Skips the main window, hidden forms and forms with no AcceptButton, so only boxes
            ' waiting for an answer are pressed.
            If f Is form OrElse Not f.Visible OrElse f.AcceptButton Is Nothing Then Continue For
            Dim message As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            seen.Add(If(message Is Nothing, f.GetType().Name, CStr(message.GetValue(f))))
            CType(If(cancel, f.CancelButton, f.AcceptButton), IButtonControl).PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Calls a protected Control method such as OnDragEnter or OnClick by name, raising the event
    ''' as the toolkit would.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ''' <summary>A replay header: signature, map (NUL-padded as the game writes it), mod, HLTV mark and network version.</summary>
    Private Function Replay(ByVal name As String, ByVal map As String, ByVal net As String, Optional ByVal signature As String = "HLDEMO", Optional ByVal size As Integer = 1100) As String
        ' A zero-filled 1100-byte buffer. Each field goes at a fixed offset: signature 0, map 16,
        ' mod 276, net mark 1022, version "47" at 1051.
        Dim data(1099) As Byte
        Text.Encoding.ASCII.GetBytes(signature).CopyTo(data, 0)
        Text.Encoding.ASCII.GetBytes(map).CopyTo(data, 16)
        Text.Encoding.ASCII.GetBytes("cstrike").CopyTo(data, 276)
        Text.Encoding.ASCII.GetBytes(net).CopyTo(data, 1022)
        Text.Encoding.ASCII.GetBytes("47").CopyTo(data, 1051)
        ' Truncates or pads to size. At 300 bytes, only the signature, map and mod survive, and
        ' the tests then expect the same mark and version as for net "none".
        ReDim Preserve data(size - 1)
        Dim demo As String = Path.Combine(dir, name)
        File.WriteAllBytes(demo, data)
        Return demo
    End Function

    ''' <summary>A game folder with the stand-in hl.exe and, unless told otherwise, cstrike.</summary>
    Private Function Game(Optional ByVal cstrike As Boolean = True) As String
        ' Calling this twice in one test fails, because File.Copy will not overwrite the hl.exe
        ' already copied.
        Directory.CreateDirectory(Path.Combine(dir, "game"))
        If cstrike Then Directory.CreateDirectory(Path.Combine(dir, "game", "cstrike"))
        Dim exe As String = Path.Combine(dir, "game", "hl.exe")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "hl.exe"), exe)
        Return exe
    End Function

    Private Function GameLog(ByVal lines As Integer) As String()
        Dim log As String = Path.Combine(dir, "game", "hl.log")
        ' The game runs as its own process and appends to hl.log later, so this polls for up to 30
        ' seconds. On timeout it returns what exists, possibly nothing, so the test fails an
        ' assertion rather than hanging.
        Dim last As Date = Now.AddSeconds(30)
        Do Until (File.Exists(log) AndAlso File.ReadAllLines(log).Length >= lines) OrElse Now > last
            Threading.Thread.Sleep(100)
        Loop
        Return If(File.Exists(log), File.ReadAllLines(log), New String() {})
    End Function

    Private Function Fields() As String()
        ' Same order as the expected arrays: signature, map, mod, HLTV mark, net version, then
        ' Labversion.
        Return {form.labhldemo.Text, form.labmap.Text, form.Labmod.Text, form.Labhltv.Text, form.Labnet.Text, form.Labversion.Text}
    End Function

    <Fact>
    Public Sub StartRegistersDemFilesAndShowsSettingsAndDefaultReplay()
        Seed("false", "/games/hl.exe")
        ' With no replay on the command line, the window shows tiao2.dem from the current folder,
        ' which is dir.
        Replay("tiao2.dem", "de_dust2", "HLTV")
        Open()
        Assert.Equal("gscsdemoplayer", Registry.ClassesRoot.OpenSubKey(".DEM").GetValue(""))
        Dim command As String = Registry.ClassesRoot.OpenSubKey("gscsdemoplayer\shell\open\command").GetValue("")
        Assert.Equal("""" & AppDomain.CurrentDomain.BaseDirectory & AppDomain.CurrentDomain.FriendlyName & """ ""%1""", command)
        Assert.True(form.Radplay.Checked)
        Assert.Equal("/games/hl.exe", form.TextBox1.Text)
        Assert.Equal({"HLDEMO", "de_dust2", "cstrike", "HLTV", "47", "5"}, Fields())
        Assert.Empty(seen)
        form.Dispose()
        Dim opened As String = Replay("my replay.dem", "de_aztec", "HLTV")
        ' A path containing a space, passed as the first argument, replaces the default replay.
        mono_runtime_set_main_args(2, {"gscsdemoplayer.exe", opened})
        Open()
        Assert.Equal(opened, form.TextBox2.Text)
        Assert.Equal("de_aztec", form.labmap.Text)
    End Sub

    <Fact>
    Public Sub StartWithoutGameSaysSoAndAsksForIt()
        ' No settings were seeded, so a message comes first, then the file dialog, which returns
        ' the game exe.
        Open(Game())
        Assert.Equal(2, seen.Count)
        Assert.EndsWith("你还没有设置反恐目录,请设置先!", seen(0))
        Assert.Equal("DialogForm", seen(1))
        Assert.True(form.Radview.Checked)
    End Sub

    <Fact>
    Public Sub BrowsingShowsTheChosenReplayAndItsMap()
        Seed("true", "/games/hl.exe")
        Open(Replay("a.dem", "de_dust2", "none"))
        form.Button2.PerformClick()
        Assert.Equal({"HLDEMO", "de_dust2", "cstrike", "第一人称", "46", "5"}, Fields())
        Assert.True(form.btnplay.Enabled)
        ' Each known map selects a panel's background as the preview.
        Assert.Same(form.Panel14.BackgroundImage, form.Pic.Image)
        form.OpenFile1.FileName = Replay("short.dem", "de_nuke", "HLTV", size:=300)
        form.Button2.PerformClick()
        Assert.Equal({"HLDEMO", "de_nuke", "cstrike", "第一人称", "46", "5"}, Fields())
        Assert.Same(form.Panel17.BackgroundImage, form.Pic.Image)
    End Sub

    <Fact>
    Public Sub UnknownMapClearsThePreviewAndForeignFileDisablesPlay()
        Seed("true", "/games/hl.exe")
        Replay("tiao2.dem", "cs_747", "HLTV")
        ' The pick only takes effect on browsing; at start, tiao2.dem's cs_747 map selects P1.
        Open(Replay("a.dem", "de_somewhere", "HLTV"))
        Assert.Same(form.P1.BackgroundImage, form.Pic.Image)
        form.Button2.PerformClick()
        Assert.Equal("de_somewhere", form.labmap.Text)
        Assert.Null(form.Pic.Image)
        ' A wrong signature blanks every other field and disables play.
        form.OpenFile1.FileName = Replay("b.dem", "de_dust2", "HLTV", "NOTDEM")
        form.Button2.PerformClick()
        Assert.Equal({"不可识别", "NONE", "NONE", "NONE", "NONE", "NONE"}, Fields())
        Assert.False(form.btnplay.Enabled)
    End Sub

    <Fact>
    Public Sub DroppingAFilePutsItIntoTheReplayPath()
        Seed("true", "/games/hl.exe")
        Open()
        Dim files As New DragEventArgs(New DataObject(DataFormats.FileDrop, {"/demos/x.dem"}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
        ' The Effect values start differently, so each assertion shows the program set it: Copy
        ' for a file drop, None for plain text.
        Dim plain As New DragEventArgs(New DataObject(DataFormats.Text, "x.dem"), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)
        Raise(form, "OnDragEnter", files)
        Raise(form, "OnDragEnter", plain)
        Assert.Equal(DragDropEffects.Copy, files.Effect)
        Assert.Equal(DragDropEffects.None, plain.Effect)
        Raise(form, "OnDragDrop", files)
        Assert.Equal("/demos/x.dem", form.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub ClickingTheEmptyPreviewOpensTheAboutBox()
        Seed("true", "/games/hl.exe")
        Open()
        ' No replay exists here, so the preview is empty and a click opens the about box.
        Raise(form.Pic, "OnClick", EventArgs.Empty)
        Assert.Equal({"frmabout"}, seen)
    End Sub

    <Fact>
    Public Sub PlayCopiesTheReplayAndStartsTheGameInTheChosenMode()
        Seed("true", Game())
        Open()
        form.TextBox2.Text = Replay("a.dem", "de_dust2", "HLTV")
        form.btnplay.PerformClick()
        Assert.Equal(File.ReadAllBytes(form.TextBox2.Text), File.ReadAllBytes(Path.Combine(dir, "game", "cstrike", "gs_csdemo.dem")))
        ' The game logged the copy's size and signature, so gs_csdemo.dem already existed when the
        ' game started.
        Assert.Equal("-console -game cstrike -debug -toconsole +viewdemo gs_csdemo.dem | gs_csdemo.dem 1100 bytes, starts HLDEMO", GameLog(1).Last())
        form.Radplay.Checked = True
        form.btnplay.PerformClick()
        Assert.Equal("-console -game cstrike -debug -toconsole +playdemo gs_csdemo.dem | gs_csdemo.dem 1100 bytes, starts HLDEMO", GameLog(2).Last())
        Assert.Empty(seen)
    End Sub

    <Fact>
    Public Sub PlayWithoutCstrikeOrReplaySaysWhatIsWrong()
        Dim exe As String = Game(False)
        Seed("true", exe)
        ' The dialog that follows the message returns exe.
        Open(exe)
        form.TextBox2.Text = Replay("a.dem", "de_dust2", "HLTV")
        form.btnplay.PerformClick()
        Assert.Equal({"CS目录没有正确设置,请重新设置!", "DialogForm"}, seen)
        seen.Clear()
        Directory.CreateDirectory(Path.Combine(dir, "game", "cstrike"))
        form.TextBox2.Text = Path.Combine(dir, "missing.dem")
        ' With cstrike present, only the missing replay is reported.
        form.btnplay.PerformClick()
        Assert.Equal({"DEMO文件不存在!"}, seen)
        Assert.False(form.btnplay.Enabled)
    End Sub

    <Fact>
    Public Sub ChoosingTheGameStoresAndShowsIt()
        Seed("true", "/games/hl.exe")
        Dim exe As String = Game()
        Open(exe)
        form.Button1.PerformClick()
        Assert.Equal(exe, form.TextBox1.Text)
        Assert.Equal(exe, Setting("dir"))
        Dim demo As String = Replay("a.dem", "de_dust2", "HLTV")
        form.OpenFile1.FileName = demo
        form.Button2.PerformClick()
        ' From here, both dialogs are cancelled, so neither the stored game nor the replay path
        ' changes.
        cancel = True
        form.Button1.PerformClick()
        Assert.Equal(exe, form.TextBox1.Text)
        Assert.Equal(exe, Setting("dir"))
        form.OpenFile1.FileName = exe
        form.Button2.PerformClick()
        Assert.Equal(demo, form.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub ClosingRemovesTheCopyAndStoresTheMode()
        Seed("true", Game())
        Open()
        form.TextBox2.Text = Replay("a.dem", "de_dust2", "HLTV")
        form.btnplay.PerformClick()
        ' Waits until the game has read the copy before Close deletes it.
        GameLog(1)
        form.Radplay.Checked = True
        form.Close()
        Assert.False(File.Exists(Path.Combine(dir, "game", "cstrike", "gs_csdemo.dem")))
        Assert.Equal("false", Setting("mod"))
        ' The closed form is replaced by a fresh one, which reads the mode stored by Close.
        Open()
        form.Radview.Checked = True
        form.Close()
        Assert.Equal("true", Setting("mod"))
    End Sub
End Class
