' Runs a tray utility whose settings are stored as strings under
' HKEY_CURRENT_USER\Software\HandyMenuM8. It offers power actions, links to Control Panel pages
' and a settings view. On load it ends at once if another copy is running, writes default settings
' on a first run, applies the stored values to its menu items and to the controls of frmSettings,
' checks the Windows version, fills in the uptime and then hides. The form and the HandyMenuM8
' icon take turns being visible: minimizing or the hide button brings back the icon, and
' RestoreWindow shows the form and hides the icon. Each power action reads Confirm when it runs
' and asks first only when it is ON. Many methods use On Error Resume Next, so a failing step is
' skipped and the next one runs.
Option Explicit On
Option Infer Off

Imports System
Imports Microsoft.Win32
Imports System.Security.Principal

''' <summary>
''' The main form stays hidden behind the HandyMenuM8 icon; it owns the menu items and txtAbout that
''' its methods update, and it writes into controls of frmSettings directly.
''' </summary>
Public Class FrmMain

#Region "Private Declarations"
    ''' <summary>
    ''' Win32 entry points used by LockPC, GetUpTime and Sleep, each bound by name from the listed
    ''' system DLL through Declare.
    ''' </summary>
    Private Declare Function LockWorkStation Lib "user32.dll" () As Long
    ''' <summary>
    ''' Gives the milliseconds since Windows started as a 64-bit count, so uptime does not wrap
    ''' after about 49.7 days the way the 32-bit tick count does.
    ''' </summary>
    Private Declare Function GetTickCount64 Lib "kernel32" () As ULong
    ''' <summary>
    ''' With hibernate set to False the call suspends rather than hibernates; Sleep passes False for
    ''' all three arguments.
    ''' </summary>
    Private Declare Function SetSuspendState Lib "powrprof.dll" (ByVal hibernate As Boolean, ByVal forceCritical As Boolean, ByVal disableWakeEvent As Boolean) As Boolean

    Private Property Bold As System.Drawing.Font
    Private Property MsgBoxResult As Microsoft.VisualBasic.MsgBoxResult
#End Region

#Region "Border Styles"
    Public Shared Sub DrawBorder(ByVal graphics As System.Drawing.Graphics, ByVal bounds As System.Drawing.Rectangle, ByVal leftColor As System.Drawing.Color, ByVal leftWidth As Integer, ByVal leftStyle As System.Windows.Forms.ButtonBorderStyle, ByVal topColor As System.Drawing.Color, ByVal topWidth As Integer, ByVal topStyle As System.Windows.Forms.ButtonBorderStyle, ByVal rightColor As System.Drawing.Color, ByVal rightWidth As Integer, ByVal rightStyle As System.Windows.Forms.ButtonBorderStyle, ByVal bottomColor As System.Drawing.Color, ByVal bottomWidth As Integer, ByVal bottomStyle As System.Windows.Forms.ButtonBorderStyle)
    End Sub

#End Region

#Region "Send Keys to CMD"
    Public Shared Sub Send(ByVal keys As String)
    End Sub
#End Region

#Region "CheckOS()"
    Public Sub CheckOS()
        On Error Resume Next

        ' Worked cases for the test below: 6.0 fails it (major 6, minor 0 is below 1) and the
        ' program ends, 6.1 passes and then has its boot check box disabled, and 6.2 passes both
        ' tests and keeps the box enabled.
        Dim OS As Version = Environment.OSVersion.Version
        'Windows 7 Major: 6 Minor: 1
        If OS.Major < 6 Or (OS.Major = 6 And OS.Minor < 1) Then
            ' Only an OK button is offered, so dismissing the box always leads to the exit.
            If MessageBox.Show("Your version of Windows is not supported. This was made for Windows 7/8.", "HandyMenuM8 - Incorrect OS", MessageBoxButtons.OK, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                ' The icon is hidden before End, because End stops the process at once without the
                ' usual form cleanup, and the icon would otherwise remain in the notification
                ' area.
                HandyMenuM8.Visible = False
                End
            End If
        End If

        ' Only version 6.1 disables this box, so the boot-to-desktop option can be changed only on
        ' later versions.
        If OS.Major = 6 And OS.Minor = 1 Then
            frmSettings.chkBootToDesktop.Enabled = False
        End If
    End Sub
#End Region

#Region "CheckRun()"

    Public Sub CheckRun()
        ' The list includes the calling process, so a count of two means one other process with
        ' the same name is running; the check acts only on that exact count.
        Dim processes() As Process = Process.GetProcessesByName("HandyMenuM8")
        If processes.Count = 2 Then
            If MessageBox.Show("HandyMenuM8 is already running. Only 1 instance of it should run at the same time.", "HandyMenuM8 - I'm already running.", MessageBoxButtons.OK, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                HandyMenuM8.Visible = False
                End
            End If
        End If
    End Sub
#End Region

#Region "Check Registry Run Key"
    Public Sub CheckReg()
        On Error Resume Next
        Dim RegVar As RegistryKey
        Dim Listing() As String
        Dim ProgramKey As String
        Dim EntryFound As Boolean = False
        ' The per-user Run key is opened read-only; with On Error Resume Next, a failure to read
        ' it leaves EntryFound False and so clears the check box.
        RegVar = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", False)

        Listing = RegVar.GetValueNames()
        RegVar.Close()

        ' A value named exactly HandyMenuM8 in the Run key marks start-up registration here,
        ' whatever the StartUp setting that CheckSettings reads says.
        For Each ProgramKey In Listing
            If ProgramKey = "HandyMenuM8" Then
                EntryFound = True
            End If
        Next

        If EntryFound = True Then
            frmSettings.chkStartOnWin.Checked = True
        Else
            frmSettings.chkStartOnWin.Checked = False
        End If

    End Sub
#End Region

#Region "ShowUptime()"
    Public Sub GetUpTime()
        On Error Resume Next
        ' ut is a signed Long, so the unsigned tick count is converted when it is assigned.
        Dim ut, days, hrs, mins, secs As Long
        ' Get the milliseconds since the system started.
        ut = GetTickCount64()
        ' Each step removes the remainder, divides the exact multiple and then takes that whole
        ' unit off ut. The / gives a Double, but the quotient is a whole number, so storing it in
        ' a Long loses nothing. Worked: 90,061,000 ms gives 1 day and leaves 3,661,000, which
        ' gives 1 hour and leaves 61,000, which gives 1 minute, so the item reads "1 days 1 hours
        ' 1 minutes ".
        days = (ut - (ut Mod 86400000)) / 86400000
        ut = ut - (days * 86400000)
        hrs = (ut - (ut Mod 3600000)) / 3600000
        ut = ut - (hrs * 3600000)
        mins = (ut - (ut Mod 60000)) / 60000
        ut = ut - (mins * 60000)
        secs = (ut - (ut Mod 1000)) / 1000
        ut = ut - (secs * 1000)
        ' Show the time as a string.
        UptimeToolStripMenuItem.Text = days & " days " & hrs & " hours " & mins & " minutes "
    End Sub
#End Region

#Region "ShowUserName()"
    Public Sub ShowUserName()
        On Error Resume Next

        NameToolStripMenuItem.Text = GetUserName()
    End Sub
#End Region

#Region "Boot To The Desktop"
    Public Sub BootToTheDesktop()

        Dim BootToDesktop As String
        ' GetValue returns the fallback OFF when the value is missing, but Nothing when the whole
        ' key is missing; Nothing compared with a string acts as empty, so neither branch runs
        ' then. Load calls CheckSettings first, and on a first run that creates the key.
        BootToDesktop = Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "BootToDesktop", "OFF")

        If BootToDesktop = "ON" Then
            ' Sends Ctrl+Esc, the Start key combination, to whichever window has focus at that
            ' moment.
            SendKeys.Send("^{ESC}")
            frmSettings.chkBootToDesktop.Checked = True
        ElseIf BootToDesktop = "OFF" Then
            frmSettings.chkBootToDesktop.Checked = False
        End If

    End Sub
#End Region

#Region "Check Settings"
    'Check Settings
    Public Sub CheckSettings()

        On Error Resume Next

        Dim About As String
        Dim Confirm As String
        Dim CustomIcon As String
        Dim CustomIconSet As String
        Dim HandyShortCut As String
        Dim Hibernate As String
        Dim Username As String
        Dim StartUp As String
        Dim Install As String
        Dim DefaultIcon As String
        Dim Lock As String
        Dim Suspend As String
        Dim Uptime As String
        Dim LeftClick As String
        Dim LogOff As String

        Dim reader As System.IO.StreamReader

        ' GetValue with a default of Nothing returns Nothing both when the value is absent and
        ' when the key is absent, so either case counts as a first run below.
        Dim InstallPath As Object
        InstallPath = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "InstallPath", Nothing)

        ' First run is detected by a missing InstallPath, and only then are defaults written.
        ' Paths come from the folder that holds the program. StartUp, Username, HideHandy and
        ' CustomIcon are not written here, so they rely on the fallbacks passed to GetValue below.
        If InstallPath = Nothing Then
            Dim Folder As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "InstallPath", Folder)
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "MainIcon", Folder & "\MainIcon.ico")
            ' Each flag is the string ON or OFF, and the readers below act only on those two exact
            ' strings, so any other stored value leaves the matching controls as they were.
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Lock", "ON")
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "LogOff", "ON")
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Uptime", "ON")
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Suspend", "ON")
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Hibernate", "ON")
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "HandyMenu", "ON")
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Confirm", "ON")
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "BootToDesktop", "OFF")
            ' LeftClick holds one of three strings, ShowMainForm, ShowPowerDLG or Disabled, which
            ' both this method and the tray icon click handler match.
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "LeftClick", "Disabled")
            Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "About", Folder & "\About.txt")
        End If

        '-------------------------------------------------------------------------
        ' Run On Windows Startup
        StartUp = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "StartUp", "OFF")

        ' StartUp only sets the check box here; this method never touches the Run key.
        If StartUp = "ON" Then
            frmSettings.chkStartOnWin.Checked = True
        ElseIf StartUp = "OFF" Then
            frmSettings.chkStartOnWin.Checked = False
        End If
        '-------------------------------------------------------------------------
        ' Left Click Button
        LeftClick = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "LeftClick", "Disabled")

        ' chkOtherButton stands for ShowMainForm and chkPerform for ShowPowerDLG, so at most one
        ' of them ends up checked. The name item is shown only while left click is Disabled.
        If LeftClick = "ShowMainForm" Then
            frmSettings.chkOtherButton.Checked = True
            frmSettings.chkPerform.Checked = False
            NameToolStripMenuItem.Visible = False
        ElseIf LeftClick = "ShowPowerDLG" Then
            frmSettings.chkOtherButton.Checked = False
            frmSettings.chkPerform.Checked = True
            NameToolStripMenuItem.Visible = False
        ElseIf LeftClick = "Disabled" Then
            frmSettings.chkOtherButton.Checked = False
            frmSettings.chkPerform.Checked = False
            NameToolStripMenuItem.Visible = True
        End If
        '-------------------------------------------------------------------------
        ' CustomIcon and Defaulticon paths
        Install = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "InstallPath", Nothing)

        CustomIcon = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "CustomIcon", "OFF")
        ' No fallback is given, so with CustomIcon ON and no CustomIconImage value the loads below
        ' receive Nothing and fail; On Error Resume Next skips them, and the check box and text
        ' box are still set.
        CustomIconSet = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "CustomIconImage", Nothing)

        DefaultIcon = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "MainIcon", Install & "\MainIcon.ico")

        ' Captured before the swap so the test after the branches can tell whether the image
        ' really changed; a failed load leaves the same object in place, and then nothing is
        ' disposed.
        Dim OldImage As System.Drawing.Image = frmSettings.picIcon.Image
        If CustomIcon = "ON" Then
            frmSettings.picIcon.Image = System.Drawing.Image.FromFile(CustomIconSet)
            ' ExtractAssociatedIcon returns the icon for the file at that path, and it becomes the
            ' icon of HandyMenuM8.
            HandyMenuM8.Icon = System.Drawing.Icon.ExtractAssociatedIcon(CustomIconSet)
            frmSettings.chkCustomIcon.Checked = True
            frmSettings.txtCustomIcon.Text = CustomIconSet
        ElseIf CustomIcon = "OFF" Then
            frmSettings.picIcon.Image = System.Drawing.Image.FromFile(DefaultIcon)
            HandyMenuM8.Icon = System.Drawing.Icon.ExtractAssociatedIcon(DefaultIcon)
            frmSettings.chkCustomIcon.Checked = False
        End If
        ' The image that was replaced is released, and with it its file.
        If OldImage IsNot Nothing AndAlso OldImage IsNot frmSettings.picIcon.Image Then OldImage.Dispose()
        '-------------------------------------------------------------------------
        'Lock
        Lock = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Lock", "ON")

        ' The check boxes for Lock, LogOff, Uptime, Hibernate, Suspend and HideHandy are inverted:
        ' a checked box means the item is hidden. Example: Lock set to OFF checks chkLock and
        ' hides LockPCToolStripMenuItem.
        If Lock = "ON" Then
            frmSettings.chkLock.Checked = False
            LockPCToolStripMenuItem.Visible = True
        ElseIf Lock = "OFF" Then
            frmSettings.chkLock.Checked = True
            LockPCToolStripMenuItem.Visible = False
        End If
        '-------------------------------------------------------------------------
        'LogOff
        LogOff = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "LogOff", "ON")

        If LogOff = "ON" Then
            frmSettings.chkLogOff.Checked = False
            LogOffToolStripMenuItem.Visible = True
        ElseIf LogOff = "OFF" Then
            frmSettings.chkLogOff.Checked = True
            LogOffToolStripMenuItem.Visible = False
        End If
        '-------------------------------------------------------------------------
        Uptime = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Uptime", "ON")

        If Uptime = "ON" Then
            frmSettings.chkUptime.Checked = False
            UptimeToolStripMenuItem.Visible = True
        ElseIf Uptime = "OFF" Then
            frmSettings.chkUptime.Checked = True
            UptimeToolStripMenuItem.Visible = False
        End If
        '-------------------------------------------------------------------------
        'Hibernate
        Hibernate = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Hibernate", "ON")

        If Hibernate = "ON" Then
            frmSettings.chkHibernate.Checked = False
            HibernateToolStripMenuItem.Visible = True
        ElseIf Hibernate = "OFF" Then
            frmSettings.chkHibernate.Checked = True
            HibernateToolStripMenuItem.Visible = False
        End If

        '-------------------------------------------------------------------------
        'Suspend
        Suspend = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Suspend", "ON")

        If Suspend = "ON" Then
            ' Suspend drives HybridSuspendToolStripMenuItem, the item whose click runs Sleep,
            ' through chkHibSuspend.
            frmSettings.chkHibSuspend.Checked = False
            HybridSuspendToolStripMenuItem.Visible = True
        ElseIf Suspend = "OFF" Then
            frmSettings.chkHibSuspend.Checked = True
            HybridSuspendToolStripMenuItem.Visible = False
        End If

        '-------------------------------------------------------------------------
        'UserName stuff
        Username = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Username", "ON")

        ' Unlike the group above this box is not inverted: ON checks chkUserOptions and puts the
        ' user name on NameToolStripMenuItem, and OFF gives that item the text Options. The
        ' fallback ON covers first runs, because the defaults never write this value.
        If Username = "ON" Then
            frmSettings.chkUserOptions.Checked = True
            ShowUserName()
        ElseIf Username = "OFF" Then
            frmSettings.chkUserOptions.Checked = False
            NameToolStripMenuItem.Text = "Options"
        End If
        '-------------------------------------------------------------------------
        'Show Handy Shortcut Menu
        HandyShortCut = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "HideHandy", "ON")

        ' Despite its name, HideHandy set to ON shows the shortcuts submenu and
        ' ToolStripMenuItem2; OFF hides both and checks chkHideHandy.
        If HandyShortCut = "ON" Then
            frmSettings.chkHideHandy.Checked = False
            HandyShortcutsToolStripMenuItem.Visible = True
            ToolStripMenuItem2.Visible = True
        ElseIf HandyShortCut = "OFF" Then
            frmSettings.chkHideHandy.Checked = True
            HandyShortcutsToolStripMenuItem.Visible = False
            ToolStripMenuItem2.Visible = False
        End If
        '-------------------------------------------------------------------------
        'Confirm stuff
        Confirm = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Confirm", "ON")

        ' Only copied into the settings form here; each power action reads Confirm again at the
        ' moment it runs.
        If Confirm = "ON" Then
            frmSettings.chkConfirmOnOff.Checked = True
        ElseIf Confirm = "OFF" Then
            frmSettings.chkConfirmOnOff.Checked = False
        End If

        About = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "About", Install & "\About.txt")

        ' If the About file cannot be opened, the constructor fails and reader stays Nothing; the
        ' next two lines then fail as well, and txtAbout keeps its earlier text.
        reader = New System.IO.StreamReader(About)
        txtAbout.Text = reader.ReadToEnd()
        reader.Close()

        ' Reached even after earlier failures, so the icon is shown and its text set even when
        ' some settings could not be applied.
        Me.HandyMenuM8.Visible = True
        Me.HandyMenuM8.Text = "HandyMenuM8 - Logged in: " & GetUserName()

        ' Both forms are set to the same height on every call.
        Me.Height = 428
        '-------------------------------------------------------------------------
        frmSettings.Height = 428
    End Sub
#End Region

#Region "Sort The Main Menu"
    Public Sub SortMenu()
        ' The checks run in order and later ones override earlier ones. Taken together,
        ' ToolStripMenuItem1 ends up visible when NameToolStripMenuItem or UptimeToolStripMenuItem
        ' is visible, and hidden when both are hidden. Example: with name hidden and uptime
        ' visible, the first check is skipped, the second shows it and the uptime check shows it
        ' again.
        If NameToolStripMenuItem.Visible = False And UptimeToolStripMenuItem.Visible = False Then
            ToolStripMenuItem1.Visible = False
        End If

        If UptimeToolStripMenuItem.Visible = True And NameToolStripMenuItem.Visible = False Then
            ToolStripMenuItem1.Visible = True
        End If

        If NameToolStripMenuItem.Visible = True And UptimeToolStripMenuItem.Visible = True Then

        End If

        ' ToolStripMenuItem2 simply follows the visibility of the shortcuts submenu.
        If HandyShortcutsToolStripMenuItem.Visible = False Then
            ToolStripMenuItem2.Visible = False
        Else
            ToolStripMenuItem2.Visible = True
        End If

        If NameToolStripMenuItem.Visible = True Then
            ToolStripMenuItem1.Visible = True
        End If

        If UptimeToolStripMenuItem.Visible = True Then
            ToolStripMenuItem1.Visible = True
        End If

        ' ToolStripMenuItem3 is hidden only when all four power items are hidden; any one of them
        ' that is visible turns it back on in the checks that follow.
        If LockPCToolStripMenuItem.Visible = False And LogOffToolStripMenuItem.Visible = False And HibernateToolStripMenuItem.Visible = False And HybridSuspendToolStripMenuItem.Visible = False Then
            ToolStripMenuItem3.Visible = False
        End If

        If LockPCToolStripMenuItem.Visible = True Then
            ToolStripMenuItem3.Visible = True
        End If

        If LogOffToolStripMenuItem.Visible = True Then
            ToolStripMenuItem3.Visible = True
        End If

        If HibernateToolStripMenuItem.Visible = True Then
            ToolStripMenuItem3.Visible = True
        End If

        If HybridSuspendToolStripMenuItem.Visible = True Then
            ToolStripMenuItem3.Visible = True
        End If

    End Sub
#End Region

#Region "Hibernate"
    Public Sub Hibernate()
        On Error Resume Next

        Dim Confirm As String
        ' Read fresh on each call, so a changed setting applies without a restart. A Confirm value
        ' other than ON or OFF makes the method do nothing.
        Confirm = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Confirm", "ON")

        If Confirm = "ON" Then
            If MessageBox.Show("Are you sure that you want to hibernate the PC?", "HandyMenuM8 - Hibernate PC?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Shell starts shutdown /h, which hibernates at once, and does not wait for it to
                ' finish; the minimized style keeps the console window small.
                Shell("shutdown /h", AppWinStyle.MinimizedFocus)
            End If
        ElseIf Confirm = "OFF" Then
            Shell("shutdown /h", AppWinStyle.MinimizedFocus)
        End If
    End Sub
#End Region

#Region "Sleep"
    Public Sub Sleep()
        On Error Resume Next

        Dim Confirm As String
        ' Same confirmation flow as Hibernate, but the action is a direct SetSuspendState call
        ' rather than a shutdown command.
        Confirm = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Confirm", "ON")

        If Confirm = "ON" Then
            If MessageBox.Show("Are you sure that you want to Hybrid Suspend the PC?", "HandyMenuM8 - Hybrid Suspend PC?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' This is the action behind the item labelled Sleep. It suspends the PC, and
                ' Windows makes that a hybrid sleep where the power plan allows it.
                SetSuspendState(False, False, False)
            End If
        ElseIf Confirm = "OFF" Then
            SetSuspendState(False, False, False)
        End If
    End Sub
#End Region

#Region "Shutdown"
    Public Sub Shutdown()
        On Error Resume Next

        Dim Confirm As String
        Confirm = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Confirm", "ON")

        If Confirm = "ON" Then
            If MessageBox.Show("Are you sure that you want to turn off the PC?", "HandyMenuM8 - Turn off PC?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' -s shuts the PC down and -t 05 waits five seconds before it starts.
                Shell("shutdown -s -t 05", AppWinStyle.MinimizedFocus)
            End If
        ElseIf Confirm = "OFF" Then
            Shell("shutdown -s -t 05", AppWinStyle.MinimizedFocus)
        End If

    End Sub
#End Region

#Region "LogOff"
    Public Sub LogOff()
        On Error Resume Next

        Dim Confirm As String
        Confirm = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Confirm", "ON")

        If Confirm = "ON" Then
            If MessageBox.Show("Are you sure that you want to log off from Windows?", "HandyMenuM8 - Log off?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' -l logs the current user off at once.
                Shell("shutdown -l", AppWinStyle.MinimizedFocus)
            End If
        ElseIf Confirm = "OFF" Then
            Shell("shutdown -l", AppWinStyle.MinimizedFocus)
        End If

    End Sub
#End Region

#Region "Restart"
    Public Sub Reboot()
        On Error Resume Next

        Dim Confirm As String
        Confirm = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Confirm", "ON")

        If Confirm = "ON" Then
            If MessageBox.Show("Are you sure that you want to reboot Windows?", "HandyMenuM8 - Restart?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' -r restarts after the same five-second delay that Shutdown uses.
                Shell("shutdown -r -t 05", AppWinStyle.MinimizedFocus)
            End If
        ElseIf Confirm = "OFF" Then
            Shell("shutdown -r -t 05", AppWinStyle.MinimizedFocus)
        End If

    End Sub
#End Region

#Region "LockPC"
    Public Sub LockPC()
        On Error Resume Next

        Dim Confirm As String
        Confirm = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "Confirm", "ON")

        If Confirm = "ON" Then
            If MessageBox.Show("Are you sure that you want to lock the PC?", "HandyMenuM8 - Lock PC?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' LockWorkStation only requests the lock and returns; the program keeps running
                ' behind the lock screen.
                LockWorkStation()
            End If
        ElseIf Confirm = "OFF" Then
            LockWorkStation()
        End If

    End Sub
#End Region

#Region "Form Code & Move Space"
    Private Sub FrmMain_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Mouse capture is released before the built message goes to DefWndProc, so the
            ' default window procedure rather than this form handles what follows the press;
            ' picLogo_MouseDown repeats the same steps, so pressing on the logo acts like pressing
            ' on the form.
            Me.Capture = False
            Dim m As Message = Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(m)
        End If
    End Sub

    Private Sub FrmMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' A flat 3D border is drawn around the whole client area on each paint; Inflate(0, 0)
        ' leaves the rectangle unchanged.
        Dim rectForm As Rectangle = Me.ClientRectangle
        rectForm.Inflate(0, 0)
        ControlPaint.DrawBorder3D(e.Graphics, rectForm, Border3DStyle.Flat)
    End Sub

#End Region

#Region "Show Window"
    Private Sub RestoreWindow()
        On Error Resume Next

        ' Shows the form and hides the icon, the reverse of FrmMain_Resize, so only one of the two
        ' is visible at a time.
        Me.Show()
        Me.HandyMenuM8.Visible = False
        Me.WindowState = FormWindowState.Normal
        Me.Focus()
    End Sub
#End Region

#Region " On Resize "
    Private Sub FrmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next

        ' Minimizing moves the program to the icon: the icon appears and the form is hidden rather
        ' than left on the taskbar.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.HandyMenuM8.Visible = True
            Me.Hide()
        End If
    End Sub
#End Region

#Region "On Form Load"
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here: CheckRun can end the process before anything is written, and
        ' CheckSettings writes the first-run defaults and creates the settings key before
        ' BootToTheDesktop reads from it.
        CheckRun()
        CheckSettings()
        CheckOS()
        GetUpTime()
        BootToTheDesktop()
        Me.Hide()
    End Sub
#End Region

#Region "Main Menu Mouse Clicks"
    Private Sub TaskManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskManagerToolStripMenuItem.Click
        On Error Resume Next

        ' Started by its bare name; On Error Resume Next hides any failure to start it.
        Process.Start("taskmgr")
    End Sub

    Private Sub SystemInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SystemInfoToolStripMenuItem.Click
        On Error Resume Next

        ' Each Control Panel page opens through control.exe with /name followed by the page's
        ' canonical name, with a minimized window style requested.
        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.System"
        Process.Start(Control)
    End Sub

    Private Sub ProgramsAndFeaturesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramsAndFeaturesToolStripMenuItem.Click
        On Error Resume Next

        ' Started directly by file name, unlike the pages that go through control.exe.
        Process.Start("appwiz.cpl")
    End Sub

    Private Sub RegistryEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistryEditorToolStripMenuItem.Click
        On Error Resume Next

        Process.Start("regedit")
    End Sub

    Private Sub PrintersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintersToolStripMenuItem.Click
        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        ' Uses the printers argument instead of a /name page.
        Control.Arguments = "printers"
        Process.Start(Control)
    End Sub

    Private Sub FirewallToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirewallToolStripMenuItem.Click
        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "firewall.cpl"
        Process.Start(Control)
    End Sub

    Private Sub ThemesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThemesToolStripMenuItem.Click
        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.Personalization"
        Process.Start(Control)
    End Sub

    Private Sub DisplaySettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplaySettingsToolStripMenuItem.Click
        'Start & Run Gui is: desk.cpl,Settings,@Settings

        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "desk.cpl,Settings,@Settings"
        Process.Start(Control)
    End Sub

    Private Sub ActionCenterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionCenterToolStripMenuItem.Click
        'Start & Run Gui is: control.exe /name Microsoft.SecurityCenter  

        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.SecurityCenter"
        Process.Start(Control)

    End Sub

    Private Sub InternetOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetOptionsToolStripMenuItem.Click
        'Start & Run Gui is: control.exe /name Microsoft.InternetOptions

        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.InternetOptions"
        Process.Start(Control)
    End Sub

    Private Sub NetworkSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetworkSettingsToolStripMenuItem.Click
        'Start & Run Gui is: control.exe /name Microsoft.NetworkAndSharingCenter

        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.NetworkAndSharingCenter"
        Process.Start(Control)
    End Sub

    Private Sub MouseSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MouseSettingsToolStripMenuItem.Click
        'Start & Run Gui is: control.exe /name Microsoft.Mouse

        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.Mouse"
        Process.Start(Control)
    End Sub

    Private Sub KeyboardSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyboardSettingsToolStripMenuItem.Click
        'Start & Run Gui is: control.exe /name Microsoft.Keyboard

        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.Keyboard"
        Process.Start(Control)
    End Sub

    Private Sub DeviceManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeviceManagerToolStripMenuItem.Click
        'Start & Run Gui is: control.exe /name Microsoft.DeviceManager

        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.DeviceManager"
        Process.Start(Control)
    End Sub

    Private Sub WindowsUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsUpdateToolStripMenuItem.Click
        'Start & Run Gui is: control.exe /name Microsoft.WindowsUpdate

        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.WindowsUpdate"
        Process.Start(Control)
    End Sub

    Private Sub WindowsDefenderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsDefenderToolStripMenuItem.Click

        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.WindowsDefender"
        Process.Start(Control)
    End Sub

    Private Sub PerformanceInfoToolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PerformanceInfoToolsToolStripMenuItem.Click
        'Start & Run Gui is: control.exe /name Microsoft.PerformanceInformationAndTools

        On Error Resume Next

        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.PerformanceInformationAndTools"
        Process.Start(Control)
    End Sub

    Private Sub LogOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOffToolStripMenuItem.Click
        On Error Resume Next

        ' The menu handlers only forward to the power methods, which handle their own
        ' confirmation.
        LogOff()
    End Sub

    Private Sub RebootToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RebootToolStripMenuItem.Click
        On Error Resume Next

        Reboot()
    End Sub

    Private Sub ShutdownToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShutdownToolStripMenuItem.Click
        On Error Resume Next

        Shutdown()
    End Sub

    Private Sub HibernateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HibernateToolStripMenuItem.Click
        On Error Resume Next

        Hibernate()
    End Sub

    Private Sub HybridSuspendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HybridSuspendToolStripMenuItem.Click
        On Error Resume Next

        Sleep()
    End Sub
#End Region

#Region "Main Menu Show Form On Click"
    Private Sub HandyMenuM8_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HandyMenuM8.MouseClick
        On Error Resume Next

        Dim LeftClickAction As String
        ' Read on every click, so a changed setting takes effect without a restart; a value other
        ' than the three known ones does nothing.
        LeftClickAction = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "LeftClick", "Disabled")

        If e.Button = Windows.Forms.MouseButtons.Left Then

            If LeftClickAction = "ShowMainForm" Then
                RestoreWindow()
                Me.Focus()
            ElseIf LeftClickAction = "ShowPowerDLG" Then
                ' ShowDialog blocks until frmPerform closes, so the Focus call runs only after
                ' that.
                frmPerform.ShowDialog()
                frmPerform.Focus()
            ElseIf LeftClickAction = "Disabled" Then

            End If
        End If

        ' These run on each click of either button, refreshing the visibility of
        ' ToolStripMenuItem1 to 3 and the uptime text.
        SortMenu()
        GetUpTime()
    End Sub
#End Region

#Region "About and others"

    Private Sub PowerOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerOptionsToolStripMenuItem.Click
        On Error Resume Next

        'control.exe /name Microsoft.PowerOptions
        Dim Control As New ProcessStartInfo("control.exe")
        Control.WindowStyle = ProcessWindowStyle.Minimized
        Control.Arguments = "/name Microsoft.PowerOptions"
        Process.Start(Control)
    End Sub

    Private Sub ServicesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServicesToolStripMenuItem.Click
        On Error Resume Next

        ' Opened by file name, without going through control.exe.
        Process.Start("compmgmt.msc")
    End Sub

    Private Sub AboutSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutSettingsToolStripMenuItem.Click
        On Error Resume Next

        ' Shows the main form, which holds the About text loaded by CheckSettings.
        RestoreWindow()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        On Error Resume Next

        ' Same exit steps as in CheckOS: hide the icon first, then End.
        HandyMenuM8.Visible = False
        End
    End Sub

    Private Sub cmdExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        On Error Resume Next

        ' OK ends the program; Cancel, or closing the box, only puts focus back on the form.
        If MessageBox.Show("If you click here, it will exit HandyMenuM8 completely. Click the check button at the bottom to hide HandyMenuM8 and continue to use it, else click 'OK' now to exit.", "HandyMenuM8 - Attention!", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
            HandyMenuM8.Visible = False
            End
        Else
            Me.Focus()
        End If
    End Sub

    Private Sub cmdHide_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdHide.MouseDown
        On Error Resume Next

        ' Runs on MouseDown rather than Click: it hides the form, applies all settings from the
        ' registry again so the menu matches what is stored now, and then shows the icon.
        Me.Hide()
        CheckSettings()
        Me.HandyMenuM8.Visible = True
    End Sub

    Private Sub cmdSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettings.Click
        On Error Resume Next

        ' ShowDialog opens the settings form modally over this one.
        frmSettings.ShowDialog()
    End Sub

    Private Sub picLogo_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLogo.MouseDown
        If e.Button = MouseButtons.Left Then
            picLogo.Capture = False
            Dim m As Message = Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero)
            Me.DefWndProc(m)
        End If
    End Sub

    Public Function GetUserName() As String

        ' Errors jump to Err_GoTo instead of being skipped.
        On Error GoTo Err_GoTo

        If TypeOf My.User.CurrentPrincipal Is WindowsPrincipal Then

            Dim parts() As String = Split(My.User.Name, "\")
            Dim username As String = parts(1)

            Return username
        Else
            ' For any other kind of principal the name is returned whole.
            Return My.User.Name
        End If

        Exit Function

Err_GoTo:
        ' The error path labels the name item Options, and the function returns Nothing because no
        ' value was set.
        NameToolStripMenuItem.Text = "Options"
    End Function

    Private Sub LockPCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockPCToolStripMenuItem.Click
        LockPC()
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        On Error Resume Next

        Dim InstallPath As Object
        InstallPath = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", "InstallPath", Nothing)
        ' If InstallPath is missing, Nothing joined to the string gives only \handymenum8.chm; any
        ' failure to open it is skipped.
        Process.Start(InstallPath & "\handymenum8.chm")
    End Sub

    Private Sub cmdSettings_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSettings.MouseHover
        ' Hovering over a button puts its name in lblToolTips, and leaving it brings back the
        ' "......" placeholder; each button below follows the same pair of handlers.
        Me.lblToolTips.Text = "Settings"
    End Sub

    Private Sub cmdSettings_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSettings.MouseLeave
        Me.lblToolTips.Text = "......"
    End Sub

    Private Sub cmdHelp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.MouseHover
        Me.lblToolTips.Text = "Help"
    End Sub

    Private Sub cmdHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHelp.MouseLeave
        Me.lblToolTips.Text = "......"
    End Sub

    Private Sub cmdExit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseHover
        Me.lblToolTips.Text = "Exit"
    End Sub

    Private Sub cmdExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.MouseLeave
        Me.lblToolTips.Text = "......"
    End Sub

    Private Sub cmdHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHide.Click
    End Sub

    Private Sub cmdHide_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHide.MouseHover
        Me.lblToolTips.Text = "Accept and Hide"
    End Sub

    Private Sub cmdHide_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHide.MouseLeave
        Me.lblToolTips.Text = "......"
    End Sub

    Private Sub cmdFaceBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFaceBook.Click
        On Error Resume Next

        ' Passes a fixed web address to Process.Start; any failure is skipped.
        Process.Start("http://www.social.example/pages/product-page")
    End Sub

    Private Sub cmdFaceBook_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFaceBook.MouseHover
        Me.lblToolTips.Text = "Visit on Facebook"
    End Sub

    Private Sub cmdFaceBook_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFaceBook.MouseLeave
        Me.lblToolTips.Text = "......"
    End Sub

    Private Sub lblToolTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblToolTips.Click
    End Sub
#End Region

End Class
