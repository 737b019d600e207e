<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Options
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Options))
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.CHK_PlaySound = New System.Windows.Forms.CheckBox
        Me.CHK_OnlyBatt = New System.Windows.Forms.CheckBox
        Me.label3 = New System.Windows.Forms.Label
        Me.NC_Notify_Percent = New System.Windows.Forms.NumericUpDown
        Me.CHK_Notify = New System.Windows.Forms.CheckBox
        Me.BTN_OK = New System.Windows.Forms.Button
        Me.CHK_Autostart = New System.Windows.Forms.CheckBox
        Me.BTN_Cancel = New System.Windows.Forms.Button
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.GRP_Sound = New System.Windows.Forms.GroupBox
        Me.BTN_SoundFile = New System.Windows.Forms.Button
        Me.TXT_SoundFile = New System.Windows.Forms.TextBox
        Me.RAD_CustomSound = New System.Windows.Forms.RadioButton
        Me.RAD_SystemSound = New System.Windows.Forms.RadioButton
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TXT_ShutdownDelay = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ShutdownPercent = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.COM_Shutdown = New System.Windows.Forms.ComboBox
        Me.CHK_AutoShutDown = New System.Windows.Forms.CheckBox
        Me.groupBox2.SuspendLayout()
        CType(Me.NC_Notify_Percent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        Me.GRP_Sound.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.ShutdownPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.CHK_PlaySound)
        Me.groupBox2.Controls.Add(Me.CHK_OnlyBatt)
        Me.groupBox2.Controls.Add(Me.label3)
        Me.groupBox2.Controls.Add(Me.NC_Notify_Percent)
        Me.groupBox2.Controls.Add(Me.CHK_Notify)
        Me.groupBox2.Location = New System.Drawing.Point(3, 1)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(395, 99)
        Me.groupBox2.TabIndex = 0
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Notification"
        '
        'CHK_PlaySound
        '
        Me.CHK_PlaySound.AutoSize = True
        Me.CHK_PlaySound.Location = New System.Drawing.Point(19, 76)
        Me.CHK_PlaySound.Name = "CHK_PlaySound"
        Me.CHK_PlaySound.Size = New System.Drawing.Size(80, 17)
        Me.CHK_PlaySound.TabIndex = 3
        Me.CHK_PlaySound.Text = "Play Sound"
        Me.CHK_PlaySound.UseVisualStyleBackColor = True
        '
        'CHK_OnlyBatt
        '
        Me.CHK_OnlyBatt.AutoSize = True
        Me.CHK_OnlyBatt.Location = New System.Drawing.Point(19, 53)
        Me.CHK_OnlyBatt.Name = "CHK_OnlyBatt"
        Me.CHK_OnlyBatt.Size = New System.Drawing.Size(195, 17)
        Me.CHK_OnlyBatt.TabIndex = 2
        Me.CHK_OnlyBatt.Text = "Notify When On Battery Power Only"
        Me.CHK_OnlyBatt.UseVisualStyleBackColor = True
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(248, 32)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(15, 13)
        Me.label3.TabIndex = 0
        Me.label3.Text = "%"
        '
        'NC_Notify_Percent
        '
        Me.NC_Notify_Percent.Location = New System.Drawing.Point(187, 27)
        Me.NC_Notify_Percent.Name = "NC_Notify_Percent"
        Me.NC_Notify_Percent.Size = New System.Drawing.Size(55, 20)
        Me.NC_Notify_Percent.TabIndex = 1
        '
        'CHK_Notify
        '
        Me.CHK_Notify.AutoSize = True
        Me.CHK_Notify.Location = New System.Drawing.Point(19, 28)
        Me.CHK_Notify.Name = "CHK_Notify"
        Me.CHK_Notify.Size = New System.Drawing.Size(169, 17)
        Me.CHK_Notify.TabIndex = 0
        Me.CHK_Notify.Text = "Notify Me When Power Is At : "
        Me.CHK_Notify.UseVisualStyleBackColor = True
        '
        'BTN_OK
        '
        Me.BTN_OK.BackgroundImage = My.Resources.Resources.Blue_Normal
        Me.BTN_OK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTN_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_OK.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BTN_OK.Location = New System.Drawing.Point(323, 397)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(75, 23)
        Me.BTN_OK.TabIndex = 5
        Me.BTN_OK.Text = "OK"
        Me.BTN_OK.UseVisualStyleBackColor = True
        '
        'CHK_Autostart
        '
        Me.CHK_Autostart.AutoSize = True
        Me.CHK_Autostart.Location = New System.Drawing.Point(19, 19)
        Me.CHK_Autostart.Name = "CHK_Autostart"
        Me.CHK_Autostart.Size = New System.Drawing.Size(104, 17)
        Me.CHK_Autostart.TabIndex = 0
        Me.CHK_Autostart.Text = "Load On Startup"
        Me.CHK_Autostart.UseVisualStyleBackColor = True
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.BackgroundImage = My.Resources.Resources.Blue_Normal
        Me.BTN_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTN_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Cancel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BTN_Cancel.Location = New System.Drawing.Point(242, 397)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.BTN_Cancel.TabIndex = 4
        Me.BTN_Cancel.Text = "Cancel"
        Me.BTN_Cancel.UseVisualStyleBackColor = True
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.CHK_Autostart)
        Me.groupBox1.Location = New System.Drawing.Point(3, 348)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(395, 43)
        Me.groupBox1.TabIndex = 3
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Startup"
        '
        'GRP_Sound
        '
        Me.GRP_Sound.Controls.Add(Me.BTN_SoundFile)
        Me.GRP_Sound.Controls.Add(Me.TXT_SoundFile)
        Me.GRP_Sound.Controls.Add(Me.RAD_CustomSound)
        Me.GRP_Sound.Controls.Add(Me.RAD_SystemSound)
        Me.GRP_Sound.Enabled = False
        Me.GRP_Sound.Location = New System.Drawing.Point(3, 106)
        Me.GRP_Sound.Name = "GRP_Sound"
        Me.GRP_Sound.Size = New System.Drawing.Size(395, 100)
        Me.GRP_Sound.TabIndex = 1
        Me.GRP_Sound.TabStop = False
        Me.GRP_Sound.Text = "Sound"
        '
        'BTN_SoundFile
        '
        Me.BTN_SoundFile.Location = New System.Drawing.Point(360, 63)
        Me.BTN_SoundFile.Name = "BTN_SoundFile"
        Me.BTN_SoundFile.Size = New System.Drawing.Size(27, 23)
        Me.BTN_SoundFile.TabIndex = 3
        Me.BTN_SoundFile.Text = "..."
        Me.BTN_SoundFile.UseVisualStyleBackColor = True
        '
        'TXT_SoundFile
        '
        Me.TXT_SoundFile.Location = New System.Drawing.Point(35, 65)
        Me.TXT_SoundFile.Name = "TXT_SoundFile"
        Me.TXT_SoundFile.ReadOnly = True
        Me.TXT_SoundFile.Size = New System.Drawing.Size(319, 20)
        Me.TXT_SoundFile.TabIndex = 2
        '
        'RAD_CustomSound
        '
        Me.RAD_CustomSound.AutoSize = True
        Me.RAD_CustomSound.Location = New System.Drawing.Point(19, 42)
        Me.RAD_CustomSound.Name = "RAD_CustomSound"
        Me.RAD_CustomSound.Size = New System.Drawing.Size(132, 17)
        Me.RAD_CustomSound.TabIndex = 1
        Me.RAD_CustomSound.Text = "Custom Sound ( .wav )"
        Me.RAD_CustomSound.UseVisualStyleBackColor = True
        '
        'RAD_SystemSound
        '
        Me.RAD_SystemSound.AutoSize = True
        Me.RAD_SystemSound.Location = New System.Drawing.Point(19, 19)
        Me.RAD_SystemSound.Name = "RAD_SystemSound"
        Me.RAD_SystemSound.Size = New System.Drawing.Size(116, 17)
        Me.RAD_SystemSound.TabIndex = 0
        Me.RAD_SystemSound.Text = "Play System Sound"
        Me.RAD_SystemSound.UseVisualStyleBackColor = True
        '
        'OFD
        '
        Me.OFD.DefaultExt = "wav"
        Me.OFD.Filter = "Wave file (*.wav)|*.wav"
        Me.OFD.Title = "Select a sound file"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.TXT_ShutdownDelay)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.ShutdownPercent)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.COM_Shutdown)
        Me.GroupBox3.Controls.Add(Me.CHK_AutoShutDown)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 212)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(395, 130)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Auto Shutdown"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(105, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Sec."
        '
        'TXT_ShutdownDelay
        '
        Me.TXT_ShutdownDelay.Location = New System.Drawing.Point(53, 73)
        Me.TXT_ShutdownDelay.Name = "TXT_ShutdownDelay"
        Me.TXT_ShutdownDelay.Size = New System.Drawing.Size(46, 20)
        Me.TXT_ShutdownDelay.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Delay :  "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(173, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Note: This is for battery power only."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(302, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "%"
        '
        'ShutdownPercent
        '
        Me.ShutdownPercent.Location = New System.Drawing.Point(245, 43)
        Me.ShutdownPercent.Name = "ShutdownPercent"
        Me.ShutdownPercent.Size = New System.Drawing.Size(51, 20)
        Me.ShutdownPercent.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(146, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "When Power Is At"
        '
        'COM_Shutdown
        '
        Me.COM_Shutdown.FormattingEnabled = True
        Me.COM_Shutdown.Items.AddRange(New Object() {"Shutdown", "Hibernate"})
        Me.COM_Shutdown.Location = New System.Drawing.Point(19, 42)
        Me.COM_Shutdown.Name = "COM_Shutdown"
        Me.COM_Shutdown.Size = New System.Drawing.Size(121, 21)
        Me.COM_Shutdown.TabIndex = 1
        '
        'CHK_AutoShutDown
        '
        Me.CHK_AutoShutDown.AutoSize = True
        Me.CHK_AutoShutDown.Location = New System.Drawing.Point(18, 19)
        Me.CHK_AutoShutDown.Name = "CHK_AutoShutDown"
        Me.CHK_AutoShutDown.Size = New System.Drawing.Size(135, 17)
        Me.CHK_AutoShutDown.TabIndex = 0
        Me.CHK_AutoShutDown.Text = "Enable Auto Shutdown"
        Me.CHK_AutoShutDown.UseVisualStyleBackColor = True
        '
        'FRM_Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ClientSize = New System.Drawing.Size(401, 426)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GRP_Sound)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.BTN_OK)
        Me.Controls.Add(Me.BTN_Cancel)
        Me.Controls.Add(Me.groupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        CType(Me.NC_Notify_Percent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.GRP_Sound.ResumeLayout(False)
        Me.GRP_Sound.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.ShutdownPercent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents CHK_OnlyBatt As System.Windows.Forms.CheckBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents NC_Notify_Percent As System.Windows.Forms.NumericUpDown
    Private WithEvents CHK_Notify As System.Windows.Forms.CheckBox
    Private WithEvents BTN_OK As System.Windows.Forms.Button
    Private WithEvents CHK_Autostart As System.Windows.Forms.CheckBox
    Private WithEvents BTN_Cancel As System.Windows.Forms.Button
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CHK_PlaySound As System.Windows.Forms.CheckBox
    Friend WithEvents GRP_Sound As System.Windows.Forms.GroupBox
    Friend WithEvents BTN_SoundFile As System.Windows.Forms.Button
    Friend WithEvents TXT_SoundFile As System.Windows.Forms.TextBox
    Friend WithEvents RAD_CustomSound As System.Windows.Forms.RadioButton
    Friend WithEvents RAD_SystemSound As System.Windows.Forms.RadioButton
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CHK_AutoShutDown As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ShutdownPercent As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents COM_Shutdown As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_ShutdownDelay As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
