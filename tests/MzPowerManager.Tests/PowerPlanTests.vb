''' <summary>
''' Checks the power-plan list and the tray's plan menu against powercfg, whose state file
''' ActiveScheme reads for the scheme marked active. Each test starts from the base class's three
''' default schemes with Balanced active. It then switches through the Switch button
''' (KryptonButton1) or a tray menu item and compares powercfg's active scheme with the names
''' checked in ListView1. All three combo boxes are expected to offer the same three names in list
''' order.
''' </summary>
Public Class PowerPlanTests
    Inherits ProgramTest

    <Fact>
    Public Sub Start_lists_the_schemes_with_the_active_one_checked()
        Dim form As Form1 = Start()

        Dim names As String() = {"Balanced", "High performance", "Power saver"}
        Assert.True(form.Visible)
        Assert.True(form.PPlan.Visible)
        Assert.Equal(names, form.ListView1.Items.Cast(Of ListViewItem).Select(Function(item) item.Text))
        ' Items(2) is Power saver, and its second column is expected to hold that scheme's GUID
        ' rather than a name.
        Assert.Equal("a1841308-3541-4fab-bc81-f71556f20b4a", form.ListView1.Items(2).SubItems(1).Text)
        Assert.Equal({"Balanced"}, CheckedPlans(form))
        For Each combo As ComboBox In {form.KryptonComboBox1, form.KryptonComboBox2, form.KryptonComboBox3}
            Assert.Equal(names, combo.Items.Cast(Of String))
        Next
    End Sub

    <Fact>
    Public Sub Switch_button_makes_the_selected_plan_active()
        Dim form As Form1 = Start()

        form.ListView1.Items(2).Selected = True
        form.KryptonButton1.PerformClick()

        Assert.Equal("Power saver", ActiveScheme())
        Assert.Equal({"Power saver"}, CheckedPlans(form))
        ' After the switch the list is expected to keep Power saver as its only selected item, not
        ' just move the check mark.
        Assert.Equal({form.ListView1.Items(2)}, form.ListView1.SelectedItems.Cast(Of ListViewItem))
    End Sub

    <Fact>
    Public Sub Switch_button_without_a_selection_says_so_and_switches_nothing()
        Dim form As Form1 = Start()
        form.ListView1.SelectedItems.Clear()

        Assert.NotNull(Dialog(Sub() form.KryptonButton1.PerformClick()))
        Assert.Equal("Balanced", ActiveScheme())
    End Sub

    <Fact>
    Public Sub A_refused_switch_leaves_the_list_as_it_was()
        Dim form As Form1 = Start()
        ' Rewrites the state so that only Balanced exists, so High performance, selected next, is
        ' no longer a scheme powercfg knows, and the switch is expected to fail without moving the
        ' check.
        File.WriteAllText(Environment.GetEnvironmentVariable("POWERCFG_STATE"), "381b4222-f694-41f0-9685-ff5bb260df2e  (Balanced) *" & vbLf)

        form.ListView1.Items(1).Selected = True
        form.KryptonButton1.PerformClick()

        Assert.Equal({"Balanced"}, CheckedPlans(form))
    End Sub

    <Fact>
    Public Sub Tray_menu_lists_the_plans_and_switches_to_the_clicked_one()
        Dim form As Form1 = Start()

        ' The plan sub-items are read only after the menu is shown, which is when they are
        ' expected to reflect the current schemes and checks.
        form.ContextMenuStrip1.Show(form, Point.Empty)
        Dim items = form.PowerPlanToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem).ToArray
        Assert.Equal({"Balanced", "High performance", "Power saver"}, items.Select(Function(item) item.Text))
        Assert.Equal({True, False, False}, items.Select(Function(item) item.Checked))

        items(1).PerformClick()
        form.ContextMenuStrip1.Close()

        Assert.Equal("High performance", ActiveScheme())
        Assert.Equal({"High performance"}, CheckedPlans(form))
    End Sub

End Class
