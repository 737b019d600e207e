<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Shutdown
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LBL_Message = New System.Windows.Forms.Label
        Me.BTN_Cancel = New System.Windows.Forms.Button
        Me.TMR_Countdown = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'LBL_Message
        '
        Me.LBL_Message.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Message.Location = New System.Drawing.Point(12, 15)
        Me.LBL_Message.Name = "LBL_Message"
        Me.LBL_Message.Size = New System.Drawing.Size(216, 20)
        Me.LBL_Message.TabIndex = 0
        Me.LBL_Message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.BackgroundImage = My.Resources.Resources.Blue_Normal
        Me.BTN_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTN_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Cancel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BTN_Cancel.Location = New System.Drawing.Point(83, 45)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.BTN_Cancel.TabIndex = 1
        Me.BTN_Cancel.Text = "Cancel"
        Me.BTN_Cancel.UseVisualStyleBackColor = True
        '
        'TMR_Countdown
        '
        Me.TMR_Countdown.Interval = 1000
        '
        'FRM_Shutdown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ClientSize = New System.Drawing.Size(240, 78)
        Me.Controls.Add(Me.LBL_Message)
        Me.Controls.Add(Me.BTN_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Shutdown"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auto Shutdown"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LBL_Message As System.Windows.Forms.Label
    Friend WithEvents BTN_Cancel As System.Windows.Forms.Button
    Friend WithEvents TMR_Countdown As System.Windows.Forms.Timer
End Class
