''' <summary>
''' Acts as a hidden launcher: on load it raises its own priority boost and counts processes with
''' its own name to refuse a second copy; otherwise it shows Form1 with the tray icon set from the
''' form's icon. On closing, me_close saves Form1's options as HKEY_CURRENT_USER values, detaches
''' power-change handlers and hides the tray icon. Both methods reach Form1 through its default
''' instance, so the options saved at close come from the same form shown at load. The duplicate
''' path detaches FormClosing before closing, so only the instance that showed Form1 writes
''' settings.
''' </summary>
Public Class Main

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '// Hides this main form

        MyBase.Hide()

        ' Lets Windows temporarily raise this process's priority when its window takes the
        ' foreground.
        Diagnostics.Process.GetCurrentProcess.PriorityBoostEnabled = True

        ' The list includes this process itself, so one other running copy gives a length of 2 and
        ' triggers the close. A copy started from an executable with a different name is not
        ' counted.
        Dim allPs As Diagnostics.Process() = Diagnostics.Process.GetProcessesByName _
    (Diagnostics.Process.GetCurrentProcess.ProcessName)

        '// If there is another instance and running, close
        If allPs.Length > 1 Then

            ' Closing still raises FormClosing; me_close must not save this duplicate's unloaded
            ' Form1 over the running instance's options.
            RemoveHandler MyBase.FormClosing, AddressOf Main_FormClosing
            Me.Close()

        Else

            '// Else start form1
            Form1.NotifyIcon1.Icon = Form1.Icon
            ' Form1 is the Visual Basic default instance, the same object me_close later reads the
            ' settings from.
            Form1.Show()

            ' A missing Mini value returns the default "0", so Form1 is activated only after a
            ' save has stored 1 from KryptonCheckBox8. The stored DWord is compared with the
            ' string "1" through late-bound conversion.
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Mini", "0") = "1" Then

                Form1.Activate()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Each Try block stands alone. If a write in the large middle block throws, every later write
    ''' in that block and the RemovePlanChangedHandler call are skipped, but the handler removal and
    ''' icon hiding still run.
    ''' </summary>
    Private Sub me_close()

        '// Save Settings
        Try

            ' Icon records which of the radio buttons is checked: RadioButton1 gives 2,
            ' RadioButton2 gives 1, and neither gives 0. The DWord kind makes the registry API
            ' convert each string to a number.
            If Form1.KryptonRadioButton1.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Icon", "2", Microsoft.Win32.RegistryValueKind.DWord)

            ElseIf Form1.KryptonRadioButton2.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Icon", "1", Microsoft.Win32.RegistryValueKind.DWord)

            Else

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Icon", "0", Microsoft.Win32.RegistryValueKind.DWord)

            End If

        Catch : End Try

        Try

            If Form1.KryptonCheckBox7.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "LowerThan", "1", Microsoft.Win32.RegistryValueKind.DWord)

            Else

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "LowerThan", "0", Microsoft.Win32.RegistryValueKind.DWord)

            End If

            ' LowerVal takes the decimal spinner value as a DWord and is written again further
            ' down with the same value.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "LowerVal", Form1.KryptonNumericUpDown1.Value, Microsoft.Win32.RegistryValueKind.DWord)
            ' With no value kind given, the combo box text is stored as a registry string; Plug
            ' and UnPlug below are saved the same way.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "LowerPlan", Form1.KryptonComboBox3.Text)

            '// Aero
            If Form1.KryptonCheckBox2.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Aero", "1", Microsoft.Win32.RegistryValueKind.DWord)

            Else

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Aero", "0", Microsoft.Win32.RegistryValueKind.DWord)

            End If

            '// SideBar
            If Form1.KryptonCheckBox4.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Sidebar", "1", Microsoft.Win32.RegistryValueKind.DWord)

            Else

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Sidebar", "0", Microsoft.Win32.RegistryValueKind.DWord)

            End If

            '// BackLight
            If Form1.KryptonCheckBox6.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "BackLight", "1", Microsoft.Win32.RegistryValueKind.DWord)

            Else

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "BackLight", "0", Microsoft.Win32.RegistryValueKind.DWord)

            End If

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Plug", Form1.KryptonComboBox1.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "UnPlug", Form1.KryptonComboBox2.Text)


            '// Start Mini
            If Form1.KryptonCheckBox8.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Mini", "1", Microsoft.Win32.RegistryValueKind.DWord)

            Else

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Mini", "0", Microsoft.Win32.RegistryValueKind.DWord)

            End If

            '// CheckUpdates
            If Form1.KryptonCheckBox3.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Upd", "1", Microsoft.Win32.RegistryValueKind.DWord)

            Else

                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Upd", "0", Microsoft.Win32.RegistryValueKind.DWord)

            End If

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "LowerVal", Form1.KryptonNumericUpDown1.Value, Microsoft.Win32.RegistryValueKind.DWord)

            '// Removing EventHandler
            Dim powerPlans As New Plans
            ' A fresh Plans object is created only for this call.
            powerPlans.RemovePlanChangedHandler()

        Catch : End Try

        '// Remove plan_changed handler
        Try

            ' PowerModeChanged is a static event, so a handler left attached keeps Form1
            ' referenced and keeps being called after closing. Removing a handler that was never
            ' added does nothing.
            RemoveHandler Microsoft.Win32.SystemEvents.PowerModeChanged, AddressOf Form1.Plan_Changed

        Catch : End Try

        '// Hide notifyicon
        Form1.NotifyIcon1.Visible = False

    End Sub


    ''' <summary>
    ''' This runs for every close reason but the duplicate-instance close in Main_Load.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Settings are saved here, before closing completes, while Form1's controls still hold the
        ' user's choices.
        me_close()

    End Sub

End Class
