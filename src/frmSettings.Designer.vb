<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.chkStartOnWin = New System.Windows.Forms.CheckBox()
        Me.chkBootToDesktop = New System.Windows.Forms.CheckBox()
        Me.chkConfirmOnOff = New System.Windows.Forms.CheckBox()
        Me.chkUserOptions = New System.Windows.Forms.CheckBox()
        Me.chkOtherButton = New System.Windows.Forms.CheckBox()
        Me.chkPerform = New System.Windows.Forms.CheckBox()
        Me.chkLock = New System.Windows.Forms.CheckBox()
        Me.chkLogOff = New System.Windows.Forms.CheckBox()
        Me.chkUptime = New System.Windows.Forms.CheckBox()
        Me.chkHibernate = New System.Windows.Forms.CheckBox()
        Me.chkHibSuspend = New System.Windows.Forms.CheckBox()
        Me.chkHideHandy = New System.Windows.Forms.CheckBox()
        Me.chkCustomIcon = New System.Windows.Forms.CheckBox()
        Me.txtCustomIcon = New System.Windows.Forms.TextBox()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblToolTip = New System.Windows.Forms.Label()
        Me.ofdIcon = New System.Windows.Forms.OpenFileDialog()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkStartOnWin
        '
        Me.chkStartOnWin.AutoSize = True
        Me.chkStartOnWin.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkStartOnWin.Location = New System.Drawing.Point(20, 50)
        Me.chkStartOnWin.Name = "chkStartOnWin"
        Me.chkStartOnWin.TabIndex = 0
        Me.chkStartOnWin.Text = "Start with Windows"
        Me.chkStartOnWin.UseVisualStyleBackColor = True
        '
        'chkBootToDesktop
        '
        Me.chkBootToDesktop.AutoSize = True
        Me.chkBootToDesktop.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkBootToDesktop.Location = New System.Drawing.Point(20, 72)
        Me.chkBootToDesktop.Name = "chkBootToDesktop"
        Me.chkBootToDesktop.TabIndex = 1
        Me.chkBootToDesktop.Text = "Boot to the desktop"
        Me.chkBootToDesktop.UseVisualStyleBackColor = True
        '
        'chkConfirmOnOff
        '
        Me.chkConfirmOnOff.AutoSize = True
        Me.chkConfirmOnOff.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkConfirmOnOff.Location = New System.Drawing.Point(20, 94)
        Me.chkConfirmOnOff.Name = "chkConfirmOnOff"
        Me.chkConfirmOnOff.TabIndex = 2
        Me.chkConfirmOnOff.Text = "Confirm power actions"
        Me.chkConfirmOnOff.UseVisualStyleBackColor = True
        '
        'chkUserOptions
        '
        Me.chkUserOptions.AutoSize = True
        Me.chkUserOptions.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkUserOptions.Location = New System.Drawing.Point(20, 116)
        Me.chkUserOptions.Name = "chkUserOptions"
        Me.chkUserOptions.TabIndex = 3
        Me.chkUserOptions.Text = "Show the user name"
        Me.chkUserOptions.UseVisualStyleBackColor = True
        '
        'chkOtherButton
        '
        Me.chkOtherButton.AutoSize = True
        Me.chkOtherButton.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkOtherButton.Location = New System.Drawing.Point(20, 138)
        Me.chkOtherButton.Name = "chkOtherButton"
        Me.chkOtherButton.TabIndex = 4
        Me.chkOtherButton.Text = "Left click opens the About window"
        Me.chkOtherButton.UseVisualStyleBackColor = True
        '
        'chkPerform
        '
        Me.chkPerform.AutoSize = True
        Me.chkPerform.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkPerform.Location = New System.Drawing.Point(20, 160)
        Me.chkPerform.Name = "chkPerform"
        Me.chkPerform.TabIndex = 5
        Me.chkPerform.Text = "Left click opens the power panel"
        Me.chkPerform.UseVisualStyleBackColor = True
        '
        'chkLock
        '
        Me.chkLock.AutoSize = True
        Me.chkLock.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkLock.Location = New System.Drawing.Point(20, 182)
        Me.chkLock.Name = "chkLock"
        Me.chkLock.TabIndex = 6
        Me.chkLock.Text = "Hide Lock PC"
        Me.chkLock.UseVisualStyleBackColor = True
        '
        'chkLogOff
        '
        Me.chkLogOff.AutoSize = True
        Me.chkLogOff.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkLogOff.Location = New System.Drawing.Point(20, 204)
        Me.chkLogOff.Name = "chkLogOff"
        Me.chkLogOff.TabIndex = 7
        Me.chkLogOff.Text = "Hide Log Off"
        Me.chkLogOff.UseVisualStyleBackColor = True
        '
        'chkUptime
        '
        Me.chkUptime.AutoSize = True
        Me.chkUptime.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkUptime.Location = New System.Drawing.Point(20, 226)
        Me.chkUptime.Name = "chkUptime"
        Me.chkUptime.TabIndex = 8
        Me.chkUptime.Text = "Hide Uptime"
        Me.chkUptime.UseVisualStyleBackColor = True
        '
        'chkHibernate
        '
        Me.chkHibernate.AutoSize = True
        Me.chkHibernate.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkHibernate.Location = New System.Drawing.Point(20, 248)
        Me.chkHibernate.Name = "chkHibernate"
        Me.chkHibernate.TabIndex = 9
        Me.chkHibernate.Text = "Hide Standby"
        Me.chkHibernate.UseVisualStyleBackColor = True
        '
        'chkHibSuspend
        '
        Me.chkHibSuspend.AutoSize = True
        Me.chkHibSuspend.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkHibSuspend.Location = New System.Drawing.Point(20, 270)
        Me.chkHibSuspend.Name = "chkHibSuspend"
        Me.chkHibSuspend.TabIndex = 10
        Me.chkHibSuspend.Text = "Hide Sleep"
        Me.chkHibSuspend.UseVisualStyleBackColor = True
        '
        'chkHideHandy
        '
        Me.chkHideHandy.AutoSize = True
        Me.chkHideHandy.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkHideHandy.Location = New System.Drawing.Point(20, 292)
        Me.chkHideHandy.Name = "chkHideHandy"
        Me.chkHideHandy.TabIndex = 11
        Me.chkHideHandy.Text = "Hide Handy Shortcuts"
        Me.chkHideHandy.UseVisualStyleBackColor = True
        '
        'chkCustomIcon
        '
        Me.chkCustomIcon.AutoSize = True
        Me.chkCustomIcon.ForeColor = System.Drawing.Color.AliceBlue
        Me.chkCustomIcon.Location = New System.Drawing.Point(20, 314)
        Me.chkCustomIcon.Name = "chkCustomIcon"
        Me.chkCustomIcon.TabIndex = 12
        Me.chkCustomIcon.Text = "Custom tray icon"
        Me.chkCustomIcon.UseVisualStyleBackColor = True
        '
        'txtCustomIcon
        '
        Me.txtCustomIcon.BackColor = System.Drawing.Color.Gray
        Me.txtCustomIcon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomIcon.ForeColor = System.Drawing.Color.AliceBlue
        Me.txtCustomIcon.Location = New System.Drawing.Point(20, 348)
        Me.txtCustomIcon.Name = "txtCustomIcon"
        Me.txtCustomIcon.Size = New System.Drawing.Size(230, 20)
        Me.txtCustomIcon.TabIndex = 13
        '
        'picIcon
        '
        Me.picIcon.Location = New System.Drawing.Point(292, 346)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(24, 24)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picIcon.TabIndex = 14
        Me.picIcon.TabStop = False
        '
        'cmdClose
        '
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdClose.FlatAppearance.BorderSize = 0
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.ForeColor = System.Drawing.Color.AliceBlue
        Me.cmdClose.Location = New System.Drawing.Point(282, 12)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(37, 30)
        Me.cmdClose.TabIndex = 15
        Me.cmdClose.Text = "X"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdBrowse
        '
        Me.cmdBrowse.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdBrowse.FlatAppearance.BorderSize = 0
        Me.cmdBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBrowse.ForeColor = System.Drawing.Color.AliceBlue
        Me.cmdBrowse.Location = New System.Drawing.Point(256, 346)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(30, 24)
        Me.cmdBrowse.TabIndex = 16
        Me.cmdBrowse.Text = "..."
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdSave.FlatAppearance.BorderSize = 0
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.ForeColor = System.Drawing.Color.AliceBlue
        Me.cmdSave.Location = New System.Drawing.Point(272, 390)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(47, 30)
        Me.cmdSave.TabIndex = 17
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblToolTip
        '
        Me.lblToolTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToolTip.ForeColor = System.Drawing.Color.Silver
        Me.lblToolTip.Location = New System.Drawing.Point(55, 393)
        Me.lblToolTip.Name = "lblToolTip"
        Me.lblToolTip.Size = New System.Drawing.Size(211, 23)
        Me.lblToolTip.TabIndex = 18
        Me.lblToolTip.Text = "......"
        Me.lblToolTip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ofdIcon
        '
        Me.ofdIcon.Filter = "Icons (*.ico)|*.ico|All files (*.*)|*.*"
        '
        'frmSettings
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(331, 428)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lblToolTip)
        Me.Controls.Add(Me.picIcon)
        Me.Controls.Add(Me.txtCustomIcon)
        Me.Controls.Add(Me.chkCustomIcon)
        Me.Controls.Add(Me.chkHideHandy)
        Me.Controls.Add(Me.chkHibSuspend)
        Me.Controls.Add(Me.chkHibernate)
        Me.Controls.Add(Me.chkUptime)
        Me.Controls.Add(Me.chkLogOff)
        Me.Controls.Add(Me.chkLock)
        Me.Controls.Add(Me.chkPerform)
        Me.Controls.Add(Me.chkOtherButton)
        Me.Controls.Add(Me.chkUserOptions)
        Me.Controls.Add(Me.chkConfirmOnOff)
        Me.Controls.Add(Me.chkBootToDesktop)
        Me.Controls.Add(Me.chkStartOnWin)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkStartOnWin As System.Windows.Forms.CheckBox
    Friend WithEvents chkBootToDesktop As System.Windows.Forms.CheckBox
    Friend WithEvents chkConfirmOnOff As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserOptions As System.Windows.Forms.CheckBox
    Friend WithEvents chkOtherButton As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerform As System.Windows.Forms.CheckBox
    Friend WithEvents chkLock As System.Windows.Forms.CheckBox
    Friend WithEvents chkLogOff As System.Windows.Forms.CheckBox
    Friend WithEvents chkUptime As System.Windows.Forms.CheckBox
    Friend WithEvents chkHibernate As System.Windows.Forms.CheckBox
    Friend WithEvents chkHibSuspend As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideHandy As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomIcon As System.Windows.Forms.CheckBox
    Friend WithEvents txtCustomIcon As System.Windows.Forms.TextBox
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents lblToolTip As System.Windows.Forms.Label
    Friend WithEvents ofdIcon As System.Windows.Forms.OpenFileDialog
End Class
