''' <summary>
''' Watches the machine's power status on a timer and reflects it in this window and in a tray icon.
''' Each PWR_TIMER tick calls RefreshStatus, which reads SystemInformation.PowerStatus and passes
''' the whole percent to SetPowerMeter for the window picture and to SetIcon for the tray icon. The
''' same tick shows balloon tips when the power line changes or the charge falls to 20% or below,
''' fills the labels and tray text, and may open FRM_Notify or FRM_Shutdown at percentages taken
''' from My.Settings. The Boolean fields act as latches so each notice shows once until its
''' condition changes, and NotifyTag and ShutdownFlag are only ever set to True in this class. Load
''' sets the working directory that every relative image, icon and text path depends on, then hides
''' the window and starts the timer; tray clicks and menu items toggle the window or open other
''' forms.
''' </summary>
Public Class FRM_Main
    '' Flag and Variables Declaration
    Public NotifyTag As Boolean = False
    ''' <summary>
    ''' Set to True only after the shutdown dialog closes, so that dialog opens at most once; being
    ''' Public, code outside this class can read or clear it.
    ''' </summary>
    Public ShutdownFlag As Boolean = False
    ''' <summary>
    ''' Online and Offline remember which line status was last announced; both start False, so the
    ''' first tick with a known status always shows a balloon.
    ''' </summary>
    Dim Online As Boolean = False
    Dim Offline As Boolean = False
    ''' <summary>
    ''' Latch for the low-battery balloon: set when the notice is shown and cleared only once the
    ''' charge rises above 20%.
    ''' </summary>
    Dim LowBattery As Boolean = False
    ''' <summary>
    ''' Minutes holds the minutes left over after whole hours. It is shared between the window
    ''' label and the tray text.
    ''' </summary>
    Dim Minutes As Integer
    ''' <summary>
    ''' TotalMinutes holds the whole minutes of remaining time.
    ''' </summary>
    Dim TotalMinutes As Integer

    ''' <summary>
    ''' Maps a whole percent to a meter picture in bands of four, each file named after the band's
    ''' top value; for example 50 falls in 49–52 and loads 52.png. Any value outside 1–100,
    ''' including 0, takes the Case Else picture.
    ''' </summary>
    Private Sub SetPowerMeter(ByVal Percent As Integer)
        ' Held before the picture is replaced so it can be disposed once the new one is shown.
        Dim OldImage As Image = Me.IMG_BatteryStat.Image
        '' Set the Power Meter icon
        Select Case Percent
            ' The bands at both ends are narrower: 1–2 and 3–4 share pictures, and 97–99 and 100
            ' have their own.
            Case 1, 2
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\02.png")
            Case 3, 4
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\04.png")
            Case 5, 6, 7, 8
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\08.png")
            Case 9, 10, 11, 12
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\12.png")
            Case 13, 14, 15, 16
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\16.png")
            Case 17, 18, 19, 20
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\20.png")
            Case 21, 22, 23, 24
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\24.png")
            Case 25, 26, 27, 28
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\28.png")
            Case 29, 30, 31, 32
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\32.png")
            Case 33, 34, 35, 36
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\36.png")
            Case 37, 38, 39, 40
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\40.png")
            Case 41, 42, 43, 44
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\44.png")
            Case 45, 46, 47, 48
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\48.png")
            Case 49, 50, 51, 52
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\52.png")
            Case 53, 54, 55, 56
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\56.png")
            Case 57, 58, 59, 60
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\60.png")
            Case 61, 62, 63, 64
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\64.png")
            Case 65, 66, 67, 68
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\68.png")
            Case 69, 70, 71, 72
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\72.png")
            Case 73, 74, 75, 76
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\76.png")
            Case 77, 78, 79, 80
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\80.png")
            Case 81, 82, 83, 84
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\84.png")
            Case 85, 86, 87, 88
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\88.png")
            Case 89, 90, 91, 92
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\92.png")
            Case 93, 94, 95, 96
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\96.png")
            Case 97, 98, 99
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\99.png")
            Case 100
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\100.png")
            ' Reached for 0, for negative values and for anything above 100.
            Case Else
                Me.IMG_BatteryStat.Image = Image.FromFile("Images\00.png")
        End Select
        ' A picture is read at every tick, so the one it replaces is freed.
        If OldImage IsNot Nothing Then OldImage.Dispose()
    End Sub
    ''' <summary>
    ''' Chooses the tray icon from bands of ten (0–10, 11–20 … 91–100) and from the line status: the
    ''' _OFF file on battery, the _ON file on mains, and BM.ico when the status is neither. A
    ''' percent outside 0–100 matches no case, so the icon is left as it was and the check at the
    ''' end disposes nothing.
    ''' </summary>
    Private Sub SetIcon(ByVal Percent As Integer)
        Dim OldIcon As Icon = notifyIcon1.Icon
        Select Case Percent
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10
                ' The status is read again in each branch; the Else branch covers
                ' PowerLineStatus.Unknown.
                If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    notifyIcon1.Icon = New Icon("Icons\10_OFF.ico")
                ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
                    notifyIcon1.Icon = New Icon("Icons\10_ON.ico")
                Else
                    notifyIcon1.Icon = New Icon("Icons\BM.ico")
                End If
            Case 11, 12, 13, 14, 15, 16, 17, 18, 19, 20
                If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    notifyIcon1.Icon = New Icon("Icons\20_OFF.ico")
                ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
                    notifyIcon1.Icon = New Icon("Icons\20_ON.ico")
                Else
                    notifyIcon1.Icon = New Icon("Icons\BM.ico")
                End If
            Case 21, 22, 23, 24, 25, 26, 27, 28, 29, 30
                If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    notifyIcon1.Icon = New Icon("Icons\30_OFF.ico")
                ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
                    notifyIcon1.Icon = New Icon("Icons\30_ON.ico")
                Else
                    notifyIcon1.Icon = New Icon("Icons\BM.ico")
                End If
            Case 31, 32, 33, 34, 35, 36, 37, 38, 39, 40
                If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    notifyIcon1.Icon = New Icon("Icons\40_OFF.ico")
                ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
                    notifyIcon1.Icon = New Icon("Icons\40_ON.ico")
                Else
                    notifyIcon1.Icon = New Icon("Icons\BM.ico")
                End If
            Case 41, 42, 43, 44, 45, 46, 47, 48, 49, 50
                If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    notifyIcon1.Icon = New Icon("Icons\50_OFF.ico")
                ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
                    notifyIcon1.Icon = New Icon("Icons\50_ON.ico")
                Else
                    notifyIcon1.Icon = New Icon("Icons\BM.ico")
                End If
            Case 51, 52, 53, 54, 55, 56, 57, 58, 59, 60
                If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    notifyIcon1.Icon = New Icon("Icons\60_OFF.ico")
                ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
                    notifyIcon1.Icon = New Icon("Icons\60_ON.ico")
                Else
                    notifyIcon1.Icon = New Icon("Icons\BM.ico")
                End If
            Case 61, 62, 63, 64, 65, 66, 67, 68, 69, 70
                If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    notifyIcon1.Icon = New Icon("Icons\70_OFF.ico")
                ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
                    notifyIcon1.Icon = New Icon("Icons\70_ON.ico")
                Else
                    notifyIcon1.Icon = New Icon("Icons\BM.ico")
                End If
            Case 71, 72, 73, 74, 75, 76, 77, 78, 79, 80
                If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    notifyIcon1.Icon = New Icon("Icons\80_OFF.ico")
                ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
                    notifyIcon1.Icon = New Icon("Icons\80_ON.ico")
                Else
                    notifyIcon1.Icon = New Icon("Icons\BM.ico")
                End If
            Case 81, 82, 83, 84, 85, 86, 87, 88, 89, 90
                If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    notifyIcon1.Icon = New Icon("Icons\90_OFF.ico")
                ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
                    notifyIcon1.Icon = New Icon("Icons\90_ON.ico")
                Else
                    notifyIcon1.Icon = New Icon("Icons\BM.ico")
                End If
            Case 91, 92, 93, 94, 95, 96, 97, 98, 99, 100
                If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    notifyIcon1.Icon = New Icon("Icons\100_OFF.ico")
                ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
                    notifyIcon1.Icon = New Icon("Icons\100_ON.ico")
                Else
                    notifyIcon1.Icon = New Icon("Icons\BM.ico")
                End If
        End Select
        ' An icon is made at every tick, so the one it replaces is freed.
        If notifyIcon1.Icon IsNot OldIcon Then OldIcon.Dispose()
    End Sub
    Private Sub RefreshStatus()
        ' BatteryLifePercent is a fraction, so it is scaled and floored: 0.456 becomes 45.6, then
        ' 45, which SetPowerMeter shows as 48.png.
        SetPowerMeter(Int(SystemInformation.PowerStatus.BatteryLifePercent * 100))

        '' Power Online
        If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Online Then
            ' Acts only on the change into Online; later ticks on mains skip the balloon until an
            ' Offline tick has cleared this flag.
            If Not Online Then
                Online = True
                Offline = False
                ' The percent here is the unrounded product converted to text, so it is not
                ' floored as the picture value is.
                notifyIcon1.BalloonTipText = "Power is Online (" & (SystemInformation.PowerStatus.BatteryLifePercent * 100).ToString & "%)"
                notifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                notifyIcon1.BalloonTipTitle = "Power Line Status"
                ' The argument is the requested display time in milliseconds.
                notifyIcon1.ShowBalloonTip(1000)
                System.Media.SystemSounds.Asterisk.Play()
            End If
            '' Power Offline
        ElseIf SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
            ' The same edge logic as above, for the change onto battery.
            If Not Offline Then
                Offline = True
                Online = False
                notifyIcon1.BalloonTipText = "Power is Offline (" & (SystemInformation.PowerStatus.BatteryLifePercent * 100).ToString & "%)"
                notifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                notifyIcon1.BalloonTipTitle = "Power Line Status"
                notifyIcon1.ShowBalloonTip(1000)
                System.Media.SystemSounds.Asterisk.Play()
            End If
        End If
        '' Low Powered on Battery then notify
        SetIcon(Int(SystemInformation.PowerStatus.BatteryLifePercent * 100))
        ' Checked whatever the line status is, and against the unrounded value: 20.5 counts as
        ' above 20, so no notice is shown. The Else branch clears the latch only above 20, so a
        ' charge that stays at or below 20 gives a single balloon.
        If (SystemInformation.PowerStatus.BatteryLifePercent * 100) <= 20 And Not LowBattery Then
            notifyIcon1.BalloonTipText = (SystemInformation.PowerStatus.BatteryLifePercent * 100).ToString & "% Power Remaining"
            notifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
            notifyIcon1.BalloonTipTitle = "Battery Status"
            notifyIcon1.ShowBalloonTip(1000)
            System.Media.SystemSounds.Asterisk.Play()
            LowBattery = True
        ElseIf (SystemInformation.PowerStatus.BatteryLifePercent * 100) > 20 Then
            LowBattery = False
        End If

        '' Update GUI Informations
        LBL_PowerSource.Text = SystemInformation.PowerStatus.PowerLineStatus.ToString
        ' LBL_PowerSource and LBL_BtStat show the enum names as text, while this label shows the
        ' raw percent.
        LBL_Percent.Text = (SystemInformation.PowerStatus.BatteryLifePercent * 100).ToString & "%"
        LBL_BtStat.Text = SystemInformation.PowerStatus.BatteryChargeStatus.ToString


        '' Show approximate remaininig time on tray icon
        Dim Remaining As Integer = SystemInformation.PowerStatus.BatteryLifeRemaining
        ' BatteryLifeRemaining is in seconds and is -1 when the system cannot estimate it, which
        ' is common on mains power, so only a positive value is turned into hours and minutes.
        If Remaining > 0 Then
            ' Int floors the minutes as the hours are floored. Example: 5430 s gives 90.5, so
            ' TotalMinutes = 90, Minutes = 30 and the hours are Int(5430 / 3600) = 1, shown as
            ' " 1 Hrs  30Min". Str adds the leading space.
            TotalMinutes = Int(Remaining / 60)
            ' The quotient is discarded; only the remainder, written through the ByRef argument
            ' into Minutes, is used, e.g. 90 total minutes leaves 30.
            Math.DivRem(TotalMinutes, 60, Minutes)
            LBL_Time.Text = Str(Int((Remaining / 60) / 60)) & " Hrs " & Str(Minutes) & "Min"
        Else
            LBL_Time.Text = "Not Available"
        End If


        ' On battery with an estimate, the tray text reuses the Minutes computed just above under
        ' the same Remaining > 0 condition; on mains it shows only the percent.
        If SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
            If Remaining <= 0 Then
                notifyIcon1.Text = (SystemInformation.PowerStatus.BatteryLifePercent * 100).ToString & "% Remaining"
            Else
                notifyIcon1.Text = Str(Int((Remaining / 60) / 60)) & " Hrs " & Str(Minutes) & "Min ( " & (SystemInformation.PowerStatus.BatteryLifePercent * 100).ToString & "% )"
            End If
        Else
            notifyIcon1.Text = "Power Is Online ( " & (SystemInformation.PowerStatus.BatteryLifePercent * 100).ToString & "% )"
        End If


        '' Show Notifier Form
        Try
            ' Fires only on a tick where the floored percent equals the setting exactly, and
            ' NotifyTag then stops it from showing again.
            If Int((SystemInformation.PowerStatus.BatteryLifePercent * 100)) = My.Settings.NotifyPercentage Then
                ' With Status_Notify on, the first branch shows the form on battery when
                ' Status_NotifyOnbattery is set, and the second on any power when it is not.
                If Not NotifyTag And My.Settings.Status_NotifyOnbattery And My.Settings.Status_Notify And SystemInformation.PowerStatus.PowerLineStatus = PowerLineStatus.Offline Then
                    FRM_Notify.Show()
                    NotifyTag = True
                ElseIf Not NotifyTag And My.Settings.Status_Notify = True And Not My.Settings.Status_NotifyOnbattery Then
                    FRM_Notify.Show()
                    NotifyTag = True
                End If
            End If
        Catch exp As Exception
            ' Any exception here shows its message and then End stops the whole program.
            MsgBox(exp.Message)
            End
        End Try


        '' Initialize Shutdown form
        Try
            ' All four conditions must hold: the exact floored percent, AutoShutdown on, the
            ' dialog not yet shown, and ShutdownEvent set to one of the three accepted strings.
            If Int((SystemInformation.PowerStatus.BatteryLifePercent * 100)) = My.Settings.ShutdownPercent And _
            My.Settings.AutoShutdown = True And ShutdownFlag = False And _
            (My.Settings.ShutdownEvent = "Shutdown" Or My.Settings.ShutdownEvent = "Sleep" Or My.Settings.ShutdownEvent = "Hibernate") Then
                ' The timer is stopped because ShowDialog runs a modal loop in which ticks would
                ' still arrive; since ShutdownFlag is set only afterwards, a re-entrant
                ' RefreshStatus could open the dialog a second time.
                PWR_TIMER.Stop()
                FRM_Shutdown.ShowDialog()
                PWR_TIMER.Start()
                ' Set after the dialog returns, so cancelling it does not cause it to reappear on
                ' later ticks.
                ShutdownFlag = True
            End If
        Catch exp As Exception
            MsgBox(exp.Message)
            End
        End Try
    End Sub

    ''' <summary>
    ''' Hides the window instead of closing it, so the timer and tray icon keep running.
    ''' </summary>
    Private Sub BTN_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Close.Click
        Me.Visible = False
    End Sub
    Private Sub FRM_Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    ''' <summary>
    ''' Sets the working directory to the executable's folder so the relative Images\, Icons\ and
    ''' License.txt paths resolve no matter where the program was started from; this has to happen
    ''' before the timer starts and before SetPowerMeter loads a file.
    ''' </summary>
    Private Sub FRM_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '' Set Current Directory
        Environment.CurrentDirectory = IO.Path.GetDirectoryName(Environment.GetCommandLineArgs()(0))

        '' Show Tray Icon
        notifyIcon1.Visible = True

        '' Start Timer
        PWR_TIMER.Start()

        '' Initialize GUI
        Me.Visible = False
        ' The window starts hidden and minimized, leaving only the tray icon visible until the
        ' user opens it.
        Me.ShowInTaskbar = False
        Me.WindowState = FormWindowState.Minimized
        ' Shows the 5–8 band picture (08.png) until the first tick replaces it with the real
        ' charge.
        SetPowerMeter(5)
    End Sub

    '' Tray_Icon Mouse Clock
    Private Sub notifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles notifyIcon1.MouseClick
        ' Only the left button toggles the window; visibility, taskbar presence and window state
        ' are switched together.
        If e.Button = MouseButtons.Left Then
            If Me.Visible = True Then
                Me.Visible = False
                ShowInTaskbar = False
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.Visible = True
                ShowInTaskbar = True
                Me.WindowState = FormWindowState.Normal
            End If
        End If
    End Sub

    '' Power Refreshing and Updating Routine
    Private Sub PWR_TIMER_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWR_TIMER.Tick
        ' Every tick reruns the whole refresh, including its one-time notices, which depend on the
        ' latch fields.
        RefreshStatus()
    End Sub


    '' Context Menu Popup Section
    Private Sub PowerOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerOptionsToolStripMenuItem.Click
        ' Opens the Control Panel Power Options applet as a separate process.
        Shell("control powercfg.cpl", AppWinStyle.NormalFocus)
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        If MessageBox.Show("Are you sure to exit?", "Exit", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Runs only when the user answers Yes; disposing the main form removes it along with
            ' the controls it owns.
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Performs the same toggle as a left click on the tray icon.
    ''' </summary>
    Private Sub ShowWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowWindowToolStripMenuItem.Click
        If Me.Visible = True Then
            Me.Visible = False
            ShowInTaskbar = False
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.Visible = True
            ShowInTaskbar = True
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        ' Centred here, whereas MENU_Configure_Click opens the same form without setting a start
        ' position.
        FRM_Options.StartPosition = FormStartPosition.CenterScreen
        FRM_Options.ShowDialog()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        FRM_About.StartPosition = FormStartPosition.CenterScreen
        FRM_About.ShowDialog()
    End Sub

    '' GoToTray Button On MainForm
    Private Sub BTN_Close_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BTN_Close.MouseDown
        ' Each button swaps its background picture on press, hover and leave, loading a new file
        ' from Images\ every time.
        BTN_Close.BackgroundImage = Image.FromFile("Images\Blue_Click.png")
    End Sub
    Private Sub BTN_Close_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Close.MouseEnter
        BTN_Close.BackgroundImage = Image.FromFile("Images\Blue_Focus.png")
    End Sub
    Private Sub BTN_Close_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Close.MouseLeave
        BTN_Close.BackgroundImage = Image.FromFile("Images\Blue_Normal.png")
    End Sub

    '' Power Options Button On MainForm
    Private Sub BTN_PowerOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_PowerOptions.Click
        Shell("control powercfg.cpl", AppWinStyle.NormalFocus)
    End Sub
    Private Sub BTN_PowerOptions_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BTN_PowerOptions.MouseDown
        BTN_PowerOptions.BackgroundImage = Image.FromFile("Images\Blue_Click.png")
    End Sub
    Private Sub BTN_PowerOptions_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_PowerOptions.MouseEnter
        BTN_PowerOptions.BackgroundImage = Image.FromFile("Images\Blue_Focus.png")
    End Sub
    Private Sub BTN_PowerOptions_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_PowerOptions.MouseLeave
        BTN_PowerOptions.BackgroundImage = Image.FromFile("Images\Blue_Normal.png")
    End Sub

    ''' <summary>
    ''' Only hides the window; unlike the toggle handlers, it leaves ShowInTaskbar and WindowState
    ''' unchanged.
    ''' </summary>
    Private Sub MENU_MinimizeToTray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_MinimizeToTray.Click
        Me.Visible = False
    End Sub
    Private Sub MENU_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_Exit.Click
        If MessageBox.Show("Are you sure to exit?", "Exit", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Dispose()
        End If
    End Sub
    Private Sub MENU_Configure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_Configure.Click
        ' Opens with whatever StartPosition the form already has, which is centred screen if the
        ' Options menu item has been used before.
        FRM_Options.ShowDialog()
    End Sub
    Private Sub MENU_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_About.Click
        FRM_About.ShowDialog()
    End Sub
    Private Sub LicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseToolStripMenuItem.Click
        ' License.txt is resolved against the working directory that was set at load.
        Shell("notepad.exe License.txt", AppWinStyle.NormalFocus)
    End Sub
End Class
