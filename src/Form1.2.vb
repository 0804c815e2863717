Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub Form1_Load()

        NotifyIcon1.Icon = Me.Icon
        AddHandler Microsoft.Win32.SystemEvents.PowerModeChanged, AddressOf MonitorOffHandler
        KryptonComboBox1.Items.Clear()
        KryptonComboBox2.Items.Clear()
        KryptonComboBox3.Items.Clear()
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        _Language_ = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzPowerManager_Language", "English")
        Load_Translation(_Language_)
        ' Order matters. CMD_Get_GUIDS fills ListView2, the next call parses it into ListView1 and
        ' the three combo boxes, and Load_options needs those items to restore saved selections.
        Power_Plans()
        CMD_Get_GUIDS()
        GUID_Names_and_Numbers()
        Timer1_Tick()
        Load_options()
        ' Set only after the saved options have been applied to the controls.
        loadfinished = True
        ' Major version 6 and above is Vista or later. The Aero and sidebar options are disabled
        ' below that.
        If New Version(My.Computer.Info.OSVersion).Major < 6 Then
            KryptonCheckBox2.Enabled = False
            KryptonCheckBox4.Enabled = False
            DisableAeroToolStripMenuItem.Enabled = False
            CloseWindowsSidebarToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        ' Closing the window never exits the program; it only hides it to the tray.
        e.Cancel = True
        SendToTray()
    End Sub

    Private Sub Load_options()
        Dim Registrykey As Microsoft.Win32.RegistryKey
        Registrykey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", False)
        For Each line As String In Registrykey.GetValueNames()
            If line = "MzPowerManager" Then
                KryptonCheckBox1.Checked = True
            End If
        Next
        Dim icon As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Icon", "0")
        ' Stored values "0", "1" and "2" map to radio buttons 3, 2 and 1 in reverse order. Any
        ' other value leaves all three unchecked.
        If icon = "0" Then
            KryptonRadioButton3.Checked = True
        End If
        If icon = "1" Then
            KryptonRadioButton2.Checked = True
        End If
        If icon = "2" Then
            KryptonRadioButton1.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Aero", "0") = "1" Then
            KryptonCheckBox2.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Sidebar", "0") = "1" Then
            KryptonCheckBox4.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "BackLight", "0") = "1" Then
            KryptonCheckBox6.Checked = True
        End If
        Dim tray As Boolean = False
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Mini", "0") = "1" Then
            KryptonCheckBox8.Checked = True
            ' The window is hidden before the updater is launched. The tray flag records this for
            ' the updater call below.
            SendToTray()
            tray = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Upd", "0") = "1" Then

            KryptonCheckBox3.Checked = True
            Try
                If tray Then
                    ' The only difference between the two calls is a trailing "?" on the language
                    ' argument, added when the window was not started minimised.
                    Shell(Application.StartupPath & "\MzUltimateToolsUpdater.exe -" & Application.ProductName & " -" & Application.ProductVersion & " -" & _Language_, AppWinStyle.Hide)
                Else
                    Shell(Application.StartupPath & "\MzUltimateToolsUpdater.exe -" & Application.ProductName & " -" & Application.ProductVersion & " -" & _Language_ & "?", AppWinStyle.Hide)
                End If
            Catch
            End Try
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "LowerThan", "0") = "1" Then
            KryptonCheckBox7.Checked = True
        End If
        ' A non-numeric or out-of-range stored value throws and is ignored, so the control keeps
        ' its current value.
        Try
            KryptonNumericUpDown1.Value = CDec(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "LowerVal", "30"))
        Catch
        End Try

        ' Load Plans
        Dim tPlanName As String
        ' One Try covers all three plans. If no plans were parsed, SelectedIndex = 0 throws and
        ' the remaining plans are not restored.
        Try
            tPlanName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "LowerPlan", "0")
            ' An empty or "0" value means no plan was saved, so the first listed plan is used.
            If tPlanName = "" Or tPlanName = "0" Then
                KryptonComboBox3.SelectedIndex = 0
            Else
                KryptonComboBox3.Text = tPlanName
            End If
            tPlanName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Plug", "0")
            If tPlanName = "" Or tPlanName = "0" Then
                KryptonComboBox1.SelectedIndex = 0
            Else
                KryptonComboBox1.Text = tPlanName
            End If
            tPlanName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "UnPlug", "0")
            If tPlanName = "" Or tPlanName = "0" Then
                KryptonComboBox2.SelectedIndex = 0
            Else
                KryptonComboBox2.Text = tPlanName
            End If
        Catch
        End Try
        ' Started last, once the combo boxes hold their restored plans.
        Timer1.Start()
    End Sub

    Private Function CheckPowerLine(ByVal Line As String) As Boolean
        Dim Cont As Boolean
        Cont = False

        Try
            ' "And" does not short-circuit, so a Nothing line still reaches Line.Contains and
            ' throws. The Catch then returns False, so the line is still rejected.
            If Not String.IsNullOrEmpty(Line) And Line <> "Existing Power Schemes" And Not Line.Contains("---") Then
                Cont = True
            End If

        Catch ex As Exception
            Return Cont
        End Try
        Return Cont

    End Function

    Private Sub CMD_Get_GUIDS()
        Process.StartInfo.UseShellExecute = False
        Process.StartInfo.RedirectStandardOutput = True
        Process.StartInfo.RedirectStandardError = True
        Process.StartInfo.FileName = "cmd.exe"
        Process.StartInfo.Arguments = "/C " & """" & "powercfg /LIST" & """"
        Process.StartInfo.CreateNoWindow = True
        Process.Start()
        Do Until Process.StandardOutput.EndOfStream
            Dim tmpLine As String = Process.StandardOutput.ReadLine
            If CheckPowerLine(tmpLine) Then
                ' Only scheme rows contain ":". This drops any remaining non-scheme text that
                ' passed the header and separator filter.
                If tmpLine.Contains(":") Then
                    ListView2.Items.Add(tmpLine)
                End If
            End If
        Loop
    End Sub

    Private Sub GUID_Names_and_Numbers()
        Dim AnyCaseAsSelected As Boolean
        Dim parCheck As Integer
        Dim GUID As String
        Dim LName As String
        Dim parCheck2 As Integer
        Dim MyLen As Integer
        Dim tLine, ItePLan As System.Windows.Forms.ListViewItem
        Dim Lin As String
        For Each tLine In ListView2.Items
            Lin = tLine.Text
            MyLen = tLine.Text.Length
            parCheck = Lin.IndexOf("(")
            AnyCaseAsSelected = False
            ' A trailing "*" marks the active scheme in the listing, so only that row is
            ' pre-selected and checked.
            If Lin.EndsWith("*") Then
                AnyCaseAsSelected = True
            End If
            parCheck2 = Lin.LastIndexOf(")") - 1
            ' Worked example: for "X: abc (Bal) *", parCheck = 7 and parCheck2 = 10, so
            ' Substring(8, 3) gives "Bal". The text inside the parentheses is what lands in the
            ' item text and the combo boxes, despite the variable's name.
            Dim result As String = Lin.Substring(parCheck + 1, parCheck2 - parCheck)
            Dim charsToTrim As Char() = {" "c}
            GUID = result.Trim(charsToTrim)
            If Not AnyCaseAsSelected Then
                ItePLan = ListView1.Items.Add(GUID)
            Else
                ItePLan = ListView1.Items.Add(GUID, 0)
                ItePLan.Selected = True
                ItePLan.Checked = True
            End If
            Dim parCheck1 As Integer = Lin.IndexOf(":")
            ' The text between ":" and "(" becomes the subitem. In the same example, Substring(2,
            ' 5) gives " abc ", which trims to "abc".
            Dim result1 As String = Lin.Substring(parCheck1 + 1, parCheck - parCheck1 - 1)
            charsToTrim = {" "c}
            LName = result1.Trim(charsToTrim)
            ItePLan.SubItems.Add(LName)
            KryptonComboBox1.Items.Add(ItePLan.Text)
            KryptonComboBox2.Items.Add(ItePLan.Text)
            KryptonComboBox3.Items.Add(ItePLan.Text)
        Next
    End Sub

    Private Sub Close_Monitor()
        Try
            ' For SC_MONITORPOWER, lParam 2 turns the display off. 1 is low power and -1 is on.
            SendMessage(Me.Handle, WM_SYSCOMMAND, SC_MONITORPOWER, 2)
        Catch
        End Try
    End Sub

    Private Sub Close_BackLight()
        Try
            ' D3 is the device's off state and D0 is full power. Backlight_ON reverses this call.
            DevicePowerNotify("BKL1:", PowerState.D3, 1)
        Catch
        End Try
    End Sub

    Private Sub Disable_Themes()
        Try
            ' UxSms is the Desktop Window Manager session service. Stopping it turns Aero off, and
            ' Enable_Theme starts it again.
            Dim ThemesService As New ServiceProcess.ServiceController("UxSms")
            ThemesService.Stop()
        Catch
        End Try
    End Sub

    Private Sub Disable_Sidebar()
        Try
            ' The first process that cannot be killed ends the loop, and the remaining ones keep
            ' running.
            For Each prog As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("sidebar")
                prog.Kill()
            Next
        Catch
        End Try
    End Sub

    Private Sub Open_Control_Panel()
        Try
            Shell(Environment.SystemDirectory.ToString & "\control powercfg.cpl", AppWinStyle.NormalFocus)
        Catch
        End Try
    End Sub

    Private Sub Run_Sidebar()
        Try
            Shell(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Windows Sidebar\sidebar.exe", AppWinStyle.Hide)
        Catch
        End Try
    End Sub

    Private Sub Backlight_ON()
        Try
            DevicePowerNotify("BKL1:", PowerState.D0, 1)
        Catch
        End Try
    End Sub

    Private Sub Enable_Theme()
        Try
            Dim ThemesService As New ServiceProcess.ServiceController("UxSms")
            ThemesService.Start()
        Catch
        End Try
    End Sub

    Private Sub Power_Plans()
        ' The three check buttons act as tabs, and exactly one panel is visible at a time.
        KryptonCheckButton1.Checked = True
        KryptonCheckButton2.Checked = False
        KryptonCheckButton3.Checked = False
        PPlan.Visible = True
        Opts.Visible = False
        TrayOpts.Visible = False
    End Sub

    Private Sub Opts_Panel()
        KryptonCheckButton1.Checked = False
        KryptonCheckButton2.Checked = True
        KryptonCheckButton3.Checked = False
        PPlan.Visible = False
        Opts.Visible = True
        TrayOpts.Visible = False
    End Sub

End Class
