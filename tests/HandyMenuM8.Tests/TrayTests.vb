Imports System.IO

''' <summary>
''' With HKCU\Software\HandyMenuM8 emptied, Start takes the first-run path and writes the defaults
''' checked here.
''' </summary>
Public Class TrayTests

    <Fact>
    Public Sub FirstRunWritesTheDefaultsAndShowsTheDefaultMenu()
        Fresh.Run(
            Sub()
                Dim main = Start()
                Dim here = CurDir()

                Assert.Equal(here, Setting("InstallPath"))
                ' These paths are InstallPath, a backslash and the file name, so they come from
                ' the working directory at Start.
                Assert.Equal(here & "\MainIcon.ico", Setting("MainIcon"))
                Assert.Equal(here & "\About.txt", Setting("About"))
                For Each name In {"Lock", "LogOff", "Uptime", "Suspend", "Hibernate", "HandyMenu", "Confirm"}
                    Assert.Equal("ON", Setting(name))
                Next
                ' LeftClick defaults to Disabled, so in WindowTests a left click after a first run
                ' does nothing.
                Assert.Equal("OFF", Setting("BootToDesktop"))
                Assert.Equal("Disabled", Setting("LeftClick"))

                Assert.False(main.Visible)
                ' When Username is not OFF the Name item carries the account name; MenuRuleTests
                ' shows Options once it is OFF.
                Assert.Equal(Environment.UserName, main.NameToolStripMenuItem.Text)
                Assert.Equal("HandyMenuM8 - Logged in: " & Environment.UserName, main.HandyMenuM8.Text)
                Assert.Contains("0.6b", main.txtAbout.Text)
                main.ContextMenuStrip1.Show()
                ' The menu is shown first so Visible can read true, and SortMenu settles the
                ' separators; every item and separator must then be visible, and the item's Name
                ' is the failure message.
                main.SortMenu()
                For Each item As ToolStripItem In main.ContextMenuStrip1.Items
                    Assert.True(item.Visible, item.Name)
                Next
            End Sub)
    End Sub
End Class

''' <summary>
''' Tests of how the ON/OFF values hide menu items and which separators SortMenu keeps for them.
''' </summary>
Public Class MenuRuleTests

    ''' <summary>
    ''' Sets every item that can be hidden, and Username, to OFF.
    ''' </summary>
    Private Shared Sub HideAll()
        SetSetting("InstallPath", CurDir())
        For Each name In {"Lock", "LogOff", "Uptime", "Hibernate", "Suspend", "HideHandy", "Username"}
            SetSetting(name, "OFF")
        Next
    End Sub

    <Fact>
    Public Sub HideSettingsHideTheirItemsAndTheSeparatorsFollow()
        Fresh.Run(
            Sub()
                HideAll()
                SetSetting("LeftClick", "ShowMainForm")
                Dim main = Start()
                main.ContextMenuStrip1.Show()
                main.SortMenu()
                ' Where and Select keep menu order, so the list also checks that Reboot comes
                ' before Shutdown and that no separator is left.
                Dim shown = main.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().Where(Function(i) i.Visible).Select(Function(i) i.Name)
                Assert.Equal({"RebootToolStripMenuItem", "ShutdownToolStripMenuItem"}, shown)
                Assert.Equal("Options", main.NameToolStripMenuItem.Text)
                ' frmSettings is filled during Start without being shown: Lock OFF ticks its
                ' inverted box, and ShowMainForm ticks chkOtherButton.
                Assert.True(Forms.frmSettings.chkLock.Checked)
                Assert.True(Forms.frmSettings.chkOtherButton.Checked)

                ' Uptime alone keeps the first separator, one power item the third.
                SetSetting("Uptime", "ON")
                SetSetting("Lock", "ON")
                ' CheckSettings sets the items from the new values, and SortMenu must follow it
                ' because the separators depend on which items are visible.
                main.CheckSettings()
                main.SortMenu()
                Assert.True(main.ToolStripMenuItem1.Visible)
                Assert.True(main.ToolStripMenuItem3.Visible)
                Assert.False(main.ToolStripMenuItem2.Visible)

                ' A value other than ON or OFF leaves the item as it was.
                SetSetting("Lock", "maybe")
                main.CheckSettings()
                Assert.True(main.LockPCToolStripMenuItem.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheNameItemShowsWithNoLeftClickActionAndKeepsTheFirstSeparator()
        Fresh.Run(
            Sub()
                HideAll()
                SetSetting("LeftClick", "ShowPowerDLG")
                Dim main = Start()
                main.ContextMenuStrip1.Show()
                ' With LeftClick naming a form to show, the Name item stays hidden and chkPerform
                ' is the ticked box.
                Assert.False(main.NameToolStripMenuItem.Visible)
                Assert.True(Forms.frmSettings.chkPerform.Checked)

                SetSetting("LeftClick", "Disabled")
                main.CheckSettings()
                main.SortMenu()
                ' Disabled brings the Name item back, and that alone keeps the first separator;
                ' with the other power items hidden the third stays hidden, though Reboot and
                ' Shutdown still show.
                Assert.True(main.NameToolStripMenuItem.Visible)
                Assert.True(main.ToolStripMenuItem1.Visible)
                Assert.False(main.ToolStripMenuItem3.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ACustomIconFillsTheSettingsBoxesAndOneThatCannotBeReadIsSkipped()
        Fresh.Run(
            Sub()
                ' The first run points MainIcon at this file in the working directory, so it is an
                ' image that loads.
                Dim custom = Path.GetFullPath("MainIcon.ico")
                SetSetting("InstallPath", CurDir())
                SetSetting("CustomIcon", "ON")
                SetSetting("CustomIconImage", custom)
                Dim main = Start()
                Assert.NotNull(Forms.frmSettings.picIcon.Image)
                Assert.True(Forms.frmSettings.chkCustomIcon.Checked)
                Assert.Equal(custom, Forms.frmSettings.txtCustomIcon.Text)

                SetSetting("CustomIconImage", custom & ".missing")
                ' A path with no file behind it still reaches the text box, and CheckSettings goes
                ' on without throwing.
                main.CheckSettings()
                Assert.Equal(custom & ".missing", Forms.frmSettings.txtCustomIcon.Text)
            End Sub)
    End Sub
End Class
