' Shows details of a replay file and launches the game to watch it, keeping its settings under
' HKEY_CLASSES_ROOT. On load the form registers the .DEM extension to open with this executable,
' reads the saved playback mode and game executable path, and takes the replay path from the
' command line or a default name. showinfo reads fixed byte ranges of the chosen replay into
' labels and a map picture, and enables play only when the header matches. Playing copies the
' replay under a fixed name into the cstrike folder beside the executable and starts the
' executable with a console command naming that copy. Closing deletes the copy and saves the mode.
Option Explicit On

Imports Microsoft.Win32
Imports System.IO

Public Class GSPlayer
    ''' <summary>
    ''' Path of the replay that showinfo reads and btnplay_Click copies; btnplay_Click reloads it
    ''' from TextBox2 first.
    ''' </summary>
    Private fs As String
    ''' <summary>
    ''' Full path of the game executable, persisted as the "dir" value and used both to locate the
    ''' cstrike folder and to launch.
    ''' </summary>
    Private fg As String
    ''' <summary>
    ''' Despite its name, after a play this holds the full path of the copied replay, which
    ''' Form1_Closing deletes.
    ''' </summary>
    Private gamedir As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyRegistry As RegistryKey
        Dim exepath As String
        ' The domain's friendly name is the executable's file name for a default domain, so this
        ' yields the full path written into the association keys below.
        exepath = AppDomain.CurrentDomain.BaseDirectory() & AppDomain.CurrentDomain.FriendlyName()
        '文档类型关联
        MyRegistry = Registry.ClassesRoot.CreateSubKey(".DEM")
        ' CreateSubKey ensures the key exists; reopening with writable True is what lets SetValue
        ' succeed.
        MyRegistry = Registry.ClassesRoot.OpenSubKey(".DEM", True)
        MyRegistry.SetValue("", "gscsdemoplayer")
        MyRegistry.Close()

        '创建保存图标信息的键的方案一：
        MyRegistry = Registry.ClassesRoot.CreateSubKey("gscsdemoplayer\DefaultIcon")

        MyRegistry = Registry.ClassesRoot.CreateSubKey("gscsdemoplayer\shell\open\command")

        '完成图标信息的保存
        MyRegistry = Registry.ClassesRoot.OpenSubKey("gscsdemoplayer\DefaultIcon", True)  '''注意:第二个参数必须为True!
        MyRegistry.SetValue("", exepath & ",0")

        MyRegistry = Registry.ClassesRoot.OpenSubKey("gscsdemoplayer\shell\open\command", True)  '''注意:第二个参数必须为True!
        ' Stored as "C:\path\app.exe" "%1"; the shell replaces %1 with the opened file, which
        ' arrives as argument 1 read further down in this method.
        MyRegistry.SetValue("", """" & exepath & """ ""%1""")

        Dim mode As String

        ' Opened read-only; this returns Nothing when the key is absent.
        MyRegistry = Registry.ClassesRoot.OpenSubKey("gscsdemoplayer\game")

        Try
            ' A missing key or a missing "mod" value both throw here (calling on Nothing), so the
            ' bare Catch seeds "mod" with "true" and view mode is the first-run default.
            mode = MyRegistry.GetValue("mod").ToString
        Catch
            MyRegistry = Registry.ClassesRoot.CreateSubKey("gscsdemoplayer\game")
            MyRegistry = Registry.ClassesRoot.OpenSubKey("gscsdemoplayer\game", True)
            MyRegistry.SetValue("mod", "true")
            mode = "true"
        End Try

        ' Any stored value other than "true" selects play mode; the radio buttons later choose
        ' between +viewdemo and +playdemo.
        If mode = "true" Then
            Radview.Checked = True
        Else
            Radplay.Checked = True
        End If

        Try
            ' If "dir" is missing this throws; a stored empty string does not, leaving fg empty so
            ' btnplay_Click re-prompts at play time instead.
            fg = MyRegistry.GetValue("dir").ToString
            TextBox1.Text = fg
        Catch ex As SystemException
            MsgBox(ex.Message & vbCrLf & "你还没有设置反恐目录,请设置先!", MsgBoxStyle.Information)
            MyRegistry = Registry.ClassesRoot.CreateSubKey("gscsdemoplayer\game")
            MyRegistry = Registry.ClassesRoot.OpenSubKey("gscsdemoplayer\game", True)
            MyRegistry.SetValue("dir", "")
            ' Reuses the executable picker, which also writes the chosen path back to "dir"; a
            ' cancelled dialog leaves fg empty.
            Button1_Click(sender, e)
        End Try
        ' Closes whichever key was opened last, read-only or writable.
        MyRegistry.Close()

        Dim demotemp As String
        ' Default replay is the file the program was opened with, else tiao2.dem in the current
        ' directory. If it is absent, showinfo leaves the labels empty.
        demotemp = System.IO.Directory.GetCurrentDirectory & "\tiao2.dem"
        ' Argument 0 is this program; argument 1 is the path the shell association supplies.
        If Environment.GetCommandLineArgs().Length > 1 Then demotemp = Environment.GetCommandLineArgs()(1)

        TextBox2.Text = demotemp
        fs = demotemp
        showinfo()
        btnplay.Focus()
    End Sub

    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        ' Only file drops are accepted; anything else shows the no-drop cursor.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        ' Only the first dropped path is taken; it becomes fs when play is clicked, since
        ' btnplay_Click reads TextBox2.
        TextBox2.Text = e.Data.GetData(DataFormats.FileDrop)(0)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenFile1.DefaultExt = "dem"
        OpenFile1.Filter = "DEMO录像文件(*.dem)|*.dem|All Files (*.*)|*.*"
        ' A cancelled dialog leaves fs and the labels as they were.
        If OpenFile1.ShowDialog() <> DialogResult.OK Then Exit Sub
        fs = OpenFile1.FileName
        TextBox2.Text = fs
        showinfo()
    End Sub

    ''' <summary>
    ''' Also called from Form1_Load and btnplay_Click to re-prompt whenever the executable path is
    ''' unusable.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFile1.DefaultExt = "exe"
        OpenFile1.Filter = "程序文件(hl.exe/cstrike.exe)(*.exe)|*.exe"
        If OpenFile1.ShowDialog() <> DialogResult.OK Then Exit Sub
        fg = OpenFile1.FileName
        TextBox1.Text = fg
        Dim MyRegistry As RegistryKey
        ' Persisting here means the next launch finds the path in Form1_Load without asking.
        MyRegistry = Registry.ClassesRoot.CreateSubKey("gscsdemoplayer\game")
        MyRegistry = Registry.ClassesRoot.OpenSubKey("gscsdemoplayer\game", True)
        MyRegistry.SetValue("dir", fg)
        MyRegistry.Close()
    End Sub

    ''' <summary>
    ''' Reads fixed byte ranges of the replay: 0-5 signature, 16-40 map, 276-282 into Labmod,
    ''' 1022-1025 compared with "HLTV", 1051-1052 into Labnet. Bytes past the end of a shorter file
    ''' are left out. If fs does not exist, nothing on the form changes.
    ''' </summary>
    Private Sub showinfo()
        Dim aInt As Integer
        Dim demo_mod As String
        Dim demofile As FileStream
        Dim demo_version As String
        Dim demo_type As String
        Dim demo_map As String
        Dim HLTV As String
        Dim hltv_tag As String
        Dim demo_net As String
        Dim pos As Integer
        ' For a missing file the labels, picture and play button keep their previous state.
        If File.Exists(fs) Then
            demofile = New FileStream(fs, FileMode.Open, FileAccess.Read)
            pos = 0
            ' Each byte is sought and read on its own; ReadByte returns -1 past the end, and those
            ' positions are skipped. Positions 0 to 5 give six characters, the length of "HLDEMO".
            Do
                demofile.Seek(pos, SeekOrigin.Begin)
                aInt = demofile.ReadByte
                ' The string variables start as Nothing, which & treats as an empty string, so no
                ' initialisation is needed.
                If aInt >= 0 Then demo_type = demo_type & Chr(aInt)
                pos = pos + 1
            Loop Until pos > 5
            ' A file shorter than six bytes yields a shorter string and is treated as
            ' unrecognised.
            If demo_type = "HLDEMO" Then
                pos = 16
                Do
                    demofile.Seek(pos, SeekOrigin.Begin)
                    aInt = demofile.ReadByte
                    If aInt >= 0 Then demo_map = demo_map & Chr(aInt)
                    pos = pos + 1
                Loop Until pos > 40
                pos = 276
                Do
                    demofile.Seek(pos, SeekOrigin.Begin)
                    aInt = demofile.ReadByte
                    If aInt >= 0 Then demo_mod = demo_mod & Chr(aInt)
                    pos = pos + 1
                Loop Until pos > 282
                pos = 1022
                Do
                    demofile.Seek(pos, SeekOrigin.Begin)
                    aInt = demofile.ReadByte
                    If aInt >= 0 Then hltv_tag = hltv_tag & Chr(aInt)
                    pos = pos + 1
                Loop Until pos > 1025
                pos = 1051
                Do
                    demofile.Seek(pos, SeekOrigin.Begin)
                    aInt = demofile.ReadByte
                    If aInt >= 0 Then demo_net = demo_net & Chr(aInt)
                    pos = pos + 1
                Loop Until pos > 1052
                ' Closing demofile releases the file before it can be copied.
                demofile.Close()
                demofile = Nothing
                btnplay.Enabled = True
                ' Without the tag, the two bytes read into demo_net are replaced by "46" and the
                ' HLTV label gets the first-person text; with it, they are shown as read. The
                ' version is "5" either way.
                If hltv_tag <> "HLTV" Then
                    demo_net = "46"
                    demo_version = "5"
                    HLTV = "第一人称"
                Else
                    demo_version = "5"
                End If
            Else
                ' An unrecognised header shows "NONE" everywhere and disables play; hltv_tag stays
                ' Nothing, so Labhltv gets "NONE" below.
                demo_type = "不可识别"
                demo_map = "NONE"
                HLTV = "NONE"
                demo_mod = "NONE"
                demo_net = "NONE"
                demo_version = "NONE"
                demofile.Close()
                demofile = Nothing
                btnplay.Enabled = False
            End If
            Labversion.Text = demo_version
            Labnet.Text = demo_net
            labhldemo.Text = demo_type
            ' The map name ends at its first NUL.
            demo_map = Trim(Split(demo_map, Chr(0))(0))
            labmap.Text = demo_map
            Labmod.Text = demo_mod
            If hltv_tag = "HLTV" Then
                Labhltv.Text = hltv_tag
            Else
                Labhltv.Text = HLTV
            End If
            ' Each known map name takes the background image of a preloaded panel; the match is on
            ' the exact trimmed name.
            Select Case demo_map
                Case "cs_747"
                    Pic.Image = P1.BackgroundImage()
                Case "cs_assault"
                    Pic.Image = Panel1.BackgroundImage()
                Case "cs_backalley"
                    Pic.Image = Panel2.BackgroundImage()
                Case "cs_docks"
                    Pic.Image = Panel3.BackgroundImage()
                Case "cs_italy"
                    Pic.Image = Panel4.BackgroundImage()
                Case "cs_mansion"
                    Pic.Image = Panel5.BackgroundImage()
                Case "cs_militia"
                    Pic.Image = Panel6.BackgroundImage()
                Case "cs_office"
                    Pic.Image = Panel7.BackgroundImage()
                Case "cs_siege"
                    Pic.Image = Panel8.BackgroundImage()
                Case "de_assault"
                    Pic.Image = Panel9.BackgroundImage()
                Case "de_aztec"
                    Pic.Image = Panel10.BackgroundImage()
                Case "de_cbble"
                    Pic.Image = Panel11.BackgroundImage()
                Case "de_clan1_mill"
                    Pic.Image = Panel12.BackgroundImage()
                Case "de_clan2_fire"
                    Pic.Image = Panel13.BackgroundImage()
                Case "de_dust2"
                    Pic.Image = Panel14.BackgroundImage()
                Case "de_dust"
                    Pic.Image = Panel15.BackgroundImage()
                Case "de_inferno"
                    Pic.Image = Panel16.BackgroundImage()
                Case "de_nuke"
                    Pic.Image = Panel17.BackgroundImage()
                Case "de_prodigy"
                    Pic.Image = Panel18.BackgroundImage()
                Case "de_rotterdam"
                    Pic.Image = Panel19.BackgroundImage()
                Case "de_storm"
                    Pic.Image = Panel20.BackgroundImage()
                Case "de_survivor"
                    Pic.Image = Panel21.BackgroundImage()
                Case "de_torn"
                    Pic.Image = Panel22.BackgroundImage()
                Case "de_train"
                    Pic.Image = Panel23.BackgroundImage()
                Case "de_vegas"
                    Pic.Image = Panel24.BackgroundImage()
                Case "de_vertigo"
                    Pic.Image = Panel25.BackgroundImage()
                ' An empty picture is also what makes Pic_Click open the about box.
                Case Else : Pic.Image = Nothing
            End Select
        End If
        btnplay.Focus()
    End Sub

    ''' <summary>
    ''' Example: fg "C:\Games\HL\hl.exe" gives gamedir "C:\Games\HL\" and cstrikedir
    ''' "C:\Games\HL\cstrike\". The replay then goes to "C:\Games\HL\cstrike\gs_csdemo.dem", the
    ''' fixed name the launch command refers to. fg is cut at the system's separator, so under Mono
    ''' "/games/hl.exe" gives "/games/", and the "cstrike\" parts resolve under MONO_IOMAP=all.
    ''' </summary>
    Private Sub btnplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnplay.Click
        fs = TextBox2.Text
        If File.Exists(fg) Then
            Dim i As Integer, cstrikedir As String
            ' InStrRev gives the 1-based position of the last separator, or 0 if there is none;
            ' Mid with length 0 returns "", so cstrikedir becomes the relative "cstrike\".
            i = InStrRev(fg, Path.DirectorySeparatorChar)
            gamedir = Mid(fg, 1, i)
            cstrikedir = gamedir & "cstrike\"
            gamedir = gamedir & "cstrike\gs_csdemo.dem"
            ' A missing folder re-prompts for the executable and abandons this play.
            If Not Directory.Exists(cstrikedir) Then
                MsgBox("CS目录没有正确设置,请重新设置!", MsgBoxStyle.Information, "Error")
                Button1_Click(sender, e)
                Exit Sub
            ElseIf File.Exists(gamedir) Then
                ' An earlier copy is removed first because File.Copy without overwrite throws when
                ' the destination exists.
                File.Delete(gamedir)
            End If
        Else
            MsgBox("CS目录没有正确设置,请重新设置!", MsgBoxStyle.Information, "Error")
            Button1_Click(sender, e)
            Exit Sub
        End If
        If File.Exists(fs) Then
            ' Disabled while copying and launching; Shell returns as soon as the process starts,
            ' so the button is enabled again right after.
            btnplay.Enabled = False
            File.Copy(fs, gamedir)
            If File.Exists(fg) Then
                If Radview.Checked Then
                    Try
                        ' The executable path is quoted so spaces survive; the fixed name
                        ' gs_csdemo.dem matches the copy made just above, which the game resolves
                        ' inside its cstrike folder.
                        Shell("""" & fg & """ -console -game cstrike -debug -toconsole +viewdemo gs_csdemo.dem", AppWinStyle.NormalFocus)
                    Catch ex As SystemException
                        ' A launch failure shows the error and re-prompts for the executable.
                        MsgBox(ex.Message, MsgBoxStyle.Information, "Error")
                        Button1_Click(sender, e)
                    End Try
                    btnplay.Enabled = True
                Else
                    Try
                        Shell("""" & fg & """ -console -game cstrike -debug -toconsole +playdemo gs_csdemo.dem", AppWinStyle.NormalFocus)
                    Catch ex As SystemException
                        MsgBox(ex.Message, MsgBoxStyle.Information, "Error")
                        Button1_Click(sender, e)
                    End Try
                    btnplay.Enabled = True
                End If
            Else
                MsgBox("CS目录没有正确设置,请重新设置!", MsgBoxStyle.Information, "Error")
                Button1_Click(sender, e)
            End If
        Else
            MsgBox("DEMO文件不存在!", MsgBoxStyle.Information, "Error")
            ' Play stays disabled until another replay is chosen through Button2 and passes
            ' showinfo.
            btnplay.Enabled = False
        End If
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' gamedir is Nothing if play was never clicked; File.Exists returns False for that, so
        ' nothing is deleted.
        If File.Exists(gamedir) Then File.Delete(gamedir)
        ' Saves the current mode as "true" or "false", the value Form1_Load reads back to set the
        ' radio buttons.
        If Radview.Checked Then
            Dim SetModRegistry As RegistryKey
            SetModRegistry = Registry.ClassesRoot.CreateSubKey("gscsdemoplayer\game")
            SetModRegistry = Registry.ClassesRoot.OpenSubKey("gscsdemoplayer\game", True)
            SetModRegistry.SetValue("mod", "true")
            SetModRegistry.Close()
        Else
            Dim SetModRegistry As RegistryKey
            SetModRegistry = Registry.ClassesRoot.CreateSubKey("gscsdemoplayer\game")
            SetModRegistry = Registry.ClassesRoot.OpenSubKey("gscsdemoplayer\game", True)
            SetModRegistry.SetValue("mod", "false")
            SetModRegistry.Close()
        End If
    End Sub

    Private Sub Pic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic.Click
        ' The about box opens only when no map image is shown, that is, for an unknown map or
        ' before any recognised replay is loaded.
        If Pic.Image Is Nothing Then
            Dim aboutw As New frmabout
            aboutw.ShowDialog()
        End If
    End Sub
End Class
