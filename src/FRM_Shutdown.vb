''' <summary>
''' Runs a countdown before the power event in the settings. Load copies ShutdownDelay into
''' Remaining, shows it and starts the timer; each tick lowers Remaining and refreshes the label
''' while it stays above zero. When it falls to zero or below, the timer stops, the form closes, and
''' ShutdownEvent picks shutdown.exe for Shutdown or Hibernate, or a suspend without force for
''' Sleep; any other value does nothing. A delay of 0 acts on the first tick, as Remaining becomes
''' -1. Cancel stops the timer, so nothing runs.
''' </summary>
Public Class FRM_Shutdown
    '' Seconds left before the shutdown event
    Dim Remaining As Integer

    Private Sub FRM_Shutdown_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Remaining = My.Settings.ShutdownDelay
        LBL_Message.Text = My.Settings.ShutdownEvent & " in " & Remaining & " sec."
        TMR_Countdown.Start()
    End Sub

    Private Sub TMR_Countdown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMR_Countdown.Tick
        Remaining -= 1
        If Remaining > 0 Then
            LBL_Message.Text = My.Settings.ShutdownEvent & " in " & Remaining & " sec."
            Exit Sub
        End If
        TMR_Countdown.Stop()
        Me.Close()
        Select Case My.Settings.ShutdownEvent
            Case "Shutdown"
                Shell("shutdown.exe -s -t 0")
            Case "Hibernate"
                Shell("shutdown.exe -h")
            Case "Sleep"
                Application.SetSuspendState(PowerState.Suspend, False, False)
        End Select
    End Sub

    Private Sub BTN_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Cancel.Click
        TMR_Countdown.Stop()
        Me.Close()
    End Sub
End Class
