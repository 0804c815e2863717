''' <summary>
''' Covers the window's life and its start-up options: saving on Exit and restoring on the next
''' start, hiding on close, the second-instance check, starting minimised, the tab buttons, the Run
''' value and ending the sidebar process. A restart is simulated by clearing the My.Forms default
''' instances, which the base class also does after each test. The next Start then builds fresh
''' forms that load from the registry. Other processes are made by copying /bin/sleep under the
''' process name the test needs.
''' </summary>
Public Class WindowTests
    Inherits ProgramTest

    <Fact>
    Public Sub Exit_saves_the_options_and_a_new_start_restores_them()
        Dim form As Form1 = Start()
        form.KryptonRadioButton1.Checked = True
        form.KryptonComboBox1.SelectedItem = "High performance"
        form.KryptonComboBox2.SelectedItem = "Power saver"
        form.KryptonComboBox3.SelectedItem = "High performance"
        form.KryptonNumericUpDown1.Value = 15
        ' Only these four boxes are set, so KryptonCheckBox8 and KryptonCheckBox3 must come back
        ' unticked, and a restore that ticked every box would fail.
        For Each box As CheckBox In {form.KryptonCheckBox2, form.KryptonCheckBox4, form.KryptonCheckBox6, form.KryptonCheckBox7}
            box.Checked = True
        Next

        ' KryptonButton5 is Exit. Afterwards Main is expected to be hidden or disposed, and the
        ' options are expected to be in the registry already, read here before any restart.
        form.KryptonButton5.PerformClick()
        Assert.True(Global.MzPowerManager.My.MyProject.Forms.Main.IsDisposed OrElse Not Global.MzPowerManager.My.MyProject.Forms.Main.Visible)
        Assert.Equal(2, Registry.GetValue(OptionsKey, "Icon", Nothing))
        ' Clearing the default instance makes Start build a new Form1, which can show the values
        ' only by loading them. Main comes back because a disposed default instance is replaced on
        ' access.
        Global.MzPowerManager.My.MyProject.Forms.Form1 = Nothing
        form = Start()

        Assert.True(form.KryptonRadioButton1.Checked)
        Assert.Equal({"High performance", "Power saver", "High performance"}, {form.KryptonComboBox1.Text, form.KryptonComboBox2.Text, form.KryptonComboBox3.Text})
        Assert.Equal(15, form.KryptonNumericUpDown1.Value)
        Assert.Equal({True, True, True, True, False, False}, {form.KryptonCheckBox2.Checked, form.KryptonCheckBox4.Checked, form.KryptonCheckBox6.Checked, form.KryptonCheckBox7.Checked, form.KryptonCheckBox8.Checked, form.KryptonCheckBox3.Checked})
    End Sub

    <Fact>
    Public Sub Closing_hides_the_window_and_the_tray_brings_it_back()
        Dim form As Form1 = Start()

        ' Close is expected to hide the form without disposing it, so the tray icon can bring the
        ' same instance back.
        form.Close()
        Assert.False(form.Visible)
        Assert.False(form.IsDisposed)
        Raise(form.NotifyIcon1, "OnMouseDoubleClick")
        Assert.True(form.Visible)

        form.Close()
        ' The tray menu item must also restore a normal window state, not only make the form
        ' visible.
        form.MzPowerManagerToolStripMenuItem.PerformClick()
        Assert.True(form.Visible)
        Assert.Equal(FormWindowState.Normal, form.WindowState)

        Dim logoff As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        ' Unlike the user's close above, a close for Windows shutdown must not be cancelled, or
        ' the form would hold up the shutdown.
        GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {logoff})
        Assert.False(logoff.Cancel)
    End Sub

    <Fact>
    Public Sub A_second_start_closes_itself_and_keeps_the_saved_options()
        ' Saved before the second start to show that closing early does not overwrite it with the
        ' form's defaults.
        Registry.SetValue(OptionsKey, "LowerVal", 15)
        ' A running process of this one's name, as the first instance is to a second start.
        Dim twin As String = Path.Combine(Path.GetTempPath, Process.GetCurrentProcess.ProcessName)
        File.Copy("/bin/sleep", twin, True)
        Dim running As Process = Process.Start(twin, "60")
        Try
            Dim main As Main = Global.MzPowerManager.My.MyProject.Forms.Main
            ' Windows makes the handle before Load, so that Close raises FormClosing; Mono then
            ' throws from Show, as a second ./start shows.
            Dim handle As IntPtr = main.Handle
            Try
                main.Show()
            Catch ex As ObjectDisposedException
            End Try

            ' The second start is expected to dispose Main rather than keep running.
            Assert.True(main.IsDisposed)
            Assert.Equal(15, Registry.GetValue(OptionsKey, "LowerVal", Nothing))
        Finally
            running.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Start_minimized_starts_in_the_tray()
        ' Mini set to 1 is the start-minimised option, shown as KryptonCheckBox8.
        Registry.SetValue(OptionsKey, "Mini", 1)

        Dim form As Form1 = Start()
        ' Lets any work queued during start-up run before Visible is read.
        Application.DoEvents()

        Assert.True(form.KryptonCheckBox8.Checked)
        Assert.False(form.Visible)
    End Sub

    <Fact>
    Public Sub Tab_buttons_show_one_panel_each()
        Dim form As Form1 = Start()

        Click(form.KryptonCheckButton3)
        Assert.Equal({False, False, True}, {form.PPlan.Visible, form.Opts.Visible, form.TrayOpts.Visible})
        ' The tab buttons act as a group, so checking one unchecks the others.
        Assert.Equal({False, False, True}, {form.KryptonCheckButton1.Checked, form.KryptonCheckButton2.Checked, form.KryptonCheckButton3.Checked})
        Click(form.KryptonCheckButton2)
        Assert.Equal({False, True, False}, {form.PPlan.Visible, form.Opts.Visible, form.TrayOpts.Visible})
    End Sub

    <Fact>
    Public Sub Run_at_startup_writes_and_deletes_the_run_value()
        Dim form As Form1 = Start()

        ' Ticking writes the executable path as the Run value and unticking deletes it at once,
        ' with no save step.
        form.KryptonCheckBox1.Checked = True
        Assert.Equal(Application.ExecutablePath, Registry.GetValue(RunKey, "MzPowerManager", Nothing))
        form.KryptonCheckBox1.Checked = False
        Assert.Null(Registry.GetValue(RunKey, "MzPowerManager", Nothing))
    End Sub

    <Fact>
    Public Sub Start_ticks_run_at_startup_from_the_run_value_without_writing_it()
        ' An existing Run value, even one pointing elsewhere, ticks the box on start, and loading
        ' must not overwrite it with this program's path.
        Registry.SetValue(RunKey, "MzPowerManager", "elsewhere")

        Dim form As Form1 = Start()

        Assert.True(form.KryptonCheckBox1.Checked)
        Assert.Equal("elsewhere", Registry.GetValue(RunKey, "MzPowerManager", Nothing))
    End Sub

    <Fact>
    Public Sub Close_windows_sidebar_ends_the_sidebar_process()
        ' A sleeping copy named sidebar is started, and WaitForExit gives the menu item five
        ' seconds to end it.
        Dim sidebar As String = Path.Combine(Path.GetTempPath, "sidebar")
        File.Copy("/bin/sleep", sidebar, True)
        Dim running As Process = Process.Start(sidebar, "60")
        Dim form As Form1 = Start()

        form.CloseWindowsSidebarToolStripMenuItem.PerformClick()

        Assert.True(running.WaitForExit(5000))
    End Sub

End Class
