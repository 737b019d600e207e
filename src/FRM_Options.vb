' Options dialog for the program's battery, sound and shutdown settings. On Load it copies each
' stored setting into its control, and on OK it copies the controls back, saves, and adds or
' removes the per-user Run registry value named "Battery Meter" to match the autostart box. Cancel
' closes the form without writing anything. The change handlers keep dependent controls enabled in
' step with their check boxes and keep the percentage and delay inputs within range.
Imports Microsoft.Win32
Public Class FRM_Options
    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        ' NumericUpDown.Value is a Decimal, and Convert.ToInt32 rounds it to the nearest whole
        ' number, with halves going to the even number.
        My.Settings.NotifyPercentage = Convert.ToInt32(NC_Notify_Percent.Value)
        My.Settings.Status_Notify = CHK_Notify.Checked
        My.Settings.Status_NotifyOnbattery = CHK_OnlyBatt.Checked
        My.Settings.AutoStart = CHK_Autostart.Checked
        My.Settings.PlaySound = CHK_PlaySound.Checked
        My.Settings.SoundFile = TXT_SoundFile.Text
        My.Settings.PlaySystemSound = RAD_SystemSound.Checked
        My.Settings.AutoShutdown = CHK_AutoShutDown.Checked
        ' The TextChanged handler keeps this text between 0 and 60; Val reads empty text as 0.
        My.Settings.ShutdownDelay = Int(Val(TXT_ShutdownDelay.Text))
        ' SelectedItem is Nothing when no event is selected. Load treats that stored value the
        ' same as an empty one.
        My.Settings.ShutdownEvent = COM_Shutdown.SelectedItem
        My.Settings.ShutdownPercent = Convert.ToInt32(ShutdownPercent.Value)
        ' Save writes the values to disk, and Reload re-reads them so the in-memory settings match
        ' what was stored. The two FRM_Main flags are cleared only after this.
        My.Settings.Save()
        My.Settings.Reload()
        FRM_Main.NotifyTag = False
        FRM_Main.ShutdownFlag = False
        If CHK_Autostart.Checked Then
            ' GetValue returns the "NA" default when the value is absent, so the entry is written
            ' only then and an existing one is left as it is. Args(0) is the path this program
            ' was started with.
            If Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Battery Meter", "NA") = "NA" Then
                Dim Args() As String = Environment.GetCommandLineArgs
                Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Battery Meter", Args(0))
            End If
        Else
            ' DeleteValue throws when the value does not exist, so the delete is reached only
            ' after GetValue finds something other than the "NA" default.
            If Not (Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Battery Meter", "NA")).Equals("NA") Then
                Dim Key As Microsoft.Win32.RegistryKey
                ' Each level is opened with write access because DeleteValue needs a writable key
                ' for Run.
                Key = Registry.CurrentUser.OpenSubKey("Software", True)
                Key = Key.OpenSubKey("Microsoft", True)
                Key = Key.OpenSubKey("Windows", True)
                Key = Key.OpenSubKey("CurrentVersion", True)
                Key = Key.OpenSubKey("Run", True)
                Key.DeleteValue("Battery Meter")
                Key.Close()
            End If
        End If
        Me.Close()
    End Sub

    Private Sub FRM_Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigning a NumericUpDown value outside its Minimum to Maximum range throws, so stored
        ' percentages must fall within the designer's limits.
        NC_Notify_Percent.Value = My.Settings.NotifyPercentage
        CHK_Notify.Checked = My.Settings.Status_Notify
        CHK_OnlyBatt.Checked = My.Settings.Status_NotifyOnbattery
        CHK_Autostart.Checked = My.Settings.AutoStart
        CHK_PlaySound.Checked = My.Settings.PlaySound
        CHK_AutoShutDown.Checked = My.Settings.AutoShutdown
        ' Both branches load the saved file path. Only the enabled state of the file box and
        ' browse button depends on whether the system sound is chosen.
        If My.Settings.PlaySystemSound Then
            RAD_CustomSound.Checked = False
            RAD_SystemSound.Checked = True
            TXT_SoundFile.Enabled = False
            BTN_SoundFile.Enabled = False
            TXT_SoundFile.Text = My.Settings.SoundFile
        Else
            RAD_CustomSound.Checked = True
            RAD_SystemSound.Checked = False
            TXT_SoundFile.Enabled = True
            BTN_SoundFile.Enabled = True
            TXT_SoundFile.Text = My.Settings.SoundFile
        End If
        ' In VB a Nothing string compares equal to "", so a setting that was never set and one
        ' saved with no selection both fall back to "Hibernate", which is saved at once.
        If My.Settings.ShutdownEvent = "" Then
            My.Settings.ShutdownEvent = "Hibernate"
            My.Settings.Save()
            My.Settings.Reload()
        End If
        ' IndexOf returns -1 for a value not in the list, and SelectedIndex = -1 leaves nothing
        ' selected. Pressing OK would then store Nothing.
        COM_Shutdown.SelectedIndex = COM_Shutdown.Items.IndexOf(My.Settings.ShutdownEvent)
        ShutdownPercent.Value = My.Settings.ShutdownPercent
        ' These lines match what the CHK_AutoShutDown handler sets. The delay box follows that
        ' handler only when a Checked assignment actually changes the value.
        ShutdownPercent.Enabled = My.Settings.AutoShutdown
        COM_Shutdown.Enabled = My.Settings.AutoShutdown
        Label1.Enabled = My.Settings.AutoShutdown
        CHK_AutoShutDown.Checked = My.Settings.AutoShutdown
        ' The number is implicitly converted to text. This raises TextChanged, which applies the 0
        ' to 60 limit.
        TXT_ShutdownDelay.Text = My.Settings.ShutdownDelay
    End Sub

    Private Sub BTN_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Cancel.Click
        Me.Close()
    End Sub

    Private Sub BTN_Cancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BTN_Cancel.MouseDown
        ' The relative path resolves against the current working directory, and the image is
        ' reloaded from disk on every event. The Blue_Click, Blue_Focus and Blue_Normal images
        ' give the pressed, hovered and normal looks.
        BTN_Cancel.BackgroundImage = Image.FromFile("Images\Blue_Click.png")
    End Sub

    Private Sub BTN_Cancel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Cancel.MouseEnter
        BTN_Cancel.BackgroundImage = Image.FromFile("Images\Blue_Focus.png")
    End Sub

    Private Sub BTN_Cancel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Cancel.MouseLeave
        BTN_Cancel.BackgroundImage = Image.FromFile("Images\Blue_Normal.png")
    End Sub

    Private Sub BTN_OK_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BTN_OK.MouseDown
        BTN_OK.BackgroundImage = Image.FromFile("Images\Blue_Click.png")
    End Sub

    Private Sub BTN_OK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.MouseEnter
        BTN_OK.BackgroundImage = Image.FromFile("Images\Blue_Focus.png")
    End Sub

    Private Sub BTN_OK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.MouseLeave
        BTN_OK.BackgroundImage = Image.FromFile("Images\Blue_Normal.png")
    End Sub

    Private Sub CHK_PlaySound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHK_PlaySound.CheckedChanged
        ' CheckedChanged fires only on a change. At load, GRP_Sound is updated only if the stored
        ' value differs from the box's initial state.
        If CHK_PlaySound.Checked = True Then
            GRP_Sound.Enabled = True
        Else
            GRP_Sound.Enabled = False
        End If

    End Sub

    Private Sub BTN_SoundFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SoundFile.Click
        ' A cancelled dialog leaves the current path unchanged.
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TXT_SoundFile.Text = OFD.FileName
        End If
    End Sub

    Private Sub RAD_CustomSound_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RAD_CustomSound.CheckedChanged
        ' Only this radio's state drives the file controls. Load sets both radios explicitly, so
        ' the pair starts out consistent.
        TXT_SoundFile.Enabled = RAD_CustomSound.Checked
        BTN_SoundFile.Enabled = RAD_CustomSound.Checked
    End Sub

    Private Sub CHK_AutoShutDown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHK_AutoShutDown.CheckedChanged
        TXT_ShutdownDelay.Enabled = CHK_AutoShutDown.Checked
        ShutdownPercent.Enabled = CHK_AutoShutDown.Checked
        COM_Shutdown.Enabled = CHK_AutoShutDown.Checked
        Label1.Enabled = CHK_AutoShutDown.Checked
    End Sub

    ''' <summary>
    ''' Empty text is let through so the box can be cleared while typing, and Val reads text that
    ''' is not yet a number, such as a lone minus sign, as 0. Setting Text raises this handler
    ''' again, and that second pass finds the value in range, e.g. 75 becomes "60".
    ''' </summary>
    Private Sub TXT_ShutdownDelay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_ShutdownDelay.TextChanged
        If TXT_ShutdownDelay.Text <> "" Then
            If Int(Val(TXT_ShutdownDelay.Text)) > 60 Then
                TXT_ShutdownDelay.Text = "60"
            ElseIf Int(Val(TXT_ShutdownDelay.Text)) < 0 Then
                TXT_ShutdownDelay.Text = "0"
            End If
        End If
    End Sub

    Private Sub NC_Notify_Percent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NC_Notify_Percent.ValueChanged
        ' Assigning Value raises ValueChanged again, and the second pass finds the value in range.
        ' For example, 3 becomes 5 and then stays.
        If NC_Notify_Percent.Value > 100 Then
            NC_Notify_Percent.Value = 100
        ElseIf NC_Notify_Percent.Value < 5 Then
            NC_Notify_Percent.Value = 5
        End If
    End Sub

    Private Sub ShutdownPercent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShutdownPercent.ValueChanged
        ' The limit is 5 to 100, the same as for the notify percentage. For example, 120 becomes
        ' 100, and the event it raises leaves 100 as it is.
        If ShutdownPercent.Value > 100 Then
            ShutdownPercent.Value = 100
        ElseIf ShutdownPercent.Value < 5 Then
            ShutdownPercent.Value = 5
        End If
    End Sub
End Class
