<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                ' Mono's NotifyIcon(IContainer) does not join components; left to its finalizer, it spins at exit.
                notifyIcon1.Dispose()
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Main))
        Me.LBL_BtStat = New System.Windows.Forms.Label()
        Me.notifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PowerOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.label3 = New System.Windows.Forms.Label()
        Me.LBL_Time = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.BTN_Close = New System.Windows.Forms.Button()
        Me.label1 = New System.Windows.Forms.Label()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.LBL_PowerSource = New System.Windows.Forms.Label()
        Me.LBL_Percent = New System.Windows.Forms.Label()
        Me.PWR_TIMER = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.IMG_BatteryStat = New System.Windows.Forms.PictureBox()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToTrayToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigureToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN_PowerOptions = New System.Windows.Forms.Button()
        Me.HjToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToTrayToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigureToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MENU_Main = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MENU_MinimizeToTray = New System.Windows.Forms.ToolStripMenuItem()
        Me.MENU_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MENU_Configure = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MENU_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.IMG_BatteryStat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MENU_Main.SuspendLayout()
        Me.SuspendLayout()
        '
        'LBL_BtStat
        '
        Me.LBL_BtStat.AutoSize = True
        Me.LBL_BtStat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_BtStat.Location = New System.Drawing.Point(96, 65)
        Me.LBL_BtStat.Name = "LBL_BtStat"
        Me.LBL_BtStat.Size = New System.Drawing.Size(78, 15)
        Me.LBL_BtStat.TabIndex = 9
        Me.LBL_BtStat.Text = "Not Available"
        '
        'notifyIcon1
        '
        Me.notifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.notifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.notifyIcon1.Icon = CType(resources.GetObject("notifyIcon1.Icon"), System.Drawing.Icon)
        Me.notifyIcon1.Text = "Battery Meter v1.0"
        Me.notifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PowerOptionsToolStripMenuItem, Me.ShowWindowToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 114)
        '
        'PowerOptionsToolStripMenuItem
        '
        Me.PowerOptionsToolStripMenuItem.BackgroundImage = CType(resources.GetObject("PowerOptionsToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.PowerOptionsToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PowerOptionsToolStripMenuItem.Name = "PowerOptionsToolStripMenuItem"
        Me.PowerOptionsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PowerOptionsToolStripMenuItem.Text = "Po&wer Options"
        '
        'ShowWindowToolStripMenuItem
        '
        Me.ShowWindowToolStripMenuItem.BackgroundImage = CType(resources.GetObject("ShowWindowToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.ShowWindowToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ShowWindowToolStripMenuItem.Name = "ShowWindowToolStripMenuItem"
        Me.ShowWindowToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ShowWindowToolStripMenuItem.Text = "Main Window"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.BackgroundImage = CType(resources.GetObject("OptionsToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.BackgroundImage = CType(resources.GetObject("AboutToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.BackgroundImage = CType(resources.GetObject("ExitToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(6, 65)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(90, 15)
        Me.label3.TabIndex = 8
        Me.label3.Text = "Battery Status  :"
        '
        'LBL_Time
        '
        Me.LBL_Time.AutoSize = True
        Me.LBL_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_Time.Location = New System.Drawing.Point(96, 43)
        Me.LBL_Time.Name = "LBL_Time"
        Me.LBL_Time.Size = New System.Drawing.Size(78, 15)
        Me.LBL_Time.TabIndex = 7
        Me.LBL_Time.Text = "Not Available"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(5, 43)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(91, 15)
        Me.label4.TabIndex = 6
        Me.label4.Text = "Approx. Time   :"
        '
        'BTN_Close
        '
        Me.BTN_Close.BackgroundImage = CType(resources.GetObject("BTN_Close.BackgroundImage"), System.Drawing.Image)
        Me.BTN_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTN_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Close.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BTN_Close.Location = New System.Drawing.Point(258, 215)
        Me.BTN_Close.Name = "BTN_Close"
        Me.BTN_Close.Size = New System.Drawing.Size(75, 23)
        Me.BTN_Close.TabIndex = 0
        Me.BTN_Close.Text = "Go To Tray"
        Me.BTN_Close.UseVisualStyleBackColor = True
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(6, 21)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(90, 15)
        Me.label1.TabIndex = 1
        Me.label1.Text = "Power Line      :"
        '
        'groupBox1
        '
        Me.groupBox1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.groupBox1.Controls.Add(Me.LBL_BtStat)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.LBL_Time)
        Me.groupBox1.Controls.Add(Me.label4)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Controls.Add(Me.LBL_PowerSource)
        Me.groupBox1.Location = New System.Drawing.Point(103, 27)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(230, 91)
        Me.groupBox1.TabIndex = 12
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Info"
        '
        'LBL_PowerSource
        '
        Me.LBL_PowerSource.AutoSize = True
        Me.LBL_PowerSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_PowerSource.Location = New System.Drawing.Point(96, 21)
        Me.LBL_PowerSource.Name = "LBL_PowerSource"
        Me.LBL_PowerSource.Size = New System.Drawing.Size(78, 15)
        Me.LBL_PowerSource.TabIndex = 2
        Me.LBL_PowerSource.Text = "Not Available"
        '
        'LBL_Percent
        '
        Me.LBL_Percent.AutoEllipsis = True
        Me.LBL_Percent.AutoSize = True
        Me.LBL_Percent.BackColor = System.Drawing.Color.Transparent
        Me.LBL_Percent.ForeColor = System.Drawing.Color.Transparent
        Me.LBL_Percent.Location = New System.Drawing.Point(35, 105)
        Me.LBL_Percent.Name = "LBL_Percent"
        Me.LBL_Percent.Size = New System.Drawing.Size(33, 13)
        Me.LBL_Percent.TabIndex = 5
        Me.LBL_Percent.Text = "100%"
        Me.LBL_Percent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PWR_TIMER
        '
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LBL_Percent)
        Me.GroupBox2.Controls.Add(Me.IMG_BatteryStat)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 27)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(97, 211)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Power Meter"
        '
        'IMG_BatteryStat
        '
        Me.IMG_BatteryStat.BackColor = System.Drawing.Color.Transparent
        Me.IMG_BatteryStat.Location = New System.Drawing.Point(5, 13)
        Me.IMG_BatteryStat.Name = "IMG_BatteryStat"
        Me.IMG_BatteryStat.Size = New System.Drawing.Size(88, 190)
        Me.IMG_BatteryStat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMG_BatteryStat.TabIndex = 0
        Me.IMG_BatteryStat.TabStop = False
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoToTrayToolStripMenuItem1, Me.ExitToolStripMenuItem2})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "&File"
        '
        'GoToTrayToolStripMenuItem1
        '
        Me.GoToTrayToolStripMenuItem1.BackgroundImage = CType(resources.GetObject("GoToTrayToolStripMenuItem1.BackgroundImage"), System.Drawing.Image)
        Me.GoToTrayToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GoToTrayToolStripMenuItem1.Name = "GoToTrayToolStripMenuItem1"
        Me.GoToTrayToolStripMenuItem1.Size = New System.Drawing.Size(129, 22)
        Me.GoToTrayToolStripMenuItem1.Text = "Go To tray"
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.BackgroundImage = CType(resources.GetObject("ExitToolStripMenuItem2.BackgroundImage"), System.Drawing.Image)
        Me.ExitToolStripMenuItem2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Size = New System.Drawing.Size(129, 22)
        Me.ExitToolStripMenuItem2.Text = "E&xit"
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OptionsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigureToolStripMenuItem1})
        Me.OptionsToolStripMenuItem1.Name = "OptionsToolStripMenuItem1"
        Me.OptionsToolStripMenuItem1.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem1.Text = "&Options"
        '
        'ConfigureToolStripMenuItem1
        '
        Me.ConfigureToolStripMenuItem1.BackgroundImage = CType(resources.GetObject("ConfigureToolStripMenuItem1.BackgroundImage"), System.Drawing.Image)
        Me.ConfigureToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ConfigureToolStripMenuItem1.Name = "ConfigureToolStripMenuItem1"
        Me.ConfigureToolStripMenuItem1.Size = New System.Drawing.Size(127, 22)
        Me.ConfigureToolStripMenuItem1.Text = "Configure"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem2})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "&Help"
        '
        'AboutToolStripMenuItem2
        '
        Me.AboutToolStripMenuItem2.BackgroundImage = CType(resources.GetObject("AboutToolStripMenuItem2.BackgroundImage"), System.Drawing.Image)
        Me.AboutToolStripMenuItem2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AboutToolStripMenuItem2.Name = "AboutToolStripMenuItem2"
        Me.AboutToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem2.Text = "&About"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.FileToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoToTrayToolStripMenuItem, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'GoToTrayToolStripMenuItem
        '
        Me.GoToTrayToolStripMenuItem.BackgroundImage = CType(resources.GetObject("GoToTrayToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.GoToTrayToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GoToTrayToolStripMenuItem.Name = "GoToTrayToolStripMenuItem"
        Me.GoToTrayToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.GoToTrayToolStripMenuItem.Text = "Go To Tray"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Control
        Me.ExitToolStripMenuItem1.BackgroundImage = CType(resources.GetObject("ExitToolStripMenuItem1.BackgroundImage"), System.Drawing.Image)
        Me.ExitToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(132, 22)
        Me.ExitToolStripMenuItem1.Text = "E&xit"
        '
        'ThemeToolStripMenuItem
        '
        Me.ThemeToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ThemeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigureToolStripMenuItem})
        Me.ThemeToolStripMenuItem.Name = "ThemeToolStripMenuItem"
        Me.ThemeToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.ThemeToolStripMenuItem.Text = "&Options"
        '
        'ConfigureToolStripMenuItem
        '
        Me.ConfigureToolStripMenuItem.BackgroundImage = CType(resources.GetObject("ConfigureToolStripMenuItem.BackgroundImage"), System.Drawing.Image)
        Me.ConfigureToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ConfigureToolStripMenuItem.Name = "ConfigureToolStripMenuItem"
        Me.ConfigureToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ConfigureToolStripMenuItem.Text = "Configure"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HelpToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.BackgroundImage = CType(resources.GetObject("AboutToolStripMenuItem1.BackgroundImage"), System.Drawing.Image)
        Me.AboutToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AboutToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem1.Text = "&About"
        '
        'BTN_PowerOptions
        '
        Me.BTN_PowerOptions.BackgroundImage = CType(resources.GetObject("BTN_PowerOptions.BackgroundImage"), System.Drawing.Image)
        Me.BTN_PowerOptions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BTN_PowerOptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_PowerOptions.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BTN_PowerOptions.Location = New System.Drawing.Point(103, 215)
        Me.BTN_PowerOptions.Name = "BTN_PowerOptions"
        Me.BTN_PowerOptions.Size = New System.Drawing.Size(149, 23)
        Me.BTN_PowerOptions.TabIndex = 15
        Me.BTN_PowerOptions.Text = "Power Options"
        Me.BTN_PowerOptions.UseVisualStyleBackColor = True
        '
        'HjToolStripMenuItem
        '
        Me.HjToolStripMenuItem.Name = "HjToolStripMenuItem"
        Me.HjToolStripMenuItem.Size = New System.Drawing.Size(29, 20)
        Me.HjToolStripMenuItem.Text = "hj"
        '
        'FileToolStripMenuItem2
        '
        Me.FileToolStripMenuItem2.Name = "FileToolStripMenuItem2"
        Me.FileToolStripMenuItem2.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem2.Text = "&File"
        '
        'GoToTrayToolStripMenuItem2
        '
        Me.GoToTrayToolStripMenuItem2.BackgroundImage = CType(resources.GetObject("GoToTrayToolStripMenuItem2.BackgroundImage"), System.Drawing.Image)
        Me.GoToTrayToolStripMenuItem2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GoToTrayToolStripMenuItem2.Name = "GoToTrayToolStripMenuItem2"
        Me.GoToTrayToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.GoToTrayToolStripMenuItem2.Text = "Go To Tray"
        '
        'ExitToolStripMenuItem3
        '
        Me.ExitToolStripMenuItem3.BackgroundImage = CType(resources.GetObject("ExitToolStripMenuItem3.BackgroundImage"), System.Drawing.Image)
        Me.ExitToolStripMenuItem3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitToolStripMenuItem3.Name = "ExitToolStripMenuItem3"
        Me.ExitToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem3.Text = "E&xit"
        '
        'OToolStripMenuItem
        '
        Me.OToolStripMenuItem.Name = "OToolStripMenuItem"
        Me.OToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OToolStripMenuItem.Text = "&Options"
        '
        'ConfigureToolStripMenuItem2
        '
        Me.ConfigureToolStripMenuItem2.BackgroundImage = CType(resources.GetObject("ConfigureToolStripMenuItem2.BackgroundImage"), System.Drawing.Image)
        Me.ConfigureToolStripMenuItem2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ConfigureToolStripMenuItem2.Name = "ConfigureToolStripMenuItem2"
        Me.ConfigureToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.ConfigureToolStripMenuItem2.Text = "Configure"
        '
        'AboutToolStripMenuItem3
        '
        Me.AboutToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem4})
        Me.AboutToolStripMenuItem3.Name = "AboutToolStripMenuItem3"
        Me.AboutToolStripMenuItem3.Size = New System.Drawing.Size(44, 20)
        Me.AboutToolStripMenuItem3.Text = "&Help"
        '
        'AboutToolStripMenuItem4
        '
        Me.AboutToolStripMenuItem4.BackgroundImage = CType(resources.GetObject("AboutToolStripMenuItem4.BackgroundImage"), System.Drawing.Image)
        Me.AboutToolStripMenuItem4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AboutToolStripMenuItem4.Name = "AboutToolStripMenuItem4"
        Me.AboutToolStripMenuItem4.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem4.Text = "&About"
        '
        'MENU_Main
        '
        Me.MENU_Main.BackgroundImage = Global.Battery_Meter.My.Resources.Resources.Blue_Normal
        Me.MENU_Main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MENU_Main.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem3, Me.OptionsToolStripMenuItem2, Me.HelpToolStripMenuItem2})
        Me.MENU_Main.Location = New System.Drawing.Point(0, 0)
        Me.MENU_Main.Name = "MENU_Main"
        Me.MENU_Main.Size = New System.Drawing.Size(338, 24)
        Me.MENU_Main.TabIndex = 16
        Me.MENU_Main.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem3
        '
        Me.FileToolStripMenuItem3.BackColor = System.Drawing.Color.Transparent
        Me.FileToolStripMenuItem3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.FileToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU_MinimizeToTray, Me.MENU_Exit})
        Me.FileToolStripMenuItem3.Name = "FileToolStripMenuItem3"
        Me.FileToolStripMenuItem3.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem3.Text = "&File"
        '
        'MENU_MinimizeToTray
        '
        Me.MENU_MinimizeToTray.BackColor = System.Drawing.SystemColors.Highlight
        Me.MENU_MinimizeToTray.BackgroundImage = Global.Battery_Meter.My.Resources.Resources.Blue_Focus
        Me.MENU_MinimizeToTray.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MENU_MinimizeToTray.Name = "MENU_MinimizeToTray"
        Me.MENU_MinimizeToTray.Size = New System.Drawing.Size(166, 22)
        Me.MENU_MinimizeToTray.Text = "&Minimize To Tray"
        '
        'MENU_Exit
        '
        Me.MENU_Exit.BackgroundImage = Global.Battery_Meter.My.Resources.Resources.Blue_Focus
        Me.MENU_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MENU_Exit.Name = "MENU_Exit"
        Me.MENU_Exit.Size = New System.Drawing.Size(166, 22)
        Me.MENU_Exit.Text = "E&xit"
        '
        'OptionsToolStripMenuItem2
        '
        Me.OptionsToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU_Configure})
        Me.OptionsToolStripMenuItem2.Name = "OptionsToolStripMenuItem2"
        Me.OptionsToolStripMenuItem2.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem2.Text = "&Options"
        '
        'MENU_Configure
        '
        Me.MENU_Configure.BackgroundImage = Global.Battery_Meter.My.Resources.Resources.Blue_Focus
        Me.MENU_Configure.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MENU_Configure.Name = "MENU_Configure"
        Me.MENU_Configure.Size = New System.Drawing.Size(127, 22)
        Me.MENU_Configure.Text = "&Configure"
        '
        'HelpToolStripMenuItem2
        '
        Me.HelpToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU_About, Me.LicenseToolStripMenuItem})
        Me.HelpToolStripMenuItem2.Name = "HelpToolStripMenuItem2"
        Me.HelpToolStripMenuItem2.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem2.Text = "&Help"
        '
        'MENU_About
        '
        Me.MENU_About.BackgroundImage = Global.Battery_Meter.My.Resources.Resources.Blue_Focus
        Me.MENU_About.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MENU_About.Name = "MENU_About"
        Me.MENU_About.Size = New System.Drawing.Size(113, 22)
        Me.MENU_About.Text = "&About"
        '
        'LicenseToolStripMenuItem
        '
        Me.LicenseToolStripMenuItem.BackgroundImage = Global.Battery_Meter.My.Resources.Resources.Blue_Focus
        Me.LicenseToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LicenseToolStripMenuItem.Name = "LicenseToolStripMenuItem"
        Me.LicenseToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.LicenseToolStripMenuItem.Text = "&License"
        '
        'FRM_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(338, 242)
        Me.Controls.Add(Me.MENU_Main)
        Me.Controls.Add(Me.BTN_PowerOptions)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.BTN_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FRM_Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Battery Meter v2.5"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.IMG_BatteryStat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MENU_Main.ResumeLayout(False)
        Me.MENU_Main.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents LBL_BtStat As System.Windows.Forms.Label
    Private WithEvents notifyIcon1 As System.Windows.Forms.NotifyIcon
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents LBL_Time As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents BTN_Close As System.Windows.Forms.Button
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents LBL_Percent As System.Windows.Forms.Label
    Private WithEvents LBL_PowerSource As System.Windows.Forms.Label
    Private WithEvents PWR_TIMER As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents IMG_BatteryStat As System.Windows.Forms.PictureBox
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HjToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToTrayToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigureToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToTrayToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigureToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU_Main As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU_MinimizeToTray As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU_Configure As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents BTN_PowerOptions As System.Windows.Forms.Button

End Class
