Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts from a clean registry, the stand-in powercfg's three default schemes and no
''' battery file (mains, no battery), and starts the program as its own start does.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Const RunKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
    Protected Const OptionsKey As String = "HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager"

    Protected Sub New()
        Registry.CurrentUser.DeleteSubKeyTree("Software\Gartalin Ultimate Tools", False)
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue("MzPowerManager", False)
        File.Delete(Environment.GetEnvironmentVariable("MZ_BATTERY_FILE"))
        File.Delete(Environment.GetEnvironmentVariable("POWERCFG_STATE"))
    End Sub

    ''' <summary>Shows Main, the main form, whose Load hides it and shows Form1.</summary>
    Protected Shared Function Start() As Form1
        Global.MzPowerManager.My.MyProject.Forms.Main.Show()
        Return Global.MzPowerManager.My.MyProject.Forms.Form1
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.MzPowerManager.My.MyProject.Forms.Form1 = Nothing
        Global.MzPowerManager.My.MyProject.Forms.Main = Nothing
    End Sub

    Protected Shared Sub Battery(ByVal reading As String)
        File.WriteAllText(Environment.GetEnvironmentVariable("MZ_BATTERY_FILE"), reading)
    End Sub

    ''' <summary>The stand-in powercfg's active scheme.</summary>
    Protected Shared Function ActiveScheme() As String
        Return Text.RegularExpressions.Regex.Match(File.ReadAllText(Environment.GetEnvironmentVariable("POWERCFG_STATE")), "\(([^)]*)\) \*").Groups(1).Value
    End Function

    ''' <summary>The names of ListView1's checked plans.</summary>
    Protected Shared Function CheckedPlans(ByVal form As Form1) As String()
        Return form.ListView1.Items.Cast(Of ListViewItem).Where(Function(item) item.Checked).Select(Function(item) item.Text).ToArray
    End Function

    ''' <summary>What Timer1 does every five seconds.</summary>
    Protected Shared Sub Tick(ByVal form As Form1)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.Timer1, {EventArgs.Empty})
    End Sub

    ''' <summary>A click on a control that has no PerformClick.</summary>
    Protected Shared Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    Protected Shared Sub Raise(ByVal icon As NotifyIcon, ByVal method As String)
        GetType(NotifyIcon).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(icon, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
    End Sub

    ''' <summary>
    ''' Runs action and closes the message box it shows (Mono's MessageBoxForm); returns its caption
    ''' and text, or Nothing when none was shown.
    ''' </summary>
    Protected Shared Function Dialog(ByVal action As Action) As String
        Dim shown As String = Nothing
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick,
                Sub()
                    Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.Name = "MessageBoxForm")
                    If box Is Nothing Then Return
                    shown = box.Text & ": " & box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                    box.Close()
                End Sub
            closer.Start()
            action()
        End Using
        Return shown
    End Function

End Class
