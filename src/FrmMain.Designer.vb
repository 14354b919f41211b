<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UptimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HandyShortcutsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PowerOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramsAndFeaturesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeyboardSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MouseSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LookAndFeelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplaySettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThemesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkInternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirewallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternetOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecurityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActionCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsDefenderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeviceManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerformanceInfoToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistryEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaskManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.LockPCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HibernateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HybridSuspendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RebootToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShutdownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HandyMenuM8 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdHide = New System.Windows.Forms.Button()
        Me.txtAbout = New System.Windows.Forms.TextBox()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.cmdSettings = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.lblToolTips = New System.Windows.Forms.Label()
        Me.cmdFaceBook = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NameToolStripMenuItem, Me.UptimeToolStripMenuItem, Me.ToolStripMenuItem1, Me.HandyShortcutsToolStripMenuItem, Me.ToolStripMenuItem2, Me.LockPCToolStripMenuItem, Me.LogOffToolStripMenuItem, Me.HibernateToolStripMenuItem, Me.HybridSuspendToolStripMenuItem, Me.ToolStripMenuItem3, Me.RebootToolStripMenuItem, Me.ShutdownToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(163, 220)
        '
        'NameToolStripMenuItem
        '
        Me.NameToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutSettingsToolStripMenuItem, Me.ToolStripMenuItem4, Me.ExitToolStripMenuItem})
        Me.NameToolStripMenuItem.Image = CType(resources.GetObject("NameToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NameToolStripMenuItem.Name = "NameToolStripMenuItem"
        Me.NameToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.NameToolStripMenuItem.Text = "Name"
        '
        'AboutSettingsToolStripMenuItem
        '
        Me.AboutSettingsToolStripMenuItem.Image = CType(resources.GetObject("AboutSettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutSettingsToolStripMenuItem.Name = "AboutSettingsToolStripMenuItem"
        Me.AboutSettingsToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.AboutSettingsToolStripMenuItem.Text = "Settings"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(113, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'UptimeToolStripMenuItem
        '
        Me.UptimeToolStripMenuItem.Image = CType(resources.GetObject("UptimeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UptimeToolStripMenuItem.Name = "UptimeToolStripMenuItem"
        Me.UptimeToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UptimeToolStripMenuItem.Text = "Uptime"
        Me.UptimeToolStripMenuItem.ToolTipText = "Approximate uptime of your computer."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(159, 6)
        '
        'HandyShortcutsToolStripMenuItem
        '
        Me.HandyShortcutsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigurationToolStripMenuItem, Me.PrintersToolStripMenuItem, Me.PowerOptionsToolStripMenuItem, Me.ProgramsAndFeaturesToolStripMenuItem, Me.SystemInfoToolStripMenuItem, Me.InputToolStripMenuItem, Me.KeyboardSettingsToolStripMenuItem, Me.MouseSettingsToolStripMenuItem, Me.LookAndFeelToolStripMenuItem, Me.DisplaySettingsToolStripMenuItem, Me.ThemesToolStripMenuItem, Me.NetworkInternetToolStripMenuItem, Me.FirewallToolStripMenuItem, Me.InternetOptionsToolStripMenuItem, Me.NetworkSettingsToolStripMenuItem, Me.SecurityToolStripMenuItem, Me.ActionCenterToolStripMenuItem, Me.WindowsDefenderToolStripMenuItem, Me.WindowsUpdateToolStripMenuItem, Me.SystemToolsToolStripMenuItem, Me.ServicesToolStripMenuItem, Me.DeviceManagerToolStripMenuItem, Me.PerformanceInfoToolsToolStripMenuItem, Me.RegistryEditorToolStripMenuItem, Me.TaskManagerToolStripMenuItem})
        Me.HandyShortcutsToolStripMenuItem.Name = "HandyShortcutsToolStripMenuItem"
        Me.HandyShortcutsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.HandyShortcutsToolStripMenuItem.Text = "Handy Shortcuts"
        '
        'ConfigurationToolStripMenuItem
        '
        Me.ConfigurationToolStripMenuItem.Enabled = False
        Me.ConfigurationToolStripMenuItem.Image = CType(resources.GetObject("ConfigurationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConfigurationToolStripMenuItem.Name = "ConfigurationToolStripMenuItem"
        Me.ConfigurationToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ConfigurationToolStripMenuItem.Text = "Configuration:"
        '
        'PrintersToolStripMenuItem
        '
        Me.PrintersToolStripMenuItem.Name = "PrintersToolStripMenuItem"
        Me.PrintersToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.PrintersToolStripMenuItem.Text = "Device and Printers"
        '
        'PowerOptionsToolStripMenuItem
        '
        Me.PowerOptionsToolStripMenuItem.Name = "PowerOptionsToolStripMenuItem"
        Me.PowerOptionsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.PowerOptionsToolStripMenuItem.Text = "Power Options"
        '
        'ProgramsAndFeaturesToolStripMenuItem
        '
        Me.ProgramsAndFeaturesToolStripMenuItem.Name = "ProgramsAndFeaturesToolStripMenuItem"
        Me.ProgramsAndFeaturesToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ProgramsAndFeaturesToolStripMenuItem.Text = "Programs and Features"
        '
        'SystemInfoToolStripMenuItem
        '
        Me.SystemInfoToolStripMenuItem.Name = "SystemInfoToolStripMenuItem"
        Me.SystemInfoToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.SystemInfoToolStripMenuItem.Text = "System"
        '
        'InputToolStripMenuItem
        '
        Me.InputToolStripMenuItem.Enabled = False
        Me.InputToolStripMenuItem.Image = CType(resources.GetObject("InputToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InputToolStripMenuItem.Name = "InputToolStripMenuItem"
        Me.InputToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.InputToolStripMenuItem.Text = "Input:"
        '
        'KeyboardSettingsToolStripMenuItem
        '
        Me.KeyboardSettingsToolStripMenuItem.Name = "KeyboardSettingsToolStripMenuItem"
        Me.KeyboardSettingsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.KeyboardSettingsToolStripMenuItem.Text = "Keyboard Settings"
        '
        'MouseSettingsToolStripMenuItem
        '
        Me.MouseSettingsToolStripMenuItem.Name = "MouseSettingsToolStripMenuItem"
        Me.MouseSettingsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.MouseSettingsToolStripMenuItem.Text = "Mouse Settings"
        '
        'LookAndFeelToolStripMenuItem
        '
        Me.LookAndFeelToolStripMenuItem.Enabled = False
        Me.LookAndFeelToolStripMenuItem.Image = CType(resources.GetObject("LookAndFeelToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LookAndFeelToolStripMenuItem.Name = "LookAndFeelToolStripMenuItem"
        Me.LookAndFeelToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.LookAndFeelToolStripMenuItem.Text = "Look and Feel:"
        '
        'DisplaySettingsToolStripMenuItem
        '
        Me.DisplaySettingsToolStripMenuItem.Name = "DisplaySettingsToolStripMenuItem"
        Me.DisplaySettingsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.DisplaySettingsToolStripMenuItem.Text = "Display Settings"
        '
        'ThemesToolStripMenuItem
        '
        Me.ThemesToolStripMenuItem.Name = "ThemesToolStripMenuItem"
        Me.ThemesToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ThemesToolStripMenuItem.Text = "Themes"
        '
        'NetworkInternetToolStripMenuItem
        '
        Me.NetworkInternetToolStripMenuItem.Enabled = False
        Me.NetworkInternetToolStripMenuItem.Image = CType(resources.GetObject("NetworkInternetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NetworkInternetToolStripMenuItem.Name = "NetworkInternetToolStripMenuItem"
        Me.NetworkInternetToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.NetworkInternetToolStripMenuItem.Text = "Network / Internet:"
        '
        'FirewallToolStripMenuItem
        '
        Me.FirewallToolStripMenuItem.Name = "FirewallToolStripMenuItem"
        Me.FirewallToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.FirewallToolStripMenuItem.Text = "Firewall"
        '
        'InternetOptionsToolStripMenuItem
        '
        Me.InternetOptionsToolStripMenuItem.Name = "InternetOptionsToolStripMenuItem"
        Me.InternetOptionsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.InternetOptionsToolStripMenuItem.Text = "Internet Options"
        '
        'NetworkSettingsToolStripMenuItem
        '
        Me.NetworkSettingsToolStripMenuItem.Name = "NetworkSettingsToolStripMenuItem"
        Me.NetworkSettingsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.NetworkSettingsToolStripMenuItem.Text = "Network Settings"
        '
        'SecurityToolStripMenuItem
        '
        Me.SecurityToolStripMenuItem.Enabled = False
        Me.SecurityToolStripMenuItem.Image = CType(resources.GetObject("SecurityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SecurityToolStripMenuItem.Name = "SecurityToolStripMenuItem"
        Me.SecurityToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.SecurityToolStripMenuItem.Text = "Security:"
        '
        'ActionCenterToolStripMenuItem
        '
        Me.ActionCenterToolStripMenuItem.Name = "ActionCenterToolStripMenuItem"
        Me.ActionCenterToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ActionCenterToolStripMenuItem.Text = "Action Center"
        '
        'WindowsDefenderToolStripMenuItem
        '
        Me.WindowsDefenderToolStripMenuItem.Name = "WindowsDefenderToolStripMenuItem"
        Me.WindowsDefenderToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.WindowsDefenderToolStripMenuItem.Text = "Windows Defender"
        '
        'WindowsUpdateToolStripMenuItem
        '
        Me.WindowsUpdateToolStripMenuItem.Name = "WindowsUpdateToolStripMenuItem"
        Me.WindowsUpdateToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.WindowsUpdateToolStripMenuItem.Text = "Windows Update"
        '
        'SystemToolsToolStripMenuItem
        '
        Me.SystemToolsToolStripMenuItem.Enabled = False
        Me.SystemToolsToolStripMenuItem.Image = CType(resources.GetObject("SystemToolsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SystemToolsToolStripMenuItem.Name = "SystemToolsToolStripMenuItem"
        Me.SystemToolsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.SystemToolsToolStripMenuItem.Text = "System Tools:"
        '
        'ServicesToolStripMenuItem
        '
        Me.ServicesToolStripMenuItem.Name = "ServicesToolStripMenuItem"
        Me.ServicesToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ServicesToolStripMenuItem.Text = "Computer Management"
        '
        'DeviceManagerToolStripMenuItem
        '
        Me.DeviceManagerToolStripMenuItem.Name = "DeviceManagerToolStripMenuItem"
        Me.DeviceManagerToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.DeviceManagerToolStripMenuItem.Text = "Device Manager"
        '
        'PerformanceInfoToolsToolStripMenuItem
        '
        Me.PerformanceInfoToolsToolStripMenuItem.Name = "PerformanceInfoToolsToolStripMenuItem"
        Me.PerformanceInfoToolsToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.PerformanceInfoToolsToolStripMenuItem.Text = "Performance Info Tools"
        '
        'RegistryEditorToolStripMenuItem
        '
        Me.RegistryEditorToolStripMenuItem.Name = "RegistryEditorToolStripMenuItem"
        Me.RegistryEditorToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.RegistryEditorToolStripMenuItem.Text = "Registry Editor"
        '
        'TaskManagerToolStripMenuItem
        '
        Me.TaskManagerToolStripMenuItem.Name = "TaskManagerToolStripMenuItem"
        Me.TaskManagerToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.TaskManagerToolStripMenuItem.Text = "Task Manager"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(159, 6)
        '
        'LockPCToolStripMenuItem
        '
        Me.LockPCToolStripMenuItem.Image = CType(resources.GetObject("LockPCToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LockPCToolStripMenuItem.Name = "LockPCToolStripMenuItem"
        Me.LockPCToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.LockPCToolStripMenuItem.Text = "Lock PC"
        Me.LockPCToolStripMenuItem.ToolTipText = "Windows key + L"
        '
        'LogOffToolStripMenuItem
        '
        Me.LogOffToolStripMenuItem.Image = CType(resources.GetObject("LogOffToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LogOffToolStripMenuItem.Name = "LogOffToolStripMenuItem"
        Me.LogOffToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.LogOffToolStripMenuItem.Text = "Log Off"
        '
        'HibernateToolStripMenuItem
        '
        Me.HibernateToolStripMenuItem.Image = CType(resources.GetObject("HibernateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HibernateToolStripMenuItem.Name = "HibernateToolStripMenuItem"
        Me.HibernateToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.HibernateToolStripMenuItem.Text = "Standby"
        '
        'HybridSuspendToolStripMenuItem
        '
        Me.HybridSuspendToolStripMenuItem.Image = CType(resources.GetObject("HybridSuspendToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HybridSuspendToolStripMenuItem.Name = "HybridSuspendToolStripMenuItem"
        Me.HybridSuspendToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.HybridSuspendToolStripMenuItem.Text = "Sleep"
        Me.HybridSuspendToolStripMenuItem.ToolTipText = "Puts the PC to sleep."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(159, 6)
        '
        'RebootToolStripMenuItem
        '
        Me.RebootToolStripMenuItem.Image = CType(resources.GetObject("RebootToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RebootToolStripMenuItem.Name = "RebootToolStripMenuItem"
        Me.RebootToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.RebootToolStripMenuItem.Text = "Reboot"
        '
        'ShutdownToolStripMenuItem
        '
        Me.ShutdownToolStripMenuItem.Image = CType(resources.GetObject("ShutdownToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShutdownToolStripMenuItem.Name = "ShutdownToolStripMenuItem"
        Me.ShutdownToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ShutdownToolStripMenuItem.Text = "Shutdown"
        '
        'HandyMenuM8
        '
        Me.HandyMenuM8.ContextMenuStrip = Me.ContextMenuStrip1
        Me.HandyMenuM8.Icon = CType(resources.GetObject("HandyMenuM8.Icon"), System.Drawing.Icon)
        Me.HandyMenuM8.Text = "no"
        Me.HandyMenuM8.Visible = True
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(13, 13)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(300, 120)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 2
        Me.picLogo.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdExit.FlatAppearance.BorderSize = 0
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.ForeColor = System.Drawing.Color.AliceBlue
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.Location = New System.Drawing.Point(282, 12)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(37, 30)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdHide
        '
        Me.cmdHide.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdHide.FlatAppearance.BorderSize = 0
        Me.cmdHide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHide.ForeColor = System.Drawing.Color.AliceBlue
        Me.cmdHide.Image = CType(resources.GetObject("cmdHide.Image"), System.Drawing.Image)
        Me.cmdHide.Location = New System.Drawing.Point(282, 390)
        Me.cmdHide.Name = "cmdHide"
        Me.cmdHide.Size = New System.Drawing.Size(37, 30)
        Me.cmdHide.TabIndex = 1
        Me.cmdHide.UseVisualStyleBackColor = True
        '
        'txtAbout
        '
        Me.txtAbout.BackColor = System.Drawing.Color.DimGray
        Me.txtAbout.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAbout.ForeColor = System.Drawing.Color.AliceBlue
        Me.txtAbout.Location = New System.Drawing.Point(12, 120)
        Me.txtAbout.Multiline = True
        Me.txtAbout.Name = "txtAbout"
        Me.txtAbout.ReadOnly = True
        Me.txtAbout.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAbout.Size = New System.Drawing.Size(312, 264)
        Me.txtAbout.TabIndex = 22
        Me.txtAbout.TabStop = False
        Me.txtAbout.Text = "Missing the about.txt file."
        Me.txtAbout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.ForeColor = System.Drawing.Color.DarkGray
        Me.lblVersion.Location = New System.Drawing.Point(256, 62)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(28, 13)
        Me.lblVersion.TabIndex = 25
        Me.lblVersion.Text = "0.6b"
        '
        'cmdSettings
        '
        Me.cmdSettings.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdSettings.FlatAppearance.BorderSize = 0
        Me.cmdSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSettings.Image = CType(resources.GetObject("cmdSettings.Image"), System.Drawing.Image)
        Me.cmdSettings.Location = New System.Drawing.Point(12, 13)
        Me.cmdSettings.Name = "cmdSettings"
        Me.cmdSettings.Size = New System.Drawing.Size(37, 30)
        Me.cmdSettings.TabIndex = 2
        Me.cmdSettings.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdHelp.FlatAppearance.BorderSize = 0
        Me.cmdHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(247, 11)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(29, 32)
        Me.cmdHelp.TabIndex = 3
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'lblToolTips
        '
        Me.lblToolTips.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToolTips.ForeColor = System.Drawing.Color.Silver
        Me.lblToolTips.Location = New System.Drawing.Point(55, 393)
        Me.lblToolTips.Name = "lblToolTips"
        Me.lblToolTips.Size = New System.Drawing.Size(221, 23)
        Me.lblToolTips.TabIndex = 29
        Me.lblToolTips.Text = "......"
        Me.lblToolTips.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdFaceBook
        '
        Me.cmdFaceBook.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdFaceBook.FlatAppearance.BorderSize = 0
        Me.cmdFaceBook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFaceBook.Image = CType(resources.GetObject("cmdFaceBook.Image"), System.Drawing.Image)
        Me.cmdFaceBook.Location = New System.Drawing.Point(12, 386)
        Me.cmdFaceBook.Name = "cmdFaceBook"
        Me.cmdFaceBook.Size = New System.Drawing.Size(37, 34)
        Me.cmdFaceBook.TabIndex = 4
        Me.cmdFaceBook.UseVisualStyleBackColor = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(331, 428)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdFaceBook)
        Me.Controls.Add(Me.lblToolTips)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdSettings)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.txtAbout)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdHide)
        Me.Controls.Add(Me.picLogo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HandyShortcutsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HandyMenuM8 As System.Windows.Forms.NotifyIcon
    Friend WithEvents TaskManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramsAndFeaturesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistryEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LockPCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RebootToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShutdownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HibernateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HybridSuspendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UptimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternetOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirewallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThemesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplaySettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActionCenterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NetworkSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeyboardSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MouseSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeviceManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerformanceInfoToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PowerOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsDefenderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdHide As System.Windows.Forms.Button
    Friend WithEvents txtAbout As System.Windows.Forms.TextBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents cmdSettings As System.Windows.Forms.Button
    Friend WithEvents ConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LookAndFeelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NetworkInternetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecurityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents lblToolTips As System.Windows.Forms.Label
    Friend WithEvents cmdFaceBook As System.Windows.Forms.Button

End Class
