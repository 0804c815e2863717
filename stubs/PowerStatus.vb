' Stand-in for the battery (a device): Windows Forms' SystemInformation.PowerStatus, which throws
' under Mono on X11. Built into the program where the OS is not Windows; in namespace
' MzPowerManager it binds before System.Windows.Forms. Each property reads the file named by the
' environment variable MZ_BATTERY_FILE, one line "<line status> <percent> <seconds left>", e.g.
' "Offline 25 5400" (-1 seconds: unknown). No file means a machine on mains with no battery.

Public Class SystemInformation

    Public Shared ReadOnly Property PowerStatus() As PowerStatus
        Get
            Return New PowerStatus
        End Get
    End Property

End Class

Public Class PowerStatus

    ''' <summary>The file's three fields, or Nothing when there is no battery.</summary>
    Private Function Reading() As String()
        Dim path As String = Environment.GetEnvironmentVariable("MZ_BATTERY_FILE")
        If String.IsNullOrEmpty(path) OrElse Not IO.File.Exists(path) Then Return Nothing
        Return IO.File.ReadAllText(path).Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Public ReadOnly Property PowerLineStatus() As PowerLineStatus
        Get
            Dim fields As String() = Reading()
            If fields Is Nothing Then Return PowerLineStatus.Online
            Return [Enum].Parse(GetType(PowerLineStatus), fields(0), True)
        End Get
    End Property

    ''' <summary>0 to 1, as Windows gives it; 1 with no battery.</summary>
    Public ReadOnly Property BatteryLifePercent() As Single
        Get
            Dim fields As String() = Reading()
            If fields Is Nothing Then Return 1
            Return CInt(fields(1)) / 100
        End Get
    End Property

    ''' <summary>Seconds left, or -1 when unknown.</summary>
    Public ReadOnly Property BatteryLifeRemaining() As Integer
        Get
            Dim fields As String() = Reading()
            If fields Is Nothing Then Return -1
            Return CInt(fields(2))
        End Get
    End Property

    ''' <summary>
    ''' As Windows works it out: High above 66 percent, Low below 33, Critical below 5, and
    ''' Charging while on mains below 100.
    ''' </summary>
    Public ReadOnly Property BatteryChargeStatus() As BatteryChargeStatus
        Get
            Dim fields As String() = Reading()
            If fields Is Nothing Then Return BatteryChargeStatus.NoSystemBattery
            Dim percent As Integer = CInt(fields(1))
            Dim status As BatteryChargeStatus = 0
            If percent > 66 Then
                status = BatteryChargeStatus.High
            ElseIf percent < 5 Then
                status = BatteryChargeStatus.Critical
            ElseIf percent < 33 Then
                status = BatteryChargeStatus.Low
            End If
            If PowerLineStatus = PowerLineStatus.Online AndAlso percent < 100 Then
                status = status Or BatteryChargeStatus.Charging
            End If
            Return status
        End Get
    End Property

End Class
