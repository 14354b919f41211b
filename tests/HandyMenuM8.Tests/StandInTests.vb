Imports System.IO

''' <summary>
''' Tests that menu and panel items run their commands, checked through the lines recorded in the
''' STUB_LOG file.
''' </summary>
Public Class StandInTests

    <Fact>
    Public Sub WithConfirmOffEachPowerItemRunsItsCommand()
        Fresh.Run(
            Sub()
                Dim main = Start()
                ' Confirm is written after Start, so the items must read it when they are clicked.
                SetSetting("Confirm", "OFF")
                For Each item In {main.LockPCToolStripMenuItem, main.LogOffToolStripMenuItem, main.HibernateToolStripMenuItem, main.HybridSuspendToolStripMenuItem, main.RebootToolStripMenuItem, main.ShutdownToolStripMenuItem}
                    item.PerformClick()
                Next
                ' Records sorts ordinally, so the expected list is in that order, not click order:
                ' uppercase L (76) and S (83) come before lowercase s (115).
                Assert.Equal({"LockWorkStation", "SetSuspendState 0 0 0", "shutdown -l", "shutdown -r -t 05", "shutdown -s -t 05", "shutdown /h"}, Records(6))
            End Sub)
    End Sub

    <Fact>
    Public Sub WithConfirmNeitherOnNorOffNothingRuns()
        Fresh.Run(
            Sub()
                Dim main = Start()
                SetSetting("Confirm", "maybe")
                main.LockPCToolStripMenuItem.PerformClick()
                main.ShutdownToolStripMenuItem.PerformClick()
                ' Records(0) returns on its first read, since any length is at least 0, so this
                ' pause gives a started command time to write its line.
                Threading.Thread.Sleep(1000)
                Assert.Empty(Records(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub HandyShortcutsStartControlWithTheirPageAndTaskManager()
        Fresh.Run(
            Sub()
                Dim main = Start()
                main.ThemesToolStripMenuItem.PerformClick()
                main.TaskManagerToolStripMenuItem.PerformClick()
                Assert.Equal({"control.exe /name Microsoft.Personalization", "taskmgr "}, Records(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheUptimeItemShowsTheMachinesUptime()
        Fresh.Run(
            Sub()
                Dim main = Start()
                Dim shown = main.UptimeToolStripMenuItem.Text.Split(" "c)
                ' The text reads like "2 days 3 hours 4 minutes ", so Split puts the numbers at 0,
                ' 2 and 4; here 2*1440 + 3*60 + 4 = 3064 minutes.
                Dim minutes = CLng(shown(0)) * 1440 + CLng(shown(2)) * 60 + CLng(shown(4))
                Dim seconds = Double.Parse(File.ReadAllText("/proc/uptime").Split(" "c)(0), Globalization.CultureInfo.InvariantCulture)
                ' The shown minutes are whole, so the uptime from /proc/uptime lies up to a minute
                ' above them, plus a tenth for time passed since Start.
                Assert.InRange(seconds / 60 - minutes, 0, 1.1)
                Assert.Matches("^\d+ days \d+ hours \d+ minutes $", main.UptimeToolStripMenuItem.Text)
            End Sub)
    End Sub
End Class

Public Class PowerPanelTests

    <Fact>
    Public Sub ThePanelsButtonsActAndCloseItAndHomeRestoresTheAboutWindow()
        Fresh.Run(
            Sub()
                Dim main = Start()
                SetSetting("Confirm", "OFF")
                Dim panel = Forms.frmPerform
                panel.Show()
                panel.cmdReboot.PerformClick()
                Assert.Equal({"shutdown -r -t 05"}, Records(1))
                ' The panel was shown without ShowDialog, so closing it after the command disposes
                ' it, and Forms.frmPerform makes a new one below.
                Assert.True(panel.IsDisposed)

                Forms.frmPerform.Show()
                Forms.frmPerform.cmdSettings.PerformClick()
                Assert.True(main.Visible)
                ' cmdSettings brings back the About window and takes the icon out of the tray.
                Assert.False(main.HandyMenuM8.Visible)
            End Sub)
    End Sub
End Class
