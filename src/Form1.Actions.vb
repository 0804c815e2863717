' Keeps a tray tool that manages Windows power plans, built on the Krypton toolkit. Form1_Load
' lists plans with "powercfg /LIST" into ListView2, parses each line into ListView1 (name plus
' GUID subitem) and three combo boxes, then restores options from HKCU. Timer1_Tick, also called
' from Plan_Changed and after a language change, reads the battery status into three labels and
' the tray icon. On a mains/battery change or a low charge it calls Change_Plan with a combo box's
' name, and the ticked options toggle themes, sidebar and backlight. The shared Process object,
' loadfinished, lastLineStatus and planchanged carry state between these calls.
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub Form1_Load()

        NotifyIcon1.Icon = Me.Icon
        ' Lets a change of power source update the labels and plan at once, without waiting for
        ' Timer1.
        AddHandler Microsoft.Win32.SystemEvents.PowerModeChanged, AddressOf Plan_Changed
        KryptonComboBox1.Items.Clear()
        KryptonComboBox2.Items.Clear()
        KryptonComboBox3.Items.Clear()
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        ' Windows' GetValue gives Nothing, not the default, while the key itself is missing (the
        ' first run).
        _Language_ = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzPowerManager_Language", "English"), "English")
        ' The order matters: translation runs before the first tick because each label keeps its
        ' text before the first ":" as its caption, and plans are listed and parsed before
        ' Load_options selects saved plan names in the combo boxes they fill.
        Load_Translation(_Language_)
        Power_Plans()
        CMD_Get_GUIDS()
        GUID_Names_and_Numbers()
        Timer1_Tick()
        Load_options()
        ' Set only after Load_options, so the boxes it ticks from the registry do not write back;
        ' KryptonCheckBox1_CheckedChanged tests this flag.
        loadfinished = True
        ' Windows versions with a major number below 6 lose the options that stop and start the
        ' UxSms service and sidebar.exe.
        If New Version(My.Computer.Info.OSVersion).Major < 6 Then
            KryptonCheckBox2.Enabled = False
            KryptonCheckBox4.Enabled = False
            DisableAeroToolStripMenuItem.Enabled = False
            CloseWindowsSidebarToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub Me_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window only hides it to the tray; a logoff, shutdown or application exit
        ' closes it.
        If e.CloseReason = CloseReason.WindowsShutDown Or e.CloseReason = CloseReason.ApplicationExitCall Then Exit Sub
        ' Cancelling keeps the form, its timers and the tray icon alive.
        e.Cancel = True
        SendToTray()
    End Sub

    Private Sub Load_options()
        Dim Registrykey As Microsoft.Win32.RegistryKey
        Registrykey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", False)
        ' Only the value's presence is tested; the path it stores is not compared with the running
        ' exe.
        For Each line As String In Registrykey.GetValueNames()
            If line = "MzPowerManager" Then
                KryptonCheckBox1.Checked = True
            End If
        Next
        Registrykey.Close()
        ' Stored codes map as "0" to RadioButton3 (form icon), "1" to RadioButton2 (bitmap icons)
        ' and "2" to RadioButton1 (drawn percentage), matching the branches in Timer1_Tick; any
        ' other code checks none.
        Dim icon As String = If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Icon", "0"), "0")
        If icon = "0" Then
            KryptonRadioButton3.Checked = True
        End If
        If icon = "1" Then
            KryptonRadioButton2.Checked = True
        End If
        If icon = "2" Then
            KryptonRadioButton1.Checked = True
        End If
        ' A missing value reads as Nothing, which never equals "1", so the box stays clear.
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
            SendToTray()
            tray = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "Upd", "0") = "1" Then

            KryptonCheckBox3.Checked = True
            Try
                If tray Then
                    ' Both calls differ only in the "?" after the language, which is added when
                    ' the form was not started minimized; CheckForUpdatesToolStripMenuItem_Click
                    ' always adds it.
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
        Try
            ' A non-numeric value makes CDec throw, and a number outside the control's range makes
            ' the Value setter throw; either way the Catch keeps the designer value.
            KryptonNumericUpDown1.Value = CDec(If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "LowerVal", "30"), "30"))
        Catch
        End Try

        ' Load Plans
        Dim tPlanName As String
        Try
            tPlanName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools\MzPowerManager", "LowerPlan", "0")
            ' In VB a Nothing string equals "", so a missing value also falls to the first listed
            ' plan.
            If tPlanName = "" Or tPlanName = "0" Then
                ' With no plans listed SelectedIndex = 0 throws, and the shared Catch skips the
                ' remaining combo boxes.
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
        ' Polling starts only after every option is in place, so the first tick sees the saved
        ' plan names and thresholds.
        Timer1.Start()
    End Sub

    Private Function CheckPowerLine(ByVal Line As String) As Boolean
        Dim Cont As Boolean
        Cont = False

        Try
            ' Keeps lines with text that are neither the heading powercfg prints nor its dashed
            ' underline; a Nothing line throws inside the test and the Catch returns False.
            If Not String.IsNullOrEmpty(Line) And Line <> "Existing Power Schemes" And Not Line.Contains("---") Then
                Cont = True
            End If

        Catch ex As Exception
            Return Cont
        End Try
        Return Cont

    End Function

    Private Sub CMD_Get_GUIDS()
        ' These StartInfo settings stay on the shared Process; Change_Plan reuses them and swaps
        ' only Arguments, so this method must run first.
        Process.StartInfo.UseShellExecute = False
        Process.StartInfo.RedirectStandardOutput = True
        Process.StartInfo.RedirectStandardError = True
        Process.StartInfo.FileName = "cmd.exe"
        Process.StartInfo.Arguments = "/C " & """" & "powercfg /LIST" & """"
        Process.StartInfo.CreateNoWindow = True
        Process.Start()
        ' Reads until powercfg closes its output; only lines with ":" (the GUID lines) reach
        ' ListView2.
        Do Until Process.StandardOutput.EndOfStream
            Dim tmpLine As String = Process.StandardOutput.ReadLine
            If CheckPowerLine(tmpLine) Then
                If tmpLine.Contains(":") Then
                    ListView2.Items.Add(tmpLine)
                End If
            End If
        Loop
    End Sub

    Private Sub GUID_Names_and_Numbers()
        Dim IsActive As Boolean
        Dim parCheck As Integer
        Dim PlanName As String
        Dim GUID As String
        Dim parCheck2 As Integer
        Dim tLine, PlanItem As System.Windows.Forms.ListViewItem
        Dim Lin As String
        ' Each ListView2 line gives one ListView1 item and one entry per combo box in the same
        ' order, so index 0 is the first plan powercfg listed.
        For Each tLine In ListView2.Items
            Lin = tLine.Text
            parCheck = Lin.IndexOf("(")
            IsActive = False
            ' powercfg marks the active plan with a trailing "*".
            If Lin.EndsWith("*") Then
                IsActive = True
            End If
            parCheck2 = Lin.LastIndexOf(")") - 1
            ' Worked example: for "X: abc (Bal) *", parCheck = 7 and parCheck2 = 10, so
            ' Substring(8, 3) gives "Bal". The plan's name inside the parentheses is what lands in
            ' the item text and the combo boxes.
            PlanName = Lin.Substring(parCheck + 1, parCheck2 - parCheck).Trim(" "c)
            If Not IsActive Then
                PlanItem = ListView1.Items.Add(PlanName)
            Else
                ' Image 0 marks the active plan; Change_Plan later moves this image, the check and
                ' the selection together.
                PlanItem = ListView1.Items.Add(PlanName, 0)
                PlanItem.Selected = True
                PlanItem.Checked = True
            End If
            Dim parCheck1 As Integer = Lin.IndexOf(":")
            ' The GUID between ":" and "(" becomes the subitem. In the same example, Substring(2,
            ' 5) gives " abc ", which trims to "abc".
            GUID = Lin.Substring(parCheck1 + 1, parCheck - parCheck1 - 1).Trim(" "c)
            ' The GUID becomes SubItems(1), which Change_Plan passes to "powercfg /SETACTIVE".
            PlanItem.SubItems.Add(GUID)
            ' Combo boxes hold names only; plans are found again by text, so two plans with the
            ' same name resolve to the last one.
            KryptonComboBox1.Items.Add(PlanItem.Text)
            KryptonComboBox2.Items.Add(PlanItem.Text)
            KryptonComboBox3.Items.Add(PlanItem.Text)
        Next
    End Sub

    Private Sub Close_Monitor()
        Try
            ' For SC_MONITORPOWER, MONITOR_OFF turns the display off. 1 is low power and MONITOR_ON
            ' is on.
            SendMessage(Me.Handle, WM_SYSCOMMAND, SC_MONITORPOWER, MONITOR_OFF)
        Catch
        End Try
    End Sub

    Private Sub Close_BackLight()
        Try
            DevicePowerNotify("BKL1:", PowerState.D3, 1)
        Catch
        End Try
    End Sub

    Private Sub Disable_Themes()
        Try
            Dim ThemesService As New ServiceProcess.ServiceController("UxSms")
            ThemesService.Stop()
        Catch
        End Try
    End Sub

    Private Sub Disable_Sidebar()
        Try
            For Each prog As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName("sidebar")
                prog.Kill()
            Next
        Catch
        End Try
    End Sub

    Private Sub Open_Control_Panel()
        Try
            Shell(Environment.SystemDirectory & "\control powercfg.cpl", AppWinStyle.NormalFocus)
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

    Private Sub TrayIcon()
        KryptonCheckButton1.Checked = False
        KryptonCheckButton2.Checked = False
        KryptonCheckButton3.Checked = True
        PPlan.Visible = False
        Opts.Visible = False
        TrayOpts.Visible = True
    End Sub

    Private Sub Timer1_Tick()
        Dim line As PowerLineStatus = psBattery.PowerLineStatus
        Dim flag As BatteryFlag = psBattery.BatteryChargeStatus
        ' BatteryLifePercent is a fraction, so 0.57 becomes 57.
        p_perc = CInt(psBattery.BatteryLifePercent * 100)
        ' The words go after each label's own "...:" text, which Load_Translation may have changed.
        If line = PowerLineStatus.Online Then
            tmp_val = ching
        ElseIf line = PowerLineStatus.Offline Then
            tmp_val = unching
        Else
            tmp_val = unknwn
        End If
        ' For a label reading "Power: x", Split keeps "Power" and the new word is appended, so
        ' repeated ticks never stack old values.
        KryptonLabel1.Values.Text = KryptonLabel1.Values.Text.Split(":"c)(0) & ": " & tmp_val
        ' Unknown sets every bit, so it is tested first. Between Low and High no bit is set.
        If flag = BatteryFlag.Unknown Then
            tmp_val = unknwn
        ElseIf flag And BatteryFlag.NoSystemBattery Then
            tmp_val = states(3)
        ElseIf flag And BatteryFlag.Critical Then
            tmp_val = states(2)
        ElseIf flag And BatteryFlag.Low Then
            tmp_val = states(1)
        ElseIf flag And BatteryFlag.High Then
            tmp_val = states(0)
        Else
            tmp_val = ""
        End If
        KryptonLabel2.Values.Text = KryptonLabel2.Values.Text.Split(":"c)(0) & ": " & p_perc & "% " & tmp_val
        ' BatteryLifeRemaining is in seconds and negative while unknown, such as on mains.
        Dim remaining As Integer = psBattery.BatteryLifeRemaining
        If remaining < 0 Then
            tmp_val = unknwn
        Else
            ' For 5400 seconds: 5400 \ 3600 = 1 and (5400 Mod 3600) \ 60 = 30, giving "1 h 30
            ' min".
            tmp_val = remaining \ 3600 & " h " & (remaining Mod 3600) \ 60 & " min"
        End If
        KryptonLabel3.Values.Text = KryptonLabel3.Values.Text.Split(":"c)(0) & ": " & tmp_val

        ' lastLineStatus is Nothing at the first reading, so a start on battery switches nothing.
        If lastLineStatus IsNot Nothing AndAlso lastLineStatus <> line.ToString Then
            ' Plans and options switch only on a change from the previous reading, not on every
            ' tick.
            If line = PowerLineStatus.Online Then
                Change_Plan(KryptonComboBox1.Text)
                If KryptonCheckBox2.Checked Then Enable_Theme()
                If KryptonCheckBox4.Checked Then Run_Sidebar()
                If KryptonCheckBox6.Checked Then Backlight_ON()
            ElseIf line = PowerLineStatus.Offline Then
                Change_Plan(KryptonComboBox2.Text)
                If KryptonCheckBox2.Checked Then Disable_Themes()
                If KryptonCheckBox4.Checked Then Disable_Sidebar()
                If KryptonCheckBox6.Checked Then Close_BackLight()
            End If
        End If
        lastLineStatus = line.ToString
        ' The low battery plan is taken once a discharge; mains clears planchanged.
        If line = PowerLineStatus.Online Then
            planchanged = False
        ElseIf line = PowerLineStatus.Offline And KryptonCheckBox7.Checked And p_perc < KryptonNumericUpDown1.Value And Not planchanged Then
            Change_Plan(KryptonComboBox3.Text)
            planchanged = True
        End If

        ' Red, orange or green below 33, below 66 and above, as the Tray Icon tab shows them.
        If KryptonRadioButton1.Checked Then
            If p_perc < 33 Then
                CType(brushToUse, SolidBrush).Color = Color.Red
            ElseIf p_perc < 66 Then
                CType(brushToUse, SolidBrush).Color = Color.DarkOrange
            Else
                CType(brushToUse, SolidBrush).Color = Color.Green
            End If
            ' Clearing to transparent before drawing removes the previous number, such as "100"
            ' shrinking to "99".
            g.Clear(Color.Transparent)
            g.DrawString(p_perc.ToString, fontToUse, brushToUse, 0, 2)
            Try
                ' Each GetHicon handle must be freed by DestroyIcon, and Icon.FromHandle does not
                ' take it over, so the previous handle is freed before a new one is made.
                DestroyIcon(hIcon)
            Catch
            End Try
            hIcon = bitmapText.GetHicon
            NotifyIcon1.Icon = Icon.FromHandle(hIcon)
        ElseIf KryptonRadioButton2.Checked Then
            If p_perc < 33 Then
                ' Bitmap icons from the resources use the same 33 and 66 bounds as the drawn
                ' number.
                NotifyIcon1.Icon = My.Resources.empty
            ElseIf p_perc < 66 Then
                NotifyIcon1.Icon = My.Resources.mid
            Else
                NotifyIcon1.Icon = My.Resources.full
            End If
        Else
            NotifyIcon1.Icon = Me.Icon
        End If
    End Sub

    Private Sub NotifyHover()
        Dim tPlan As String = ""
        ' The last checked item wins; with none checked the tooltip ends in an empty plan name.
        For Each tItem As System.Windows.Forms.ListViewItem In ListView1.Items
            If tItem.Checked Then tPlan = tItem.Text
        Next
        ' NotifyIcon text takes at most 63 characters.
        ' p_perc and KryptonLabel1 hold the last tick's reading.
        NotifyIcon1.Text = Microsoft.VisualBasic.Left(p_perc & "% - " & KryptonLabel1.Values.Text & " - " & tPlan, 63)
    End Sub

    ''' <summary>
    ''' Handles SystemEvents.PowerModeChanged from Form1_Load on; Main and Plans remove it on exit.
    ''' </summary>
    Friend Sub Plan_Changed(ByVal sender As Object, ByVal e As Microsoft.Win32.PowerModeChangedEventArgs)
        ' Only StatusChange (power source or battery state) is handled; Suspend and Resume are
        ' ignored.
        If e.Mode = Microsoft.Win32.PowerModes.StatusChange Then
            Timer1_Tick()
        End If
    End Sub

    ''' <summary>
    ''' Makes the listed plan of that name the active one, with powercfg started as CMD_Get_GUIDS
    ''' starts it, and marks it in ListView1. A name that is not listed switches nothing.
    ''' </summary>
    Private Sub Change_Plan(ByVal PlanName As String)
        Dim Plan As System.Windows.Forms.ListViewItem = Nothing
        For Each tItem As System.Windows.Forms.ListViewItem In ListView1.Items
            If tItem.Text = PlanName Then Plan = tItem
        Next
        If Plan Is Nothing Then Exit Sub
        ' The GUID comes from SubItems(1), set in GUID_Names_and_Numbers.
        Process.StartInfo.Arguments = "/C " & """" & "powercfg /SETACTIVE " & Plan.SubItems(1).Text & """"
        Process.Start()
        ' Output is read to the end before WaitForExit, so a full output pipe cannot block
        ' powercfg while this thread waits.
        Process.StandardOutput.ReadToEnd()
        Process.WaitForExit()
        ' A nonzero exit code leaves the list marks as they were, so ListView1 keeps showing the
        ' plan that was last set.
        If Process.ExitCode <> 0 Then Exit Sub
        For Each tItem As System.Windows.Forms.ListViewItem In ListView1.Items
            ' Exactly one item ends up checked, selected and marked with image 0.
            tItem.Checked = tItem Is Plan
            tItem.Selected = tItem.Checked
            tItem.ImageIndex = If(tItem.Checked, 0, -1)
        Next
    End Sub

    Private Sub KryptonButton1_Click()
        ' The plan is taken from the selection, not from the checkboxes.
        If ListView1.SelectedItems.Count = 0 Then
            MsgBox("Select a power plan to switch to.", MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        Change_Plan(ListView1.SelectedItems(0).Text)
    End Sub

    Private Sub ContextMenuStrip1_Opening()
        ' Rebuilt on each opening so the submenu mirrors ListView1's plans and the active check.
        PowerPlanToolStripMenuItem.DropDownItems.Clear()
        For Each tItem As System.Windows.Forms.ListViewItem In ListView1.Items
            CType(PowerPlanToolStripMenuItem.DropDownItems.Add(tItem.Text), ToolStripMenuItem).Checked = tItem.Checked
        Next
    End Sub

    Private Sub Change_Plan_toolstrip(ByVal sender As ToolStripMenuItem, ByVal e As ToolStripItemClickedEventArgs)
        ' The item text is a plan name from ListView1, so Change_Plan finds it by text.
        Change_Plan(e.ClickedItem.Text)
    End Sub

    Private Sub KryptonButton2_Click()
        Open_Control_Panel()
    End Sub

    Private Sub PowerOptionsToolStripMenuItem_Click()
        Open_Control_Panel()
    End Sub

    Private Sub SendToTray()
        Me.Hide()
        ' From Form1_Load (Start Minimized) the Show that raised Load shows the form after it, so
        ' it is hidden again once that Show is done.
        Me.BeginInvoke(New MethodInvoker(AddressOf Hide))
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick()
        ' Show alone would leave a minimized window minimized, so the state is reset and the form
        ' brought to the front.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    ''' <summary>
    ''' Main is the application's main form: closing it saves the options in me_close and ends the
    ''' program, which closing Form1 never does.
    ''' </summary>
    Private Sub Exit_App()
        Main.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click()
        Exit_App()
    End Sub

    Private Sub KryptonButton3_Click()
        Close_Monitor()
    End Sub

    Private Sub Timer2_Tick()
        Try
            ' EmptyWorkingSet trims the process's working set; its pages are read back as they are
            ' used.
            EmptyWorkingSet(System.Diagnostics.Process.GetCurrentProcess.Handle)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Run at Windows StartUp. Load_options ticks the box from the Run key before loadfinished is
    ''' set, so only the user's own ticks write it.
    ''' </summary>
    Private Sub KryptonCheckBox1_CheckedChanged()
        If Not loadfinished Then Exit Sub
        If KryptonCheckBox1.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "MzPowerManager", Application.ExecutablePath)
        Else
            ' DeleteValue with False does not throw when the value is already gone.
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue("MzPowerManager", False)
        End If
    End Sub

    Private Sub ContextMenuStrip2_Opening()
        LanToolStripMenuItem.DropDownItems.Clear()
        ' Each XML file in Languages becomes a menu entry named after the file, and the current
        ' language is checked.
        For Each tFile As String In IO.Directory.GetFiles(Application.StartupPath & "\Languages", "*.xml")
            Dim tLanguage As String = IO.Path.GetFileNameWithoutExtension(tFile)
            CType(LanToolStripMenuItem.DropDownItems.Add(tLanguage), ToolStripMenuItem).Checked = (tLanguage = _Language_)
        Next
    End Sub

    ''' <summary>
    ''' Languages\(language).xml beside the exe names controls and menu items by Name, with their
    ''' texts, and holds unknwn, ching, unching and the four states in order. A language with no
    ''' file leaves the texts as they are.
    ''' </summary>
    Private Sub Load_Translation(ByVal Language As String)
        Dim tPath As String = Application.StartupPath & "\Languages\" & Language & ".xml"
        If Not IO.File.Exists(tPath) Then Exit Sub
        ' xmlDoc is a shared field, reloaded on each call.
        xmlDoc.Load(tPath)
        Dim tState As Integer = 0
        ' Each "states" node fills the next slot of states, so their order in the file gives their
        ' meaning in Timer1_Tick (0 high, 1 low, 2 critical, 3 no battery).
        For Each tNode As XmlNode In xmlDoc.DocumentElement.ChildNodes
            Select Case tNode.Name
                Case "unknwn"
                    unknwn = tNode.InnerText
                Case "ching"
                    ching = tNode.InnerText
                Case "unching"
                    unching = tNode.InnerText
                Case "states"
                    states(tState) = tNode.InnerText
                    tState += 1
                Case Else
                    ' tControl is typed Object, so Values is resolved at run time; headers take
                    ' the text as Heading, other controls as Text.
                    For Each tControl As Object In Me.Controls.Find(tNode.Name, True)
                        If TypeOf tControl Is KryptonHeader Then
                            tControl.Values.Heading = tNode.InnerText
                        Else
                            tControl.Values.Text = tNode.InnerText
                        End If
                    Next
                    ' Menu items are not in Me.Controls, so both context menus are searched by
                    ' name as well.
                    For Each tMenu As ContextMenuStrip In {ContextMenuStrip1, ContextMenuStrip2}
                        For Each tItem As ToolStripItem In tMenu.Items.Find(tNode.Name, True)
                            tItem.Text = tNode.InnerText
                        Next
                    Next
            End Select
        Next
    End Sub

    Private Sub LanToolStripMenuItem_Click(ByVal sender As ToolStripMenuItem, ByVal e As ToolStripItemClickedEventArgs)
        ' The clicked text is a file name from ContextMenuStrip2_Opening, so it names an existing
        ' language file.
        _Language_ = e.ClickedItem.Text
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzPowerManager_Language", _Language_)
        Load_Translation(_Language_)
        ' Load_Translation resets the label texts, and the tick appends the current readings again
        ' with the new words.
        Timer1_Tick()
    End Sub

    Private Sub Change_Theme(ByVal sender As ToolStripMenuItem, ByVal e As ToolStripItemClickedEventArgs)
        ' Chosen by the item's Name, not its Text, so translated menu texts still match; an
        ' unknown name leaves the palette unchanged.
        Select Case e.ClickedItem.Name
            Case "Office2010BlueToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Blue
            Case "Office2010BlackToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Black
            Case "Office2010SilverToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2010Silver
            Case "Office2007BlueToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Blue
            Case "Office2007BlackToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Black
            Case "Office2007SilverToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Silver
            Case "SparkleOrangeToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparkleOrange
            Case "SparklePurpleToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparklePurple
            Case "SparkleToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparkleBlue
            Case "Office2003ToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalOffice2003
            Case "ProfessionalSystemToolStripMenuItem"
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalSystem
        End Select
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click()
        Try
            Shell(Application.StartupPath & "\MzUltimateToolsUpdater.exe -" & Application.ProductName & " -" & Application.ProductVersion & " -" & _Language_ & "?", AppWinStyle.Hide)
        Catch
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click()
        ' The menu item's text, possibly translated, is used as the title.
        MsgBox(Application.ProductName & " " & Application.ProductVersion & vbCrLf & Application.CompanyName, MsgBoxStyle.Information, AboutToolStripMenuItem.Text)
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked()
        AboutToolStripMenuItem_Click()
    End Sub

End Class
