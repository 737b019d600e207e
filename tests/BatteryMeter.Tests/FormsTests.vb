Imports Microsoft.Win32

''' <summary>
''' Drives the options, notice, shutdown and about forms as a user would, through menus, buttons and
''' the main form's timer handler. It checks what was saved by reading a fresh MySettings rather
''' than the in-memory My.Settings.
''' </summary>
Public Class FormsTests
    ''' <summary>
    ''' Full path with the hive name, as Registry.GetValue needs.
    ''' </summary>
    Private Const RunKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"

    ''' <summary>
    ''' Writes and saves a complete known set of settings so each test starts from the same values:
    ''' sound off, notify whatever the power line, auto-shutdown on and autostart off.
    ''' </summary>
    Private Shared Sub Settings(ByVal Notify As Integer, ByVal Shutdown As Integer, ByVal ShutdownEvent As String, ByVal Delay As Integer)
        With My.Settings
            .NotifyPercentage = Notify
            .Status_Notify = True
            .Status_NotifyOnbattery = False
            .PlaySound = False
            .PlaySystemSound = True
            .SoundFile = ""
            .AutoShutdown = True
            .ShutdownPercent = Shutdown
            .ShutdownEvent = ShutdownEvent
            .ShutdownDelay = Delay
            .AutoStart = False
            .Save()
        End With
    End Sub

    <Fact>
    Public Sub OptionsShowTheSettingsAndOKSavesThemWithinTheirBounds()
        Dim Main As FRM_Main = LoadMain()
        Battery("Online", "0.9")
        Settings(30, 10, "Shutdown", 20)
        ' LoadMain resets the settings, so the battery and settings come after it. Both flags are
        ' set true so the later asserts can see OK clear them.
        Main.NotifyTag = True
        Main.ShutdownFlag = True
        Dim Shown As String = ""
        ' The menu click opens Options modally and blocks until it closes, so the reads and edits
        ' run in the second action on the window's thread.
        WhileModal(Sub() Main.OptionsToolStripMenuItem.PerformClick(),
                   Sub()
                       Dim Options As FRM_Options = My.MyProject.Forms.FRM_Options
                       Shown = Part(Of NumericUpDown)(Options, "NC_Notify_Percent").Value & " " & Options.ShutdownPercent.Value & " " &
                               Options.COM_Shutdown.SelectedItem & " " & Options.TXT_ShutdownDelay.Text & " " & Options.RAD_SystemSound.Checked
                       ' The 3, 4 and 75 lie outside what is kept: the asserts below expect 5, 5
                       ' and 60 after OK saves.
                       Part(Of NumericUpDown)(Options, "NC_Notify_Percent").Value = 3
                       Options.ShutdownPercent.Value = 4
                       Options.TXT_ShutdownDelay.Text = "75"
                       Options.COM_Shutdown.SelectedItem = "Hibernate"
                       Options.CHK_PlaySound.Checked = True
                       Options.RAD_CustomSound.Checked = True
                       Options.TXT_SoundFile.Text = "alarm.wav"
                       Part(Of Button)(Options, "BTN_OK").PerformClick()
                   End Sub)
        Assert.Equal("30 10 Shutdown 20 True", Shown)
        ' A new MySettings reads the saved values as a restarted program would, so this checks the
        ' Save and not just the in-memory copy.
        Dim Restarted As New My.MySettings()
        Assert.Equal(5, Restarted.NotifyPercentage)
        Assert.Equal(5, Restarted.ShutdownPercent)
        Assert.Equal(60, Restarted.ShutdownDelay)
        Assert.Equal("Hibernate", Restarted.ShutdownEvent)
        Assert.True(Restarted.PlaySound)
        Assert.False(Restarted.PlaySystemSound)
        Assert.Equal("alarm.wav", Restarted.SoundFile)
        Assert.False(Main.NotifyTag)
        Assert.False(Main.ShutdownFlag)

        ' Cancel, from Options > Configure, leaves them; a negative delay would have become 0.
        WhileModal(Sub() Main.MENU_Configure.PerformClick(),
                   Sub()
                       Dim Options As FRM_Options = My.MyProject.Forms.FRM_Options
                       ' A negative delay is expected to turn the box to 0 at once, and Cancel to
                       ' leave the 60 saved by the first OK.
                       Options.TXT_ShutdownDelay.Text = "-3"
                       Shown = Options.TXT_ShutdownDelay.Text
                       Part(Of Button)(Options, "BTN_Cancel").PerformClick()
                   End Sub)
        Assert.Equal("0", Shown)
        Assert.Equal(60, New My.MySettings().ShutdownDelay)

        ' Typing passes through a lone minus sign or a letter, a cleared delay saves as 0, and a
        ' cancelled sound file dialog keeps the sound.
        Dim Typed As New FRM_Options
        Typed.Show()
        WhileModal(Sub() Part(Of Button)(Typed, "BTN_SoundFile").PerformClick(), Sub() Answer("Select a sound file", "Cancel"))
        ' Each value is set in turn, and only the last, an empty box, is left when OK is pressed.
        For Each Typing As String In {"-", "a", ""}
            Typed.TXT_ShutdownDelay.Text = Typing
        Next
        Part(Of Button)(Typed, "BTN_OK").PerformClick()
        Assert.Equal(0, New My.MySettings().ShutdownDelay)
        Assert.Equal("alarm.wav", New My.MySettings().SoundFile)
    End Sub

    <Fact>
    Public Sub OptionsEmptyEventBecomesHibernate()
        LoadMain()
        Battery("Online", "0.9")
        ' The saved event is empty here. The dialog is cancelled at once, yet the saved event is
        ' expected to read Hibernate afterwards.
        Settings(30, 10, "", 20)
        WhileModal(Sub() My.MyProject.Forms.FRM_Options.ShowDialog(),
                   Sub() Part(Of Button)(My.MyProject.Forms.FRM_Options, "BTN_Cancel").PerformClick())
        Assert.Equal("Hibernate", New My.MySettings().ShutdownEvent)
    End Sub

    <Fact>
    Public Sub LoadOnStartupAddsAndRemovesTheRunValue()
        ' Makes sure the Run key exists before the options write to it; Close releases the handle
        ' CreateSubKey returns.
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").Close()
        Dim Main As FRM_Main = LoadMain()
        ' Checking the box must write the program path, the host's first command line argument, as
        ' the Battery Meter value; unchecking it must remove the value.
        For Each Check As Boolean In {True, False}
            WhileModal(Sub() Main.MENU_Configure.PerformClick(),
                       Sub()
                           Part(Of CheckBox)(My.MyProject.Forms.FRM_Options, "CHK_Autostart").Checked = Check
                           Part(Of Button)(My.MyProject.Forms.FRM_Options, "BTN_OK").PerformClick()
                       End Sub)
            If Check Then
                Assert.Equal(Environment.GetCommandLineArgs()(0), Registry.GetValue(RunKey, "Battery Meter", Nothing))
            Else
                Assert.Null(Registry.GetValue(RunKey, "Battery Meter", Nothing))
            End If
        Next
    End Sub

    <Fact>
    Public Sub NoticeOpensOnceAtTheLevelWithItsSound()
        Dim Main As FRM_Main = LoadMain()
        ' The notice threshold is 57 and the battery below is exactly 0.57, so the first tick is
        ' at the level.
        Settings(57, 10, "Hibernate", 20)
        My.Settings.PlaySound = True
        My.Settings.PlaySystemSound = False
        My.Settings.SoundFile = IO.Path.Combine(Folder, "notice.wav")
        WriteWave(My.Settings.SoundFile)
        ' Setting a My.Forms default instance to Nothing disposes it, so the next access builds a
        ' fresh notice.
        My.MyProject.Forms.FRM_Notify = Nothing
        Battery("Offline", "0.57")
        Tick(Main)
        ' Mono plays a sound later on a pool thread: see what Audio was handed.
        Dim Player As Media.SoundPlayer = GetType(Microsoft.VisualBasic.Devices.Audio).GetField("m_Player", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(My.MyProject.Computer.Audio)
        Assert.Equal(My.Settings.SoundFile, Player.SoundLocation)
        Dim Notice As FRM_Notify = My.MyProject.Forms.FRM_Notify
        Assert.True(Notice.Visible)
        Assert.True(Notice.TopMost)
        Assert.Equal("Battery power is at 57%", Notice.LBL_Message.Text)
        Notice.BTN_OK.PerformClick()
        Assert.True(Notice.IsDisposed)
        ' A second tick at the same level must not open another notice.
        Tick(Main)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(Window) TypeOf Window Is FRM_Notify)
    End Sub

    <Fact>
    Public Sub NoticeOnBatteryOnlyWaitsForBattery()
        Dim Main As FRM_Main = LoadMain()
        Settings(57, 10, "Hibernate", 20)
        My.Settings.Status_NotifyOnbattery = True
        My.MyProject.Forms.FRM_Notify = Nothing
        ' With notify on battery only, 0.575 on line power opens no notice; the same level offline
        ' then does.
        Battery("Online", "0.575")
        Tick(Main)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(Window) TypeOf Window Is FRM_Notify)
        Battery("Offline", "0.575")
        Tick(Main)
        Assert.True(My.MyProject.Forms.FRM_Notify.Visible)
        My.MyProject.Forms.FRM_Notify = Nothing
    End Sub

    <Theory>
    <InlineData("Shutdown", "shutdown.exe -s -t 0")>
    <InlineData("Hibernate", "shutdown.exe -h")>
    Public Sub ShutdownRunsTheEventAfterItsDelayOnce(ByVal ShutdownEvent As String, ByVal Command As String)
        Dim Main As FRM_Main = LoadMain()
        ' The shutdown threshold is 57 with a zero delay, so the countdown's first tick takes
        ' Remaining to -1 and runs the event.
        Settings(30, 57, ShutdownEvent, 0)
        Battery("Offline", "0.57")
        IO.File.Delete(StubsLog)
        Tick(Main)
        ' Exactly one command line followed by a line feed shows the event ran once.
        Assert.Equal(Command & vbLf, LogWith(Command))
        Assert.True(Main.ShutdownFlag)
        IO.File.Delete(StubsLog)
        ' With ShutdownFlag already set, a further tick at the same level starts no countdown, so
        ' no log is written.
        Tick(Main)
        Assert.False(IO.File.Exists(StubsLog))
    End Sub

    <Fact>
    Public Sub ShutdownCancelDoesNothing()
        Dim Main As FRM_Main = LoadMain()
        Settings(30, 57, "Shutdown", 30)
        Battery("Offline", "0.57")
        IO.File.Delete(StubsLog)
        Dim Shown As String = ""
        ' The tick opens the countdown modally, and the label is read before Cancel stops its
        ' timer.
        WhileModal(Sub() Tick(Main),
                   Sub()
                       Shown = My.MyProject.Forms.FRM_Shutdown.LBL_Message.Text
                       My.MyProject.Forms.FRM_Shutdown.BTN_Cancel.PerformClick()
                   End Sub)
        Assert.Equal("Shutdown in 30 sec.", Shown)
        Assert.True(Main.ShutdownFlag)
        Threading.Thread.Sleep(1500)
        Assert.False(IO.File.Exists(StubsLog))
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameAndVersionFromBothMenus()
        Dim Main As FRM_Main = LoadMain()
        For Each Item As ToolStripMenuItem In {Main.AboutToolStripMenuItem, Main.MENU_About}
            Dim Shown As String = ""
            WhileModal(Sub() Item.PerformClick(),
                       Sub()
                           Dim About As FRM_About = My.MyProject.Forms.FRM_About
                           Shown = About.LBL_Title.Text & " " & About.LBL_Version.Text
                           About.BTN_OK.PerformClick()
                       End Sub)
            Assert.Equal("Battery Meter Version 2.5", Shown)
            Assert.False(My.MyProject.Forms.FRM_About.Visible)
        Next
    End Sub

    ''' <summary>A tenth of a second of silence, 8 kHz, 8 bits, mono.</summary>
    Private Shared Sub WriteWave(ByVal Path As String)
        Using Writer As New IO.BinaryWriter(IO.File.Create(Path))
            Writer.Write(Text.Encoding.ASCII.GetBytes("RIFF"))
            ' A RIFF wave header written by hand: 36 + 800 is the size after the first eight
            ' bytes, 36 for the rest of the header and 800 for the samples.
            Writer.Write(36 + 800)
            Writer.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            ' A 16-byte format chunk: PCM format 1, one channel, 8000 samples a second. That makes
            ' 8000 bytes a second, with a block align of 1 and 8 bits per sample.
            Writer.Write(16)
            Writer.Write(CShort(1))
            Writer.Write(CShort(1))
            Writer.Write(8000)
            Writer.Write(8000)
            Writer.Write(CShort(1))
            Writer.Write(CShort(8))
            Writer.Write(Text.Encoding.ASCII.GetBytes("data"))
            Writer.Write(800)
            ' 800 samples at 8000 a second make a tenth of a second; 128 is the midpoint of
            ' unsigned 8-bit samples, so they are silent.
            Writer.Write(Enumerable.Repeat(CByte(128), 800).ToArray())
        End Using
    End Sub
End Class
