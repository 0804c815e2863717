''' <summary>
''' The power scheme watch. Main calls RemovePlanChangedHandler on exit ("Removing EventHandler").
''' </summary>
Public Class Plans

    ''' <summary>
    ''' Removes Form1.Plan_Changed, which Form1_Load added to SystemEvents.PowerModeChanged. A
    ''' handler left on that shared event keeps Form1 reachable.
    ''' </summary>
    Public Sub RemovePlanChangedHandler()
        RemoveHandler Microsoft.Win32.SystemEvents.PowerModeChanged, AddressOf Form1.Plan_Changed
    End Sub

End Class
