Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Security.Principal
Imports System.Threading
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs on a thread of its own: My.Forms keeps one set of default forms per thread, so
''' the program's forms start new, and HKCU\Software\HandyMenuM8 is emptied first.
''' </summary>
Friend Module Fresh

    Public ReadOnly Property Forms As HandyMenuM8.My.MyProject.MyForms
        Get
            Return HandyMenuM8.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(body As Action)
        Registry.CurrentUser.DeleteSubKeyTree("Software\HandyMenuM8", False)
        File.WriteAllText(Environment.GetEnvironmentVariable("STUB_LOG"), "")
        Dim failure As Exception = Nothing
        Dim worker As New Thread(
            Sub()
                ' As My.Application does with AuthenticationMode.Windows.
                Thread.CurrentPrincipal = New WindowsPrincipal(WindowsIdentity.GetCurrent())
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    Forms.frmPerform = Nothing
                    Forms.frmSettings = Nothing
                    Forms.FrmMain = Nothing
                End Try
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        Assert.True(worker.Join(60000), "the test did not end within a minute")
        If failure IsNot Nothing Then
            ExceptionDispatchInfo.Capture(failure).Throw()
        End If
    End Sub

    ''' <summary>This shows FrmMain as My.Application does, so its Load runs.</summary>
    Public Function Start() As HandyMenuM8.FrmMain
        Forms.FrmMain.Show()
        Application.DoEvents()
        Return Forms.FrmMain
    End Function

    ''' <summary>This raises a control's MouseDown as a press of the left button does.</summary>
    Public Sub PressOn(target As Control)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    ''' <summary>This waits for the stand-ins to write the lines, as Shell starts them and goes on.</summary>
    Public Function Records(count As Integer) As String()
        Dim lines() As String = {}
        For tries = 1 To 50
            lines = File.ReadAllLines(Environment.GetEnvironmentVariable("STUB_LOG"))
            If lines.Length >= count Then
                Exit For
            End If
            Threading.Thread.Sleep(100)
        Next
        Array.Sort(lines, StringComparer.Ordinal)
        Return lines
    End Function

    Public Sub SetSetting(name As String, value As String)
        Registry.SetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", name, value)
    End Sub

    Public Function Setting(name As String) As Object
        Return Registry.GetValue("HKEY_CURRENT_USER\Software\HandyMenuM8", name, Nothing)
    End Function
End Module
