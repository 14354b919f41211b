Imports Microsoft.Win32

''' <summary>
''' This dialog edits the strings under HKCU\Software\HandyMenuM8. FrmMain.CheckSettings,
''' CheckReg and BootToTheDesktop fill its boxes, and the saved values reach the tray when the
''' About window hides.
''' </summary>
Public Class frmSettings

    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The Start with Windows box follows the HKCU Run key.
        FrmMain.CheckReg()
    End Sub

    Private Shared Function OnOff(ticked As Boolean) As String
        If ticked Then
            Return "ON"
        End If
        Return "OFF"
    End Function

    ''' <summary>
    ''' Each box is stored as the very string CheckSettings reads. The boxes for menu items hide
    ''' them, so a ticked one is stored as OFF.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Const Key As String = "HKEY_CURRENT_USER\Software\HandyMenuM8"

        Registry.SetValue(Key, "StartUp", OnOff(chkStartOnWin.Checked))
        Registry.SetValue(Key, "Username", OnOff(chkUserOptions.Checked))
        Registry.SetValue(Key, "Confirm", OnOff(chkConfirmOnOff.Checked))
        Registry.SetValue(Key, "BootToDesktop", OnOff(chkBootToDesktop.Checked))
        Registry.SetValue(Key, "Lock", OnOff(Not chkLock.Checked))
        Registry.SetValue(Key, "LogOff", OnOff(Not chkLogOff.Checked))
        Registry.SetValue(Key, "Uptime", OnOff(Not chkUptime.Checked))
        Registry.SetValue(Key, "Hibernate", OnOff(Not chkHibernate.Checked))
        Registry.SetValue(Key, "Suspend", OnOff(Not chkHibSuspend.Checked))
        Registry.SetValue(Key, "HideHandy", OnOff(Not chkHideHandy.Checked))

        If chkOtherButton.Checked Then
            Registry.SetValue(Key, "LeftClick", "ShowMainForm")
        ElseIf chkPerform.Checked Then
            Registry.SetValue(Key, "LeftClick", "ShowPowerDLG")
        Else
            Registry.SetValue(Key, "LeftClick", "Disabled")
        End If

        Registry.SetValue(Key, "CustomIcon", OnOff(chkCustomIcon.Checked))
        Registry.SetValue(Key, "CustomIconImage", txtCustomIcon.Text)

        ' CheckReg looks for a Run value named HandyMenuM8.
        Dim RunKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        If chkStartOnWin.Checked Then
            RunKey.SetValue("HandyMenuM8", Application.ExecutablePath)
        Else
            RunKey.DeleteValue("HandyMenuM8", False)
        End If
        RunKey.Close()

        Me.Close()
    End Sub

    Private Sub cmdBrowse_Click(sender As Object, e As EventArgs) Handles cmdBrowse.Click
        ' A file that is not an image leaves the preview as it was.
        On Error Resume Next

        If ofdIcon.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtCustomIcon.Text = ofdIcon.FileName
            picIcon.Image = Image.FromFile(ofdIcon.FileName)
        End If
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_MouseHover(sender As Object, e As EventArgs) Handles cmdSave.MouseHover
        lblToolTip.Text = "Save"
    End Sub

    Private Sub cmdBrowse_MouseHover(sender As Object, e As EventArgs) Handles cmdBrowse.MouseHover
        lblToolTip.Text = "Choose an icon"
    End Sub

    Private Sub cmdClose_MouseHover(sender As Object, e As EventArgs) Handles cmdClose.MouseHover
        lblToolTip.Text = "Close without saving"
    End Sub

    Private Sub cmd_MouseLeave(sender As Object, e As EventArgs) Handles cmdSave.MouseLeave, cmdBrowse.MouseLeave, cmdClose.MouseLeave
        lblToolTip.Text = "......"
    End Sub

    Private Sub frmSettings_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ' The form has no window border, so this flat edge is its outline, as on the other forms.
        ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Flat)
    End Sub
End Class
