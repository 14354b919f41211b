<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPerform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPerform))
        Me.lblToolTip = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdShutdown = New System.Windows.Forms.Button()
        Me.cmdStandby = New System.Windows.Forms.Button()
        Me.cmdSleep = New System.Windows.Forms.Button()
        Me.cmdReboot = New System.Windows.Forms.Button()
        Me.cmdLogOff = New System.Windows.Forms.Button()
        Me.cmdLock = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdSettings = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblToolTip
        '
        Me.lblToolTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToolTip.ForeColor = System.Drawing.Color.DarkGray
        Me.lblToolTip.Location = New System.Drawing.Point(4, 193)
        Me.lblToolTip.Name = "lblToolTip"
        Me.lblToolTip.Size = New System.Drawing.Size(646, 20)
        Me.lblToolTip.TabIndex = 6
        Me.lblToolTip.Text = "......"
        Me.lblToolTip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdShutdown)
        Me.Panel1.Controls.Add(Me.cmdStandby)
        Me.Panel1.Controls.Add(Me.cmdSleep)
        Me.Panel1.Controls.Add(Me.cmdReboot)
        Me.Panel1.Controls.Add(Me.cmdLogOff)
        Me.Panel1.Controls.Add(Me.cmdLock)
        Me.Panel1.Location = New System.Drawing.Point(4, 53)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(646, 118)
        Me.Panel1.TabIndex = 7
        '
        'cmdShutdown
        '
        Me.cmdShutdown.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdShutdown.FlatAppearance.BorderSize = 0
        Me.cmdShutdown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdShutdown.Image = CType(resources.GetObject("cmdShutdown.Image"), System.Drawing.Image)
        Me.cmdShutdown.Location = New System.Drawing.Point(540, 9)
        Me.cmdShutdown.Name = "cmdShutdown"
        Me.cmdShutdown.Size = New System.Drawing.Size(96, 101)
        Me.cmdShutdown.TabIndex = 6
        Me.cmdShutdown.UseVisualStyleBackColor = True
        '
        'cmdStandby
        '
        Me.cmdStandby.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdStandby.FlatAppearance.BorderSize = 0
        Me.cmdStandby.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStandby.Image = CType(resources.GetObject("cmdStandby.Image"), System.Drawing.Image)
        Me.cmdStandby.Location = New System.Drawing.Point(432, 9)
        Me.cmdStandby.Name = "cmdStandby"
        Me.cmdStandby.Size = New System.Drawing.Size(99, 101)
        Me.cmdStandby.TabIndex = 5
        Me.cmdStandby.UseVisualStyleBackColor = True
        '
        'cmdSleep
        '
        Me.cmdSleep.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdSleep.FlatAppearance.BorderSize = 0
        Me.cmdSleep.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSleep.Image = CType(resources.GetObject("cmdSleep.Image"), System.Drawing.Image)
        Me.cmdSleep.Location = New System.Drawing.Point(322, 9)
        Me.cmdSleep.Name = "cmdSleep"
        Me.cmdSleep.Size = New System.Drawing.Size(102, 101)
        Me.cmdSleep.TabIndex = 4
        Me.cmdSleep.UseVisualStyleBackColor = True
        '
        'cmdReboot
        '
        Me.cmdReboot.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdReboot.FlatAppearance.BorderSize = 0
        Me.cmdReboot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReboot.Image = CType(resources.GetObject("cmdReboot.Image"), System.Drawing.Image)
        Me.cmdReboot.Location = New System.Drawing.Point(219, 9)
        Me.cmdReboot.Name = "cmdReboot"
        Me.cmdReboot.Size = New System.Drawing.Size(96, 101)
        Me.cmdReboot.TabIndex = 3
        Me.cmdReboot.UseVisualStyleBackColor = True
        '
        'cmdLogOff
        '
        Me.cmdLogOff.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdLogOff.FlatAppearance.BorderSize = 0
        Me.cmdLogOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLogOff.ForeColor = System.Drawing.Color.Gray
        Me.cmdLogOff.Image = CType(resources.GetObject("cmdLogOff.Image"), System.Drawing.Image)
        Me.cmdLogOff.Location = New System.Drawing.Point(111, 9)
        Me.cmdLogOff.Name = "cmdLogOff"
        Me.cmdLogOff.Size = New System.Drawing.Size(100, 101)
        Me.cmdLogOff.TabIndex = 2
        Me.cmdLogOff.UseVisualStyleBackColor = True
        '
        'cmdLock
        '
        Me.cmdLock.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdLock.FlatAppearance.BorderSize = 0
        Me.cmdLock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLock.Image = CType(resources.GetObject("cmdLock.Image"), System.Drawing.Image)
        Me.cmdLock.Location = New System.Drawing.Point(4, 9)
        Me.cmdLock.Name = "cmdLock"
        Me.cmdLock.Size = New System.Drawing.Size(102, 101)
        Me.cmdLock.TabIndex = 1
        Me.cmdLock.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdClose.FlatAppearance.BorderSize = 0
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.Location = New System.Drawing.Point(602, 12)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(44, 35)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdSettings
        '
        Me.cmdSettings.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.cmdSettings.FlatAppearance.BorderSize = 0
        Me.cmdSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSettings.Image = CType(resources.GetObject("cmdSettings.Image"), System.Drawing.Image)
        Me.cmdSettings.Location = New System.Drawing.Point(9, 12)
        Me.cmdSettings.Name = "cmdSettings"
        Me.cmdSettings.Size = New System.Drawing.Size(38, 37)
        Me.cmdSettings.TabIndex = 7
        Me.cmdSettings.UseVisualStyleBackColor = True
        '
        'frmPerform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(656, 222)
        Me.Controls.Add(Me.cmdSettings)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblToolTip)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPerform"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Perform"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblToolTip As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdShutdown As System.Windows.Forms.Button
    Friend WithEvents cmdStandby As System.Windows.Forms.Button
    Friend WithEvents cmdSleep As System.Windows.Forms.Button
    Friend WithEvents cmdReboot As System.Windows.Forms.Button
    Friend WithEvents cmdLogOff As System.Windows.Forms.Button
    Friend WithEvents cmdLock As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdSettings As System.Windows.Forms.Button
End Class
