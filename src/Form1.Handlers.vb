' Connects the form's buttons, tray icon, context menus, timers and Load event to Form1's working
' methods through Handles clauses, and declares a battery-flag enum and a device-power-state enum.
' Most handlers discard sender and e and call a parameterless method. The three drop-down handlers
' pass on the parent menu item, cast from sender, together with the event args that carry the
' clicked child item. The tray double-click and the MzPowerManager menu item both call
' NotifyIcon1_MouseDoubleClick, so they do the same thing. Handles clauses bind only to controls
' declared WithEvents, so the wiring follows whatever control objects the designer assigns to
' those fields.
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "CheckState (Battery)"
    ''' <summary>
    ''' The values match the battery flags Windows reports in its system power status, and a Byte
    ''' holds every one of them in 0–255. Flags can combine: for example, 9 is High (1) plus
    ''' Charging (8), so test them with And. Unknown (255) has every bit set and would pass any And
    ''' test, so check it by equality first.
    ''' </summary>
    Public Enum BatteryFlag As Byte
        ''' <summary>
        ''' 128 is the top bit of the byte, which lies outside the four status bits.
        ''' </summary>
        NoSystemBattery = 128

        High = 1

        Low = 2

        Critical = 4

        Charging = 8

        Unknown = 255
    End Enum
#End Region

    ''' <summary>
    ''' The values run consecutively from -1 to 5, and the two outer members bracket D0 to D4, so a
    ''' named device state lies strictly between PwrDeviceUnspecified and PwrDeviceMaximum.
    ''' </summary>
    Private Enum PowerState As Integer
        PwrDeviceUnspecified = -1
        D0 = 0
        D1 = 1
        D2 = 2
        D3 = 3
        D4 = 4
        PwrDeviceMaximum = 5
    End Enum

#Region "OSD"
    Private Sub KryptonCheckButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckButton3.Click
        TrayIcon()
    End Sub
#End Region

    Private Sub KryptonCheckButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckButton2.Click
        Opts_Panel()
    End Sub

    Private Sub KryptonCheckButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckButton1.Click
        Power_Plans()
    End Sub

    ''' <summary>
    ''' e is not passed on, so ContextMenuStrip1_Opening cannot cancel the menu through it; the same
    ''' holds for the ContextMenuStrip2 handler further down.
    ''' </summary>
    Private Sub ContextMenuStrip1_OpeningHandler(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ContextMenuStrip1_Opening()
    End Sub

    Private Sub PowerPlanToolStripMenuItem_DropDownItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles PowerPlanToolStripMenuItem.DropDownItemClicked
        ' For DropDownItemClicked, sender is the item that owns the drop-down, not the entry
        ' picked; e.ClickedItem identifies the entry. The cast requires PowerPlanToolStripMenuItem
        ' to be a ToolStripMenuItem, otherwise it throws InvalidCastException.
        Change_Plan_toolstrip(CType(sender, ToolStripMenuItem), e)
    End Sub

    Private Sub PowerOptionsToolStripMenuItem_ClickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles PowerOptionsToolStripMenuItem.Click
        PowerOptionsToolStripMenuItem_Click()
    End Sub

    Private Sub ExitToolStripMenuItem_ClickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        ExitToolStripMenuItem_Click()
    End Sub

    Private Sub KryptonLinkLabel1_LinkClickedHandler(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonLinkLabel1.LinkClicked
        KryptonLinkLabel1_LinkClicked()
    End Sub

    Private Sub KryptonButton5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton5.Click
        Exit_App()
    End Sub

    Private Sub KryptonButton2_ClickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton2.Click
        KryptonButton2_Click()
    End Sub

    Private Sub KryptonButton1_ClickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton1.Click
        KryptonButton1_Click()
    End Sub

    Private Sub KryptonButton3_ClickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton3.Click
        KryptonButton3_Click()
    End Sub

    Private Sub LanToolStripMenuItem_DropDownItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles LanToolStripMenuItem.DropDownItemClicked
        ' Same pattern as the power plan menu: the LAN parent item goes first and the clicked
        ' child arrives in e.ClickedItem.
        LanToolStripMenuItem_Click(CType(sender, ToolStripMenuItem), e)
    End Sub

    Private Sub GuageToolStripMenuItem_DropDownItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles GuageToolStripMenuItem.DropDownItemClicked
        ' Change_Theme gets the gauge parent item as its first argument and must read the chosen
        ' theme entry from e.ClickedItem.
        Change_Theme(CType(sender, ToolStripMenuItem), e)
    End Sub

    Private Sub AboutToolStripMenuItem_ClickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutToolStripMenuItem_Click()
    End Sub

    Private Sub NotifyIcon1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles NotifyIcon1.MouseMove
        NotifyHover()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClickHandler(ByVal sender As Object, ByVal e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        NotifyIcon1_MouseDoubleClick()
    End Sub

    Private Sub Timer2_TickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles Timer2.Tick
        Timer2_Tick()
    End Sub

    Private Sub Form1_LoadHandler(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Form1_Load()
    End Sub

    Private Sub Timer1_TickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1_Tick()
    End Sub

    Private Sub MzPowerManagerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MzPowerManagerToolStripMenuItem.Click
        ' Reuses the tray double-click routine, so opening from the menu and from the icon behave
        ' identically.
        NotifyIcon1_MouseDoubleClick()
    End Sub

    Private Sub TurnOffScreenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TurnOffScreenToolStripMenuItem.Click
        Close_Monitor()
    End Sub

    Private Sub TurnOffBacklightToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TurnOffBacklightToolStripMenuItem.Click
        Close_BackLight()
    End Sub

    Private Sub DisableAeroToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DisableAeroToolStripMenuItem.Click
        Disable_Themes()
    End Sub

    Private Sub CloseWindowsSidebarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseWindowsSidebarToolStripMenuItem.Click
        Disable_Sidebar()
    End Sub

    Private Sub KryptonCheckBox1_CheckedChangedHandler(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckBox1.CheckedChanged
        KryptonCheckBox1_CheckedChanged()
    End Sub

    ''' <summary>
    ''' The Settings button opens ContextMenuStrip2 just under itself.
    ''' </summary>
    Private Sub KryptonButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonButton4.Click
        ' The offsets are in KryptonButton4's own client coordinates, so (0, Height) is its
        ' bottom-left corner.
        ContextMenuStrip2.Show(KryptonButton4, 0, KryptonButton4.Height)
    End Sub

    Private Sub ContextMenuStrip2_OpeningHandler(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening
        ContextMenuStrip2_Opening()
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_ClickHandler(ByVal sender As Object, ByVal e As EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        CheckForUpdatesToolStripMenuItem_Click()
    End Sub

End Class
