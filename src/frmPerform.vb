''' <summary>
''' A power-options panel whose buttons pass each request (lock, log off, reboot, sleep, hibernate,
''' shutdown) to a method on FrmMain and then close this form. Hovering over a button writes its
''' caption into lblToolTip, and moving off it resets the label to a dotted placeholder, so one
''' caption shows at a time. The Home button brings FrmMain back as a normal, focused window before
''' closing. Each repaint draws a flat border around the client area.
''' </summary>
Public Class frmPerform
    Public Shared Sub DrawBorder(graphics As Graphics, bounds As Rectangle,
    leftColor As Color, leftWidth As Integer, leftStyle As ButtonBorderStyle,
    topColor As Color, topWidth As Integer, topStyle As ButtonBorderStyle,
    rightColor As Color, rightWidth As Integer, rightStyle As ButtonBorderStyle,
    bottomColor As Color, bottomWidth As Integer, bottomStyle As ButtonBorderStyle)

    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSettings_Click(sender As Object, e As EventArgs) Handles cmdSettings.Click
        ' The main window is restored first, so once this form closes, FrmMain is the visible,
        ' focused window.
        RestoreWindow()
        Me.Close()
    End Sub
    Private Sub RestoreWindow()
        ' With On Error Resume Next, a failing step is skipped and the remaining steps still run.
        ' Any error is discarded without notice.
        On Error Resume Next

        ' Show comes before the state change and the Focus call, which then act on a visible
        ' window.
        FrmMain.Show()
        FrmMain.HandyMenuM8.Visible = False
        FrmMain.WindowState = FormWindowState.Normal
        FrmMain.Focus()
    End Sub

    Private Sub cmdLock_Click(sender As Object, e As EventArgs) Handles cmdLock.Click
        ' Each power button follows this pattern: the action runs on FrmMain, and this form closes
        ' after that call returns.
        FrmMain.LockPC()
        Me.Close()
    End Sub

    Private Sub cmdLock_MouseHover(sender As Object, e As EventArgs) Handles cmdLock.MouseHover
        lblToolTip.Text = "Lock PC"
    End Sub

    Private Sub cmdLock_MouseLeave(sender As Object, e As EventArgs) Handles cmdLock.MouseLeave
        ' Every MouseLeave handler sets the same dotted placeholder, so changing it means editing
        ' each handler.
        lblToolTip.Text = "......"
    End Sub

    Private Sub cmdLogOff_Click(sender As Object, e As EventArgs) Handles cmdLogOff.Click
        FrmMain.LogOff()
        Me.Close()
    End Sub

    Private Sub cmdLogOff_MouseHover(sender As Object, e As EventArgs) Handles cmdLogOff.MouseHover
        lblToolTip.Text = "Log Off"
    End Sub

    Private Sub cmdLogOff_MouseLeave(sender As Object, e As EventArgs) Handles cmdLogOff.MouseLeave
        lblToolTip.Text = "......"
    End Sub

    Private Sub cmdReboot_Click(sender As Object, e As EventArgs) Handles cmdReboot.Click
        FrmMain.Reboot()
        Me.Close()
    End Sub

    Private Sub cmdReboot_MouseHover(sender As Object, e As EventArgs) Handles cmdReboot.MouseHover
        lblToolTip.Text = "Reboot"
    End Sub

    Private Sub cmdReboot_MouseLeave(sender As Object, e As EventArgs) Handles cmdReboot.MouseLeave
        lblToolTip.Text = "......"
    End Sub

    Private Sub cmdSleep_Click(sender As Object, e As EventArgs) Handles cmdSleep.Click
        FrmMain.Sleep()
        Me.Close()
    End Sub

    Private Sub cmdSleep_MouseHover(sender As Object, e As EventArgs) Handles cmdSleep.MouseHover
        lblToolTip.Text = "Sleep"
    End Sub

    Private Sub cmdSleep_MouseLeave(sender As Object, e As EventArgs) Handles cmdSleep.MouseLeave
        lblToolTip.Text = "......"
    End Sub

    Private Sub cmdStandby_Click(sender As Object, e As EventArgs) Handles cmdStandby.Click
        ' This button calls FrmMain.Hibernate, while its hover caption reads Standby.
        FrmMain.Hibernate()
        Me.Close()
    End Sub

    Private Sub cmdStandby_MouseHover(sender As Object, e As EventArgs) Handles cmdStandby.MouseHover
        lblToolTip.Text = "Standby"
    End Sub

    Private Sub cmdStandby_MouseLeave(sender As Object, e As EventArgs) Handles cmdStandby.MouseLeave
        lblToolTip.Text = "......"
    End Sub

    Private Sub cmdShutdown_Click(sender As Object, e As EventArgs) Handles cmdShutdown.Click
        FrmMain.Shutdown()
        Me.Close()
    End Sub

    Private Sub cmdShutdown_MouseHover(sender As Object, e As EventArgs) Handles cmdShutdown.MouseHover
        lblToolTip.Text = "Shutdown"
    End Sub

    Private Sub cmdShutdown_MouseLeave(sender As Object, e As EventArgs) Handles cmdShutdown.MouseLeave
        lblToolTip.Text = "......"
    End Sub
    Private Sub cmdSettings_MouseHover(sender As Object, e As EventArgs) Handles cmdSettings.MouseHover
        lblToolTip.Text = "Home"
    End Sub
    Private Sub cmdSettings_MouseLeave(sender As Object, e As EventArgs) Handles cmdSettings.MouseLeave
        lblToolTip.Text = "......"
    End Sub
    Private Sub cmdClose_MouseHover(sender As Object, e As EventArgs) Handles cmdClose.MouseHover
        lblToolTip.Text = "Close"
    End Sub

    Private Sub cmdClose_MouseLeave(sender As Object, e As EventArgs) Handles cmdClose.MouseLeave
        lblToolTip.Text = "......"
    End Sub

    Private Sub frmPerform_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint

        ' Rectangle is a structure, so this is a copy. Inflating it by zero leaves it equal to the
        ' client area, so the border follows the client area's outer edge.
        Dim borderRectangle As Rectangle = ClientRectangle
        borderRectangle.Inflate(0, 0)

        ' This runs on every Paint event, so the border is redrawn each time the form is
        ' invalidated.
        ControlPaint.DrawBorder3D(e.Graphics, borderRectangle, Border3DStyle.Flat)
    End Sub
End Class
