''' <summary>
''' Shows the battery charge when the form loads, scaling the 0 to 1 BatteryLifePercent by 100, so
''' 0.57 reads "57%". If sound is on in the settings, it plays either the system Asterisk sound or
''' the configured sound file. OK closes it.
''' </summary>
Public Class FRM_Notify
    Private Sub FRM_Notify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LBL_Message.Text = "Battery power is at " & (SystemInformation.PowerStatus.BatteryLifePercent * 100).ToString & "%"
        '' Play the sound chosen in Options
        If My.Settings.PlaySound Then
            If My.Settings.PlaySystemSound Then
                System.Media.SystemSounds.Asterisk.Play()
            Else
                My.Computer.Audio.Play(My.Settings.SoundFile)
            End If
        End If
    End Sub

    Private Sub BTN_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OK.Click
        Me.Close()
    End Sub
End Class
