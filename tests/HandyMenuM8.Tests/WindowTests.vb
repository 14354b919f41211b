Imports System.Reflection

''' <summary>
''' Tests of the About window, the tray icon's left click and BootToDesktop.
''' </summary>
Public Class WindowTests

    ''' <summary>This hands a left click on the tray icon to FrmMain's handler of it.</summary>
    Private Shared Sub LeftClickOnTheIcon(main As HandyMenuM8.FrmMain)
        ' The handler is not public, so it is found by reflection; the sender is the tray icon and
        ' the click is one press at 0,0.
        GetType(HandyMenuM8.FrmMain).GetMethod("HandyMenuM8_MouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {main.HandyMenuM8, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
    End Sub

    <Fact>
    Public Sub ALeftClickDoesWhatLeftClickSays()
        Fresh.Run(
            Sub()
                Dim main = Start()
                LeftClickOnTheIcon(main)
                ' The first-run LeftClick is Disabled, so the click leaves the About window
                ' hidden.
                Assert.False(main.Visible)

                SetSetting("LeftClick", "ShowMainForm")
                ' LeftClick is read at click time, so the changed value takes effect without
                ' CheckSettings.
                LeftClickOnTheIcon(main)
                Assert.True(main.Visible)
                Assert.False(main.HandyMenuM8.Visible)
                PressOn(main.cmdHide)

                ' The power panel opens modally, so a timer closes it from inside its loop.
                SetSetting("LeftClick", "ShowPowerDLG")
                Dim panelShown = False
                ' A Windows Forms Timer ticks on this thread's message loop, which the modal
                ' dialog keeps pumping while LeftClickOnTheIcon waits for it to return.
                Dim closer As New Timer With {.Interval = 100}
                AddHandler closer.Tick,
                    Sub()
                        If Forms.frmPerform.Visible Then
                            panelShown = True
                            Forms.frmPerform.cmdClose.PerformClick()
                        End If
                    End Sub
                closer.Start()
                LeftClickOnTheIcon(main)
                closer.Stop()
                ' panelShown proves a tick found the panel open, so the click did open it rather
                ' than return at once.
                Assert.True(panelShown)
                Assert.False(main.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheAboutWindowShowsAboutTxtAndHideSendsItToTheTray()
        Fresh.Run(
            Sub()
                Dim main = Start()
                main.AboutSettingsToolStripMenuItem.PerformClick()
                Assert.True(main.Visible)
                Assert.False(main.HandyMenuM8.Visible)
                Assert.StartsWith("HandyMenuM8 0.6b", main.txtAbout.Text)

                ' The file that the Help button opens, under the InstallPath stored on first run, is a CHM.
                Dim help = IO.File.ReadAllBytes(Setting("InstallPath") & "\handymenum8.chm")
                ' The first four bytes are read as ASCII and compared with the CHM file signature.
                Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(help, 0, 4))

                PressOn(main.cmdHide)
                Assert.False(main.Visible)
                Assert.True(main.HandyMenuM8.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub BootToDesktopTicksItsBox()
        Fresh.Run(
            Sub()
                SetSetting("InstallPath", CurDir())
                SetSetting("BootToDesktop", "ON")
                Start()
                ' The box is ticked during Start, though the dialog is never shown.
                Assert.True(Forms.frmSettings.chkBootToDesktop.Checked)
            End Sub)
    End Sub
End Class
