<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Notify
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
        Me.LBL_Message = New System.Windows.Forms.Label
        Me.BTN_OK = New System.Windows.Forms.Button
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
        'BTN_OK
        '
        Me.BTN_OK.BackgroundImage = My.Resources.Resources.Blue_Normal
        Me.BTN_OK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTN_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_OK.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BTN_OK.Location = New System.Drawing.Point(83, 45)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(75, 23)
        Me.BTN_OK.TabIndex = 1
        Me.BTN_OK.Text = "OK"
        Me.BTN_OK.UseVisualStyleBackColor = True
        '
        'FRM_Notify
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ClientSize = New System.Drawing.Size(240, 78)
        Me.Controls.Add(Me.LBL_Message)
        Me.Controls.Add(Me.BTN_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Notify"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Battery Meter"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LBL_Message As System.Windows.Forms.Label
    Friend WithEvents BTN_OK As System.Windows.Forms.Button
End Class
