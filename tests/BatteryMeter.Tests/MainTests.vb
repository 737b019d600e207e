<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program through My.Application and drives the main form's timer handler with states
''' from the battery file. It checks the labels, meter image, tray icon, balloons and menus.
''' </summary>
Public Class MainTests
    <Fact>
    Public Sub StartRunsToTheTrayWithTheIconOfTheBatteryBand()
        ' Written before NewMain, so the first tick after start already reads a battery.
        Battery("Offline", "0.57")
        Dim Main As FRM_Main = NewMain()
        Dim Icon As NotifyIcon = Part(Of NotifyIcon)(Main, "notifyIcon1")
        Dim InTaskbar As Boolean = True
        Dim IconShown As Boolean = False
        Dim IconWidth As Integer = 0
        Dim Started As Form = Nothing
        ' A Windows Forms timer ticks on the thread running Application.Run, so it can read the
        ' form and end the run from inside the message loop.
        Dim Timer As New Timer With {.Interval = 200}
        ' Once the program's own timer has set the tray text, the program is up: end it as Exit does.
        AddHandler Timer.Tick, Sub()
                                   If Icon.Text = "Battery Meter v1.0" Then Return
                                   Timer.Stop()
                                   InTaskbar = Main.ShowInTaskbar
                                   IconShown = Icon.Visible
                                   IconWidth = Icon.Icon.Width
                                   ' MainForm is protected, so it is read by reflection to check
                                   ' that the run started with this same FRM_Main.
                                   Started = Part(Of Form)(My.MyProject.Application, "MainForm")
                                   Main.Dispose()
                               End Sub
        Timer.Start()
        My.MyProject.Application.Run(New String() {})
        ' Run returns once the main form is disposed. CheckLoad then confirms Load threw only the
        ' missing placeholder image.
        CheckLoad()
        Assert.Same(Main, Started)
        Assert.True(Main.IsDisposed)
        Assert.True(IconShown)
        Assert.False(InTaskbar)
        Assert.Equal(38, IconWidth)
    End Sub

    <Fact>
    Public Sub TickShowsTheBatteryInTheWindowAndTheTray()
        Dim Main As FRM_Main = LoadMain()
        Dim Icon As NotifyIcon = Part(Of NotifyIcon)(Main, "notifyIcon1")
        Battery("Offline", "0.57")
        Tick(Main)
        Assert.Equal("Offline", Part(Of Label)(Main, "LBL_PowerSource").Text)
        Assert.Equal("57%", Part(Of Label)(Main, "LBL_Percent").Text)
        Assert.Equal("High", Part(Of Label)(Main, "LBL_BtStat").Text)
        ' The default 5430 seconds gives 1 hour, since 5430 / 3600 is about 1.5. The 1830 seconds
        ' left over make 30 minutes.
        Assert.Equal(" 1 Hrs  30Min", Part(Of Label)(Main, "LBL_Time").Text)
        Assert.Equal(61, Main.IMG_BatteryStat.Image.Width)
        Assert.Equal(38, Icon.Icon.Width)
        Assert.Equal(" 1 Hrs  30Min ( 57% )", Icon.Text)

        ' Each tick frees the meter and icon it replaces; with no time left on battery, the tray shows the percent.
        Dim OldMeter As Image = Main.IMG_BatteryStat.Image
        Dim OldIcon As Icon = Icon.Icon
        Battery("Offline", "0.57", -1)
        Tick(Main)
        ' A disposed image throws ArgumentException on Width, and a disposed Icon throws
        ' ObjectDisposedException; that is how the test sees the old ones were freed.
        Assert.Throws(Of ArgumentException)(Function() OldMeter.Width)
        Assert.Throws(Of ObjectDisposedException)(Function() OldIcon.ToBitmap())
        Assert.Equal("57% Remaining", Icon.Text)

        Battery("Online", "0.57", -1)
        Tick(Main)
        Assert.Equal("Not Available", Part(Of Label)(Main, "LBL_Time").Text)
        Assert.Equal(22, Icon.Icon.Width)
        Assert.Equal("Power Is Online ( 57% )", Icon.Text)

        Battery("Unknown", "0.57")
        Tick(Main)
        ' Each power line state has its own icon, seen through the widths 38, 22 and 48.
        Assert.Equal(48, Icon.Icon.Width)
    End Sub

    <Theory>
    <InlineData("0", 1, 33)>
    <InlineData("0.01", 3, 33)>
    <InlineData("0.03", 5, 33)>
    <InlineData("0.1", 13, 33)>
    <InlineData("0.11", 13, 34)>
    <InlineData("0.97", 100, 42)>
    <InlineData("1", 101, 42)>
    Public Sub MeterAndIconFollowTheirBands(ByVal Percent As String, ByVal MeterWidth As Integer, ByVal IconWidth As Integer)
        ' The cases sit on band edges. 0.1 and 0.11 share a meter width of 13 but differ in icon
        ' width, so the icon changes band between them while the meter does not.
        Dim Main As FRM_Main = LoadMain()
        Battery("Offline", Percent)
        Tick(Main)
        Assert.Equal(MeterWidth, Main.IMG_BatteryStat.Image.Width)
        Assert.Equal(IconWidth, Part(Of NotifyIcon)(Main, "notifyIcon1").Icon.Width)
    End Sub

    <Fact>
    Public Sub BalloonsShowOnAPowerLineChangeAndOnceAtLowBattery()
        Dim Main As FRM_Main = LoadMain()
        Dim Icon As NotifyIcon = Part(Of NotifyIcon)(Main, "notifyIcon1")
        Battery("Offline", "0.57")
        Tick(Main)
        Assert.Equal("Power is Offline (57%)", Icon.BalloonTipText)
        ' Clearing the text shows whether the next tick sets a balloon; with the power line
        ' unchanged it stays empty.
        Icon.BalloonTipText = ""
        Tick(Main)
        Assert.Equal("", Icon.BalloonTipText)

        Battery("Online", "0.57")
        Tick(Main)
        Assert.Equal("Power is Online (57%)", Icon.BalloonTipText)
        Assert.Equal(ToolTipIcon.Info, Icon.BalloonTipIcon)

        Battery("Online", "0.2")
        Tick(Main)
        Assert.Equal("20% Power Remaining", Icon.BalloonTipText)
        Assert.Equal("Battery Status", Icon.BalloonTipTitle)
        Icon.BalloonTipText = ""
        ' At 15 percent, after the warning, only the power line change shows a balloon.
        Battery("Offline", "0.15")
        Tick(Main)
        Assert.Equal("Power is Offline (15%)", Icon.BalloonTipText)

        ' Back above 20 clears the latch, so the next fall warns again.
        Battery("Offline", "0.21")
        Tick(Main)
        Battery("Offline", "0.19")
        Tick(Main)
        Assert.Equal("19% Power Remaining", Icon.BalloonTipText)
    End Sub

    <Fact>
    Public Sub TrayClickMenusAndButtonsShowAndHideTheWindow()
        ' Its own window, never disposed: as ShowInTaskbar changes, Mono makes the window anew and
        ' leaves the old one on screen, and the old one's paints would throw once this is disposed.
        NewMain()
        Dim Main As New FRM_Main
        Main.Show()
        CheckLoad()
        Part(Of Button)(Main, "BTN_Close").PerformClick()
        Assert.False(Main.Visible)
        ' A left click toggles the window's visibility, and a right click leaves it as it is.
        Invoke(Main, "notifyIcon1_MouseClick", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.True(Main.Visible)
        Assert.Equal(FormWindowState.Normal, Main.WindowState)
        Invoke(Main, "notifyIcon1_MouseClick", Nothing, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
        Assert.True(Main.Visible)
        Invoke(Main, "notifyIcon1_MouseClick", Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.False(Main.Visible)
        Main.ShowWindowToolStripMenuItem.PerformClick()
        Assert.True(Main.Visible)
        Main.ShowWindowToolStripMenuItem.PerformClick()
        Assert.False(Main.Visible)
        Main.ShowWindowToolStripMenuItem.PerformClick()
        Main.MENU_MinimizeToTray.PerformClick()
        Assert.False(Main.Visible)
        ' Stops the timer and hides the tray icon by hand, since this window is left undisposed.
        Part(Of Timer)(Main, "PWR_TIMER").Stop()
        Part(Of NotifyIcon)(Main, "notifyIcon1").Visible = False
    End Sub

    <Fact>
    Public Sub PowerOptionsAndLicenseStartTheirPrograms()
        Dim Main As FRM_Main = LoadMain()
        ' Each check deletes the log first, so LogWith waits for a fresh line from the program
        ' just started.
        IO.File.Delete(StubsLog)
        Main.PowerOptionsToolStripMenuItem.PerformClick()
        Assert.Contains("control powercfg.cpl", LogWith("control powercfg.cpl"))
        IO.File.Delete(StubsLog)
        Part(Of Button)(Main, "BTN_PowerOptions").PerformClick()
        Assert.Contains("control powercfg.cpl", LogWith("control powercfg.cpl"))
        Main.LicenseToolStripMenuItem.PerformClick()
        ' The log should hold notepad's command line followed by the license text; LogWith waits
        ' until it holds "supplied".
        Assert.Contains("notepad.exe License.txt" & vbLf & IO.File.ReadAllText("License.txt"), LogWith("supplied"))
    End Sub

    <Fact>
    Public Sub ExitAsksAndEndsOnYes()
        Dim Main As FRM_Main = LoadMain()
        Dim IconDisposed As Boolean = False
        AddHandler Part(Of NotifyIcon)(Main, "notifyIcon1").Disposed, Sub() IconDisposed = True
        ' Answering No leaves the window; Yes disposes it and its tray icon, and the window's own
        ' Exit menu must end it the same way.
        WhileModal(Sub() Main.ExitToolStripMenuItem.PerformClick(), Sub() Answer("Exit", "No"))
        Assert.False(Main.IsDisposed)
        WhileModal(Sub() Main.ExitToolStripMenuItem.PerformClick(), Sub() Answer("Exit", "Yes"))
        Assert.True(Main.IsDisposed)
        Assert.True(IconDisposed)
        Main = LoadMain()
        WhileModal(Sub() Main.MENU_Exit.PerformClick(), Sub() Answer("Exit", "Yes"))
        Assert.True(Main.IsDisposed)
    End Sub
End Class
