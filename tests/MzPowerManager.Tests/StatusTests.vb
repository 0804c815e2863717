''' <summary>
''' Drives the battery reading through the base class's Battery file and Tick, which does the
''' five-second timer's work. It then checks the plan switches, status labels, tray icon and tooltip
''' that follow. Unplugging is seen on a tick, while plugging in is seen through Plan_Changed with a
''' StatusChange event, and a Resume event changes nothing. KryptonComboBox1 to 3 hold the
''' plugged-in, battery and low-battery plans, and KryptonCheckBox7 turns the low-battery switch on.
''' </summary>
Public Class StatusTests
    Inherits ProgramTest

    ''' <summary>
    ''' One StatusChange argument is shared by the tests, as its contents never change.
    ''' </summary>
    Private Shared ReadOnly StatusChange As New PowerModeChangedEventArgs(PowerModes.StatusChange)

    <Fact>
    Public Sub Unplugging_and_plugging_switch_to_their_plans()
        Dim form As Form1 = Start()
        form.KryptonComboBox1.SelectedItem = "High performance"
        form.KryptonComboBox2.SelectedItem = "Power saver"

        Battery("Offline 80 3600")
        Tick(form)
        Assert.Equal("Power saver", ActiveScheme())

        Battery("Online 80 -1")
        ' Resume is expected to be ignored even with the line back online, so the scheme changes
        ' only at the StatusChange below.
        form.Plan_Changed(Nothing, New PowerModeChangedEventArgs(PowerModes.Resume))
        Assert.Equal("Power saver", ActiveScheme())
        form.Plan_Changed(Nothing, StatusChange)
        Assert.Equal("High performance", ActiveScheme())
        Assert.Equal({"High performance"}, CheckedPlans(form))
    End Sub

    <Fact>
    Public Sub Low_battery_switches_once_a_discharge_when_ticked()
        Dim form As Form1 = Start()
        form.KryptonComboBox3.SelectedItem = "Power saver"
        Battery("Offline 25 1800")
        Tick(form)
        ' With KryptonCheckBox7 off, 25% on battery does not switch to the low-battery plan.
        Assert.Equal("Balanced", ActiveScheme())

        form.KryptonCheckBox7.Checked = True
        Tick(form)
        Assert.Equal("Power saver", ActiveScheme())
        ' Switches back by hand with Balanced's GUID. The next tick must leave it alone, because
        ' the low-battery switch happens once per discharge.
        Process.Start("powercfg", "/SETACTIVE 381b4222-f694-41f0-9685-ff5bb260df2e").WaitForExit()
        Tick(form)
        Assert.Equal("Balanced", ActiveScheme())

        ' A tick on mains ends the discharge, so unplugging again at 25% switches once more.
        Battery("Online 25 -1")
        Tick(form)
        Battery("Offline 25 1800")
        Tick(form)
        Assert.Equal("Power saver", ActiveScheme())
    End Sub

    <Fact>
    Public Sub Labels_show_the_power_line_charge_and_time_left()
        Dim form As Form1 = Start()
        Assert.Equal("Power Status: Plugged in", form.KryptonLabel1.Values.Text)
        ' With no battery file the program reports mains, 100% and no battery, and -1 seconds
        ' reads as Unknown.
        Assert.Equal("Battery Charge Status: 100% No battery", form.KryptonLabel2.Values.Text)
        Assert.Equal("Battery Remaining Time: Unknown", form.KryptonLabel3.Values.Text)

        Battery("Offline 25 5400")
        Tick(form)
        Assert.Equal("Power Status: On battery", form.KryptonLabel1.Values.Text)
        Assert.Equal("Battery Charge Status: 25% Low", form.KryptonLabel2.Values.Text)
        ' 5400 seconds is 90 minutes, shown as 1 h 30 min, and 25 is below 33, so the charge reads
        ' Low.
        Assert.Equal("Battery Remaining Time: 1 h 30 min", form.KryptonLabel3.Values.Text)

        Battery("Offline 3 300")
        Tick(form)
        ' 3 is below 5, so Critical is shown rather than Low.
        Assert.Equal("Battery Charge Status: 3% Critical", form.KryptonLabel2.Values.Text)
    End Sub

    <Fact>
    Public Sub Tray_icon_follows_the_chosen_icon_type()
        Dim form As Form1 = Start()
        Battery("Offline 25 5400")

        form.KryptonRadioButton1.Checked = True
        Tick(form)
        Dim drawn As Bitmap = form.NotifyIcon1.Icon.ToBitmap
        Dim pixels = From x In Enumerable.Range(0, 16) From y In Enumerable.Range(0, 16) Select drawn.GetPixel(x, y)
        ' The icon drawn for KryptonRadioButton1 is expected to hold strongly red pixels at 25% on
        ' battery.
        Assert.Contains(pixels, Function(pixel) pixel.R > 200 AndAlso pixel.G < 50 AndAlso pixel.A > 0)

        form.KryptonRadioButton2.Checked = True
        Tick(form)
        ' KryptonRadioButton2 gives an icon other than the form's, and KryptonRadioButton3 gives
        ' the form's own icon object.
        Assert.NotSame(form.Icon, form.NotifyIcon1.Icon)
        form.KryptonRadioButton3.Checked = True
        Tick(form)
        Assert.Same(form.Icon, form.NotifyIcon1.Icon)
    End Sub

    <Fact>
    Public Sub Tooltip_tells_charge_status_and_plan()
        Dim form As Form1 = Start()
        Battery("Offline 25 5400")
        Tick(form)

        ' The tooltip is expected to refresh on mouse movement over the icon, joining percent,
        ' line status and active plan.
        Raise(form.NotifyIcon1, "OnMouseMove")

        Assert.Equal("25% - Power Status: On battery - Balanced", form.NotifyIcon1.Text)
    End Sub

End Class
