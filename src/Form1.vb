' Declares the main form's controls, native Windows entry points and shared fields for a
' Krypton-styled window with a tray icon, a timer, theme menu items and battery readings. The
' drawing fields set up a 16x16 bitmap with a Graphics bound to it, a red brush and a 9-pixel
' font, so text can be drawn into an icon-sized image whose handle is kept in hIcon. psBattery
' keeps the PowerStatus object obtained when the form is constructed. The constructor runs
' InitializeComponent first, and Dispose releases the components container before the base form
' disposes.
#Region " Imports "

Imports System.Xml
Imports System.ServiceProcess
Imports ComponentFactory.Krypton.Toolkit

Imports System.Runtime.InteropServices
Imports System.Threading

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonRadioButton3 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Office2007BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SparkleOrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparklePurpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparkleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Office2003ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessionalSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MzPowerManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    ''' <summary>
    ''' ExactSpelling stops the runtime from looking for another suffix, so the ANSI entry point
    ''' SendMessageA is bound as named; SetLastError lets Marshal.GetLastWin32Error read the failure
    ''' code after a call.
    ''' </summary>
    <DllImport("user32", EntryPoint:="SendMessageA", CharSet:=CharSet.Ansi, SetLastError:=true, ExactSpelling:=true)> _
    Private Shared Function SendMessage (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function
    
    #Region "Api Declarations - Need to be proc only"

    ''' <summary>
    ''' With WM_SYSCOMMAND as the message and SC_MONITORPOWER as wParam, lParam -1 asks for the
    ''' display to power on and 2 asks for it to power off.
    ''' </summary>
    Private Const MONITOR_ON As Long = -1
    Private Const MONITOR_OFF As Long = 2
    Private Const SC_MONITORPOWER As Long = &HF170


    Private Const WM_SYSCOMMAND As Integer = &H112

    <DllImport("coredll", EntryPoint:="DevicePowerNotify")> _
    Private Shared Function DevicePowerNotify(ByVal pvDevice As String, ByVal deviceState As PowerState, ByVal DeviceFlags As Int32) As Object
    End Function


    Private Declare Function FreeLibrary Lib "kernel32" (ByVal ModuleHandle As Integer) As Integer
    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As Integer) As Integer

    ''' <summary>
    ''' Given a process handle, EmptyWorkingSet asks Windows to trim that process's working set, so
    ''' pages are released from memory until they are touched again.
    ''' </summary>
    Declare Function EmptyWorkingSet Lib "psapi.dll" Alias _
      "EmptyWorkingSet" (ByVal hProcess As Integer) As Integer

    #End Region

    #Region "Public Variables"

    ''' <summary>
    ''' Field initializers run in declaration order, so bitmapText already exists when g is created
    ''' from it, and anything drawn through g lands in that 16x16 bitmap.
    ''' </summary>
    Private fontToUse As New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Pixel)
    Private brushToUse As Brush = New SolidBrush(Color.Red)
    Private bitmapText As New Bitmap(16, 16)
    Private g As Graphics = Graphics.FromImage(bitmapText)
    ''' <summary>
    ''' DestroyIcon, declared above, is the call that releases an icon handle of this kind once it
    ''' is no longer shown.
    ''' </summary>
    Private hIcon As IntPtr
    Private Process As New Process
    ''' <summary>
    ''' Holds the reference taken at construction rather than fetching SystemInformation.PowerStatus
    ''' again on each read.
    ''' </summary>
    Private psBattery As PowerStatus = SystemInformation.PowerStatus
    Private lastLineStatus As String
    Private tmp_val As String
    Private p_perc As Integer
    Private static_icon As Integer
    Dim loadfinished As Boolean
    Dim chdupd As Boolean
    Dim planchanged As Boolean
    Dim iconme As Boolean
    Public _Language_ As String
    Dim xmlDoc As New XmlDocument
    Dim unknwn ,ching,unching As String
    ''' <summary>
    ''' VB array bounds are inclusive, so states(3) has four slots, indices 0 through 3.
    ''' </summary>
    Dim states (3) As String
    
    
    #End Region

    ''' <summary>
    ''' InitializeComponent must run before any control field above is used, since those fields stay
    ''' Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed members are
            ' left alone; components can also be Nothing when no component needed the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
