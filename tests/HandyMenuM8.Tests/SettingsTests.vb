Imports Microsoft.Win32

''' <summary>
''' Tests of frmSettings against HKCU\Software\HandyMenuM8 and the Run key. Values written before
''' Start are what the boxes show, and after cmdSave they are read back with Fresh.Setting.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' The Run key with its hive name, as Registry.GetValue takes it; cmdSave_Click writes and
    ''' deletes the HandyMenuM8 value here.
    ''' </summary>
    Private Const RunKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"

    <Fact>
    Public Sub TheDialogShowsTheSettingsSavesTheBoxesAndTheTrayFollowsWhenTheAboutWindowHides()
        Fresh.Run(
            Sub()
                ' Every test in this document that presets values before Start gives InstallPath
                ' as well.
                SetSetting("InstallPath", CurDir())
                SetSetting("Lock", "OFF")
                SetSetting("Confirm", "OFF")
                SetSetting("LeftClick", "ShowPowerDLG")
                Dim main = Start()
                main.AboutSettingsToolStripMenuItem.PerformClick()
                Dim settings = Forms.frmSettings
                settings.Show()
                ' Lock was stored as OFF and the boxes for menu items are inverted, so its box is
                ' ticked; Confirm is stored directly, so OFF leaves its box unticked.
                Assert.True(settings.chkLock.Checked)
                Assert.False(settings.chkConfirmOnOff.Checked)
                Assert.True(settings.chkPerform.Checked)
                Assert.False(settings.chkHideHandy.Checked)

                settings.chkLock.Checked = False
                settings.chkConfirmOnOff.Checked = True
                settings.chkPerform.Checked = False
                ' cmdSave tests chkOtherButton before chkPerform, so this pair stores LeftClick as
                ' ShowMainForm.
                settings.chkOtherButton.Checked = True
                settings.chkHideHandy.Checked = True
                settings.chkUserOptions.Checked = False
                settings.cmdSave.PerformClick()
                Assert.False(settings.Visible)
                ' Traced through cmdSave: chkLock unticked gives Not False, so ON; chkHideHandy
                ' ticked gives OFF; chkUserOptions is stored directly, so unticked gives OFF.
                Assert.Equal("ON", Setting("Lock"))
                Assert.Equal("ON", Setting("Confirm"))
                Assert.Equal("ShowMainForm", Setting("LeftClick"))
                Assert.Equal("OFF", Setting("HideHandy"))
                Assert.Equal("OFF", Setting("Username"))

                PressOn(main.cmdHide)
                Assert.False(main.Visible)
                Assert.True(main.HandyMenuM8.Visible)
                ' A ToolStripItem reads Visible as false while its menu is not shown, so the menu
                ' is opened before the items are checked.
                main.ContextMenuStrip1.Show()
                Assert.True(main.LockPCToolStripMenuItem.Visible)
                Assert.False(main.HandyShortcutsToolStripMenuItem.Visible)
                ' With LeftClick set to an action the Name item is hidden, and Username OFF makes
                ' its text Options.
                Assert.False(main.NameToolStripMenuItem.Visible)
                Assert.Equal("Options", main.NameToolStripMenuItem.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheRunKeyFollowsStartWithWindowsBothWays()
        Fresh.Run(
            Sub()
                Start()
                ' Shown without ShowDialog, the dialog is disposed when it closes, and the next
                ' use of frmSettings makes a new one.
                Forms.frmSettings.Show()
                Forms.frmSettings.chkStartOnWin.Checked = True
                Forms.frmSettings.cmdSave.PerformClick()
                Assert.Equal(Application.ExecutablePath, Registry.GetValue(RunKey, "HandyMenuM8", Nothing))
                Assert.Equal("ON", Setting("StartUp"))
                ' The saved dialog was closed, so this is a new one whose Load ticks the box from
                ' the Run value.
                Forms.frmSettings.Show()
                Assert.True(Forms.frmSettings.chkStartOnWin.Checked)

                Forms.frmSettings.chkStartOnWin.Checked = False
                Forms.frmSettings.cmdSave.PerformClick()
                Assert.Null(Registry.GetValue(RunKey, "HandyMenuM8", Nothing))
                Assert.Equal("OFF", Setting("StartUp"))
                ' An unrelated Run value and a box ticked before Show check that Load unticks it
                ' because HandyMenuM8 is missing, not because the key is empty.
                Registry.SetValue(RunKey, "Other", "x")
                Forms.frmSettings.chkStartOnWin.Checked = True
                Forms.frmSettings.Show()
                Assert.False(Forms.frmSettings.chkStartOnWin.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseLeavesTheSettingsAsTheyWere()
        Fresh.Run(
            Sub()
                Start()
                Dim settings = Forms.frmSettings
                settings.Show()
                ' Lock is ON from the first-run defaults; cmdClose writes nothing, so the ticked
                ' box never turns it OFF.
                settings.chkLock.Checked = True
                settings.cmdClose.PerformClick()
                Assert.False(settings.Visible)
                Assert.Equal("ON", Setting("Lock"))
            End Sub)
    End Sub
End Class
