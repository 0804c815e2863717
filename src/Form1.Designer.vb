Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MzPowerManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PowerOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.PowerPlanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuickOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TurnOffScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TurnOffBacklightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.DisableAeroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseWindowsSidebarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonCheckButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonCheckButton3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonCheckButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton
        Me.KryptonPanel6 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonBorderEdge2 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.PPlan = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.TrayOpts = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonHeader4 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.KryptonRadioButton3 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Opts = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.KryptonHeader3 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.KryptonHeader2 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.KryptonCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.KryptonCheckBox6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonComboBox3 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonCheckBox7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonNumericUpDown1 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonComboBox2 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonComboBox1 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GuageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2010SilverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.Office2007BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2007BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Office2007SilverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.SparkleOrangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SparklePurpleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SparkleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.Office2003ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProfessionalSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.KryptonPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel6.SuspendLayout()
        CType(Me.PPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PPlan.Panel.SuspendLayout()
        Me.PPlan.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.TrayOpts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TrayOpts.Panel.SuspendLayout()
        Me.TrayOpts.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Opts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Opts.Panel.SuspendLayout()
        Me.Opts.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.KryptonComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.KryptonComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.HideSelection = False
        Me.ListView1.LabelWrap = False
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(8, 38)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowGroups = False
        Me.ListView1.Size = New System.Drawing.Size(365, 123)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 0
        Me.ListView1.TileSize = New System.Drawing.Size(260, 36)
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Tile
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Select Power Plan To Switch..."
        Me.ColumnHeader1.Width = 319
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Spell Checking.png")
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.ListView2.Location = New System.Drawing.Point(48, 51)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(10, 10)
        Me.ListView2.TabIndex = 1
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 282
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MzPowerManagerToolStripMenuItem, Me.ToolStripSeparator1, Me.PowerOptionsToolStripMenuItem, Me.ToolStripSeparator4, Me.PowerPlanToolStripMenuItem, Me.QuickOptionsToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(177, 132)
        '
        'MzPowerManagerToolStripMenuItem
        '
        Me.MzPowerManagerToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Laptop_Battery
        Me.MzPowerManagerToolStripMenuItem.Name = "MzPowerManagerToolStripMenuItem"
        Me.MzPowerManagerToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.MzPowerManagerToolStripMenuItem.Text = "Gartalin Power Manager"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(173, 6)
        '
        'PowerOptionsToolStripMenuItem
        '
        Me.PowerOptionsToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Vista_Control_Panal
        Me.PowerOptionsToolStripMenuItem.Name = "PowerOptionsToolStripMenuItem"
        Me.PowerOptionsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.PowerOptionsToolStripMenuItem.Text = "Power Options"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(173, 6)
        '
        'PowerPlanToolStripMenuItem
        '
        Me.PowerPlanToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Battery
        Me.PowerPlanToolStripMenuItem.Name = "PowerPlanToolStripMenuItem"
        Me.PowerPlanToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.PowerPlanToolStripMenuItem.Text = "Power Plan"
        '
        'QuickOptionsToolStripMenuItem
        '
        Me.QuickOptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TurnOffScreenToolStripMenuItem, Me.TurnOffBacklightToolStripMenuItem, Me.ToolStripSeparator3, Me.DisableAeroToolStripMenuItem, Me.CloseWindowsSidebarToolStripMenuItem})
        Me.QuickOptionsToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Battery2
        Me.QuickOptionsToolStripMenuItem.Name = "QuickOptionsToolStripMenuItem"
        Me.QuickOptionsToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.QuickOptionsToolStripMenuItem.Text = "Quick Options"
        '
        'TurnOffScreenToolStripMenuItem
        '
        Me.TurnOffScreenToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Vista_ScreenSaver
        Me.TurnOffScreenToolStripMenuItem.Name = "TurnOffScreenToolStripMenuItem"
        Me.TurnOffScreenToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.TurnOffScreenToolStripMenuItem.Text = "Turn Off Screen"
        '
        'TurnOffBacklightToolStripMenuItem
        '
        Me.TurnOffBacklightToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Monitor
        Me.TurnOffBacklightToolStripMenuItem.Name = "TurnOffBacklightToolStripMenuItem"
        Me.TurnOffBacklightToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.TurnOffBacklightToolStripMenuItem.Text = "Turn Off Backlight"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(194, 6)
        '
        'DisableAeroToolStripMenuItem
        '
        Me.DisableAeroToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Window_Style
        Me.DisableAeroToolStripMenuItem.Name = "DisableAeroToolStripMenuItem"
        Me.DisableAeroToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.DisableAeroToolStripMenuItem.Text = "Disable Aero"
        '
        'CloseWindowsSidebarToolStripMenuItem
        '
        Me.CloseWindowsSidebarToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Remove_Item
        Me.CloseWindowsSidebarToolStripMenuItem.Name = "CloseWindowsSidebarToolStripMenuItem"
        Me.CloseWindowsSidebarToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CloseWindowsSidebarToolStripMenuItem.Text = "Close Windows Sidebar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(173, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources._Error
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.TableLayoutPanel1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonPanel6)
        Me.KryptonPanel1.Controls.Add(Me.PPlan)
        Me.KryptonPanel1.Controls.Add(Me.TrayOpts)
        Me.KryptonPanel1.Controls.Add(Me.Opts)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(599, 381)
        Me.KryptonPanel1.TabIndex = 10
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonCheckButton1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonCheckButton3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonCheckButton2, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 61)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(587, 36)
        Me.TableLayoutPanel1.TabIndex = 41
        '
        'KryptonCheckButton1
        '
        Me.KryptonCheckButton1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonCheckButton1.Location = New System.Drawing.Point(3, 3)
        Me.KryptonCheckButton1.Name = "KryptonCheckButton1"
        Me.KryptonCheckButton1.Size = New System.Drawing.Size(193, 30)
        Me.KryptonCheckButton1.TabIndex = 29
        Me.KryptonCheckButton1.Values.Image = Global.MzPowerManager.My.Resources.Resources.Battery2
        Me.KryptonCheckButton1.Values.Text = "Power Plans"
        '
        'KryptonCheckButton3
        '
        Me.KryptonCheckButton3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonCheckButton3.Location = New System.Drawing.Point(395, 3)
        Me.KryptonCheckButton3.Name = "KryptonCheckButton3"
        Me.KryptonCheckButton3.Size = New System.Drawing.Size(189, 30)
        Me.KryptonCheckButton3.TabIndex = 31
        Me.KryptonCheckButton3.Values.Image = Global.MzPowerManager.My.Resources.Resources.Repair
        Me.KryptonCheckButton3.Values.Text = "Tray Icon"
        '
        'KryptonCheckButton2
        '
        Me.KryptonCheckButton2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonCheckButton2.Location = New System.Drawing.Point(202, 3)
        Me.KryptonCheckButton2.Name = "KryptonCheckButton2"
        Me.KryptonCheckButton2.Size = New System.Drawing.Size(187, 30)
        Me.KryptonCheckButton2.TabIndex = 30
        Me.KryptonCheckButton2.Values.Image = Global.MzPowerManager.My.Resources.Resources.Control_Panel_2
        Me.KryptonCheckButton2.Values.Text = "Options"
        '
        'KryptonPanel6
        '
        Me.KryptonPanel6.Controls.Add(Me.KryptonBorderEdge2)
        Me.KryptonPanel6.Controls.Add(Me.KryptonLinkLabel1)
        Me.KryptonPanel6.Controls.Add(Me.KryptonLabel5)
        Me.KryptonPanel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonPanel6.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel6.Name = "KryptonPanel6"
        Me.KryptonPanel6.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridDataCellSheet
        Me.KryptonPanel6.Size = New System.Drawing.Size(599, 60)
        Me.KryptonPanel6.TabIndex = 40
        '
        'KryptonBorderEdge2
        '
        Me.KryptonBorderEdge2.AutoSize = False
        Me.KryptonBorderEdge2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonBorderEdge2.Location = New System.Drawing.Point(0, 59)
        Me.KryptonBorderEdge2.Name = "KryptonBorderEdge2"
        Me.KryptonBorderEdge2.Size = New System.Drawing.Size(599, 1)
        Me.KryptonBorderEdge2.Text = "KryptonBorderEdge2"
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonLinkLabel1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(493, 14)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(77, 34)
        Me.KryptonLinkLabel1.TabIndex = 100
        Me.KryptonLinkLabel1.Values.Image = Global.MzPowerManager.My.Resources.Resources.Technical_Support
        Me.KryptonLinkLabel1.Values.Text = "About"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.KryptonLabel5.Location = New System.Drawing.Point(19, 5)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(353, 50)
        Me.KryptonLabel5.TabIndex = 1
        Me.KryptonLabel5.Values.ExtraText = "Gartalin Ultimate Tools"
        Me.KryptonLabel5.Values.Image = Global.MzPowerManager.My.Resources.Resources.Laptop_Battery
        Me.KryptonLabel5.Values.Text = "Gartalin Power Manager"
        '
        'PPlan
        '
        Me.PPlan.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PPlan.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.PPlan.HeaderVisiblePrimary = False
        Me.PPlan.HeaderVisibleSecondary = False
        Me.PPlan.Location = New System.Drawing.Point(6, 100)
        Me.PPlan.Name = "PPlan"
        '
        'PPlan.Panel
        '
        Me.PPlan.Panel.Controls.Add(Me.ListView1)
        Me.PPlan.Panel.Controls.Add(Me.KryptonButton3)
        Me.PPlan.Panel.Controls.Add(Me.KryptonLabel4)
        Me.PPlan.Panel.Controls.Add(Me.KryptonButton2)
        Me.PPlan.Panel.Controls.Add(Me.KryptonButton1)
        Me.PPlan.Panel.Controls.Add(Me.KryptonButton5)
        Me.PPlan.Panel.Controls.Add(Me.KryptonButton4)
        Me.PPlan.Panel.Controls.Add(Me.ListView2)
        Me.PPlan.Panel.Controls.Add(Me.TableLayoutPanel2)
        Me.PPlan.Size = New System.Drawing.Size(587, 278)
        Me.PPlan.TabIndex = 43
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton3.Location = New System.Drawing.Point(406, 129)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(149, 34)
        Me.KryptonButton3.TabIndex = 37
        Me.KryptonButton3.Values.Image = Global.MzPowerManager.My.Resources.Resources.Vista_ScreenSaver
        Me.KryptonButton3.Values.Text = "Turn Off Screen"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(11, 7)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(156, 26)
        Me.KryptonLabel4.TabIndex = 36
        Me.KryptonLabel4.Values.Image = Global.MzPowerManager.My.Resources.Resources.Battery
        Me.KryptonLabel4.Values.Text = "Available Power Plans:"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton2.Location = New System.Drawing.Point(406, 88)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(149, 36)
        Me.KryptonButton2.TabIndex = 35
        Me.KryptonButton2.Values.Image = Global.MzPowerManager.My.Resources.Resources.Vista_Control_Panal
        Me.KryptonButton2.Values.Text = "Power Options"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton1.Location = New System.Drawing.Point(397, 39)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(167, 38)
        Me.KryptonButton1.TabIndex = 0
        Me.KryptonButton1.Values.Image = Global.MzPowerManager.My.Resources.Resources.Update
        Me.KryptonButton1.Values.Text = "Switch to Power Plan"
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton5.Location = New System.Drawing.Point(419, 236)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.Size = New System.Drawing.Size(125, 30)
        Me.KryptonButton5.TabIndex = 31
        Me.KryptonButton5.Values.Image = Global.MzPowerManager.My.Resources.Resources._Error
        Me.KryptonButton5.Values.Text = "Exit"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton4.Location = New System.Drawing.Point(414, 199)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(135, 30)
        Me.KryptonButton4.TabIndex = 30
        Me.KryptonButton4.Values.Image = Global.MzPowerManager.My.Resources.Resources.Settings_2
        Me.KryptonButton4.Values.Text = "Settings"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel2, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(8, 167)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 34.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(365, 105)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel3.Location = New System.Drawing.Point(102, 76)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(160, 20)
        Me.KryptonLabel3.TabIndex = 21
        Me.KryptonLabel3.Values.Image = Global.MzPowerManager.My.Resources.Resources.Clock_2
        Me.KryptonLabel3.Values.Text = "Battery Remaining Time: "
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel1.Location = New System.Drawing.Point(132, 8)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(101, 20)
        Me.KryptonLabel1.TabIndex = 19
        Me.KryptonLabel1.Values.Image = Global.MzPowerManager.My.Resources.Resources.Disconnect
        Me.KryptonLabel1.Values.Text = "Power Status:"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel2.Location = New System.Drawing.Point(108, 42)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(148, 20)
        Me.KryptonLabel2.TabIndex = 20
        Me.KryptonLabel2.Values.Image = Global.MzPowerManager.My.Resources.Resources.Energy
        Me.KryptonLabel2.Values.Text = "Battery Charge Status:"
        '
        'TrayOpts
        '
        Me.TrayOpts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrayOpts.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.TrayOpts.HeaderVisiblePrimary = False
        Me.TrayOpts.HeaderVisibleSecondary = False
        Me.TrayOpts.Location = New System.Drawing.Point(6, 100)
        Me.TrayOpts.Name = "TrayOpts"
        '
        'TrayOpts.Panel
        '
        Me.TrayOpts.Panel.Controls.Add(Me.KryptonHeader4)
        Me.TrayOpts.Panel.Controls.Add(Me.GroupBox4)
        Me.TrayOpts.Size = New System.Drawing.Size(587, 278)
        Me.TrayOpts.TabIndex = 44
        Me.TrayOpts.ValuesPrimary.Heading = "Gartalin Power Manager Options"
        '
        'KryptonHeader4
        '
        Me.KryptonHeader4.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader4.Location = New System.Drawing.Point(32, 14)
        Me.KryptonHeader4.Name = "KryptonHeader4"
        Me.KryptonHeader4.Size = New System.Drawing.Size(128, 22)
        Me.KryptonHeader4.TabIndex = 28
        Me.KryptonHeader4.Values.Description = ""
        Me.KryptonHeader4.Values.Heading = "Tray Icon Options:"
        Me.KryptonHeader4.Values.Image = Global.MzPowerManager.My.Resources.Resources.Window_Style
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox4.Location = New System.Drawing.Point(20, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(542, 217)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 6
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 153.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox5, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label3, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonLabel12, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonLabel11, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonLabel10, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonRadioButton1, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonRadioButton2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox1, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox2, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox3, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonRadioButton3, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.KryptonLabel6, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox4, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox6, 3, 3)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(33, 28)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(478, 169)
        Me.TableLayoutPanel3.TabIndex = 29
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox5.Location = New System.Drawing.Point(272, 139)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 39
        Me.PictureBox5.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(315, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "80"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label2.Location = New System.Drawing.Point(271, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "50"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel12.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel12.Location = New System.Drawing.Point(304, 12)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(41, 26)
        Me.KryptonLabel12.TabIndex = 34
        Me.KryptonLabel12.Values.Text = "High"
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel11.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel11.Location = New System.Drawing.Point(263, 12)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(35, 26)
        Me.KryptonLabel11.TabIndex = 33
        Me.KryptonLabel11.Values.Text = "Mid"
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel10.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel10.Location = New System.Drawing.Point(221, 12)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(36, 26)
        Me.KryptonLabel10.TabIndex = 32
        Me.KryptonLabel10.Values.Text = "Low"
        '
        'KryptonRadioButton1
        '
        Me.KryptonRadioButton1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonRadioButton1.Location = New System.Drawing.Point(3, 97)
        Me.KryptonRadioButton1.Name = "KryptonRadioButton1"
        Me.KryptonRadioButton1.Size = New System.Drawing.Size(212, 20)
        Me.KryptonRadioButton1.TabIndex = 25
        Me.KryptonRadioButton1.Values.Text = "Show Coloured Battery Percentage"
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(3, 59)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(192, 20)
        Me.KryptonRadioButton2.TabIndex = 26
        Me.KryptonRadioButton2.Values.Text = "Show Coloured Horizontal Bars"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.Location = New System.Drawing.Point(231, 61)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox2.Location = New System.Drawing.Point(272, 61)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox3.Location = New System.Drawing.Point(316, 61)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 29
        Me.PictureBox3.TabStop = False
        '
        'KryptonRadioButton3
        '
        Me.KryptonRadioButton3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonRadioButton3.Checked = True
        Me.KryptonRadioButton3.Location = New System.Drawing.Point(3, 137)
        Me.KryptonRadioButton3.Name = "KryptonRadioButton3"
        Me.KryptonRadioButton3.Size = New System.Drawing.Size(188, 20)
        Me.KryptonRadioButton3.TabIndex = 30
        Me.KryptonRadioButton3.Values.Text = "Show Gartalin Power Manager Icon"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.KryptonLabel6.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.KryptonLabel6.Location = New System.Drawing.Point(74, 12)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(69, 26)
        Me.KryptonLabel6.TabIndex = 31
        Me.KryptonLabel6.Values.Text = "Icon Type"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(229, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "20"
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox4.Location = New System.Drawing.Point(231, 139)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 38
        Me.PictureBox4.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox6.Location = New System.Drawing.Point(316, 139)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 40
        Me.PictureBox6.TabStop = False
        '
        'Opts
        '
        Me.Opts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Opts.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.Opts.HeaderVisiblePrimary = False
        Me.Opts.HeaderVisibleSecondary = False
        Me.Opts.Location = New System.Drawing.Point(6, 100)
        Me.Opts.Name = "Opts"
        '
        'Opts.Panel
        '
        Me.Opts.Panel.Controls.Add(Me.KryptonHeader3)
        Me.Opts.Panel.Controls.Add(Me.KryptonHeader2)
        Me.Opts.Panel.Controls.Add(Me.GroupBox3)
        Me.Opts.Panel.Controls.Add(Me.KryptonHeader1)
        Me.Opts.Panel.Controls.Add(Me.GroupBox2)
        Me.Opts.Panel.Controls.Add(Me.GroupBox1)
        Me.Opts.Size = New System.Drawing.Size(587, 278)
        Me.Opts.TabIndex = 42
        Me.Opts.ValuesPrimary.Heading = "Gartalin Power Manager Options"
        '
        'KryptonHeader3
        '
        Me.KryptonHeader3.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader3.Location = New System.Drawing.Point(16, 5)
        Me.KryptonHeader3.Name = "KryptonHeader3"
        Me.KryptonHeader3.Size = New System.Drawing.Size(120, 22)
        Me.KryptonHeader3.TabIndex = 37
        Me.KryptonHeader3.Values.Description = ""
        Me.KryptonHeader3.Values.Heading = "Power Plan Options:"
        Me.KryptonHeader3.Values.Image = Nothing
        '
        'KryptonHeader2
        '
        Me.KryptonHeader2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonHeader2.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader2.Location = New System.Drawing.Point(331, 156)
        Me.KryptonHeader2.Name = "KryptonHeader2"
        Me.KryptonHeader2.Size = New System.Drawing.Size(102, 22)
        Me.KryptonHeader2.TabIndex = 36
        Me.KryptonHeader2.Values.Description = ""
        Me.KryptonHeader2.Values.Heading = "General Options:"
        Me.KryptonHeader2.Values.Image = Nothing
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.KryptonCheckBox1)
        Me.GroupBox3.Controls.Add(Me.KryptonCheckBox8)
        Me.GroupBox3.Controls.Add(Me.KryptonCheckBox3)
        Me.GroupBox3.Location = New System.Drawing.Point(322, 161)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(255, 108)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        '
        'KryptonCheckBox1
        '
        Me.KryptonCheckBox1.Location = New System.Drawing.Point(11, 24)
        Me.KryptonCheckBox1.Name = "KryptonCheckBox1"
        Me.KryptonCheckBox1.Size = New System.Drawing.Size(157, 20)
        Me.KryptonCheckBox1.TabIndex = 10
        Me.KryptonCheckBox1.Values.Text = "Run at Windows StartUp"
        '
        'KryptonCheckBox8
        '
        Me.KryptonCheckBox8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonCheckBox8.Location = New System.Drawing.Point(11, 52)
        Me.KryptonCheckBox8.Name = "KryptonCheckBox8"
        Me.KryptonCheckBox8.Size = New System.Drawing.Size(109, 20)
        Me.KryptonCheckBox8.TabIndex = 27
        Me.KryptonCheckBox8.Values.Text = "Start Minimized"
        '
        'KryptonCheckBox3
        '
        Me.KryptonCheckBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonCheckBox3.Location = New System.Drawing.Point(11, 80)
        Me.KryptonCheckBox3.Name = "KryptonCheckBox3"
        Me.KryptonCheckBox3.Size = New System.Drawing.Size(172, 20)
        Me.KryptonCheckBox3.TabIndex = 29
        Me.KryptonCheckBox3.Values.Text = "On Start Check for Updates"
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonHeader1.HeaderStyle = ComponentFactory.Krypton.Toolkit.HeaderStyle.Secondary
        Me.KryptonHeader1.Location = New System.Drawing.Point(16, 156)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.Size = New System.Drawing.Size(107, 22)
        Me.KryptonHeader1.TabIndex = 34
        Me.KryptonHeader1.Values.Description = ""
        Me.KryptonHeader1.Values.Heading = "On Battery Mode:"
        Me.KryptonHeader1.Values.Image = Nothing
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.KryptonCheckBox6)
        Me.GroupBox2.Controls.Add(Me.KryptonCheckBox4)
        Me.GroupBox2.Controls.Add(Me.KryptonCheckBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 161)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(308, 108)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        '
        'KryptonCheckBox6
        '
        Me.KryptonCheckBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KryptonCheckBox6.Location = New System.Drawing.Point(11, 80)
        Me.KryptonCheckBox6.Name = "KryptonCheckBox6"
        Me.KryptonCheckBox6.Size = New System.Drawing.Size(198, 20)
        Me.KryptonCheckBox6.TabIndex = 15
        Me.KryptonCheckBox6.Values.Text = "Disable Backlight (Experimental)"
        '
        'KryptonCheckBox4
        '
        Me.KryptonCheckBox4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonCheckBox4.Location = New System.Drawing.Point(11, 52)
        Me.KryptonCheckBox4.Name = "KryptonCheckBox4"
        Me.KryptonCheckBox4.Size = New System.Drawing.Size(151, 20)
        Me.KryptonCheckBox4.TabIndex = 13
        Me.KryptonCheckBox4.Values.Text = "Close Windows Sidebar"
        '
        'KryptonCheckBox2
        '
        Me.KryptonCheckBox2.Location = New System.Drawing.Point(11, 24)
        Me.KryptonCheckBox2.Name = "KryptonCheckBox2"
        Me.KryptonCheckBox2.Size = New System.Drawing.Size(225, 20)
        Me.KryptonCheckBox2.TabIndex = 11
        Me.KryptonCheckBox2.Values.Text = "Disable Windows Aero User Interface"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(569, 141)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel6.Controls.Add(Me.KryptonComboBox3, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.KryptonCheckBox7, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.KryptonNumericUpDown1, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.KryptonLabel9, 2, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(22, 98)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(536, 30)
        Me.TableLayoutPanel6.TabIndex = 31
        '
        'KryptonComboBox3
        '
        Me.KryptonComboBox3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KryptonComboBox3.DropDownWidth = 173
        Me.KryptonComboBox3.Location = New System.Drawing.Point(304, 4)
        Me.KryptonComboBox3.Name = "KryptonComboBox3"
        Me.KryptonComboBox3.Size = New System.Drawing.Size(171, 21)
        Me.KryptonComboBox3.TabIndex = 25
        '
        'KryptonCheckBox7
        '
        Me.KryptonCheckBox7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonCheckBox7.Location = New System.Drawing.Point(3, 5)
        Me.KryptonCheckBox7.Name = "KryptonCheckBox7"
        Me.KryptonCheckBox7.Size = New System.Drawing.Size(167, 20)
        Me.KryptonCheckBox7.TabIndex = 22
        Me.KryptonCheckBox7.Values.Text = "If battery drops below (%):"
        '
        'KryptonNumericUpDown1
        '
        Me.KryptonNumericUpDown1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonNumericUpDown1.Location = New System.Drawing.Point(176, 4)
        Me.KryptonNumericUpDown1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.KryptonNumericUpDown1.Name = "KryptonNumericUpDown1"
        Me.KryptonNumericUpDown1.Size = New System.Drawing.Size(54, 22)
        Me.KryptonNumericUpDown1.TabIndex = 23
        Me.KryptonNumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.KryptonNumericUpDown1.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel9.Location = New System.Drawing.Point(236, 5)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(62, 20)
        Me.KryptonLabel9.TabIndex = 24
        Me.KryptonLabel9.Values.Text = "switch to:"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonLabel7, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonComboBox2, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonComboBox1, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.KryptonLabel8, 0, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(9, 26)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(549, 65)
        Me.TableLayoutPanel4.TabIndex = 29
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel7.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(261, 26)
        Me.KryptonLabel7.TabIndex = 25
        Me.KryptonLabel7.Values.Image = Global.MzPowerManager.My.Resources.Resources.Connect
        Me.KryptonLabel7.Values.Text = "When plugged in automatically switch to:"
        '
        'KryptonComboBox2
        '
        Me.KryptonComboBox2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KryptonComboBox2.DropDownWidth = 173
        Me.KryptonComboBox2.Location = New System.Drawing.Point(270, 38)
        Me.KryptonComboBox2.Name = "KryptonComboBox2"
        Me.KryptonComboBox2.Size = New System.Drawing.Size(218, 21)
        Me.KryptonComboBox2.TabIndex = 24
        '
        'KryptonComboBox1
        '
        Me.KryptonComboBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KryptonComboBox1.DropDownWidth = 173
        Me.KryptonComboBox1.Location = New System.Drawing.Point(270, 5)
        Me.KryptonComboBox1.Name = "KryptonComboBox1"
        Me.KryptonComboBox1.Size = New System.Drawing.Size(218, 21)
        Me.KryptonComboBox1.TabIndex = 23
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.KryptonLabel8.Location = New System.Drawing.Point(3, 35)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(242, 26)
        Me.KryptonLabel8.TabIndex = 26
        Me.KryptonLabel8.Values.Image = Global.MzPowerManager.My.Resources.Resources.Battery
        Me.KryptonLabel8.Values.Text = "On unpluggin automatically switch to:"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanToolStripMenuItem, Me.GuageToolStripMenuItem, Me.ToolStripSeparator5, Me.CheckForUpdatesToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(171, 98)
        '
        'LanToolStripMenuItem
        '
        Me.LanToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Update
        Me.LanToolStripMenuItem.Name = "LanToolStripMenuItem"
        Me.LanToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.LanToolStripMenuItem.Text = "Language"
        '
        'GuageToolStripMenuItem
        '
        Me.GuageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Office2010BlueToolStripMenuItem, Me.Office2010BlackToolStripMenuItem, Me.Office2010SilverToolStripMenuItem, Me.ToolStripSeparator9, Me.Office2007BlueToolStripMenuItem, Me.Office2007BlackToolStripMenuItem, Me.Office2007SilverToolStripMenuItem, Me.ToolStripSeparator7, Me.SparkleOrangeToolStripMenuItem, Me.SparklePurpleToolStripMenuItem, Me.SparkleToolStripMenuItem, Me.ToolStripSeparator8, Me.Office2003ToolStripMenuItem, Me.ProfessionalSystemToolStripMenuItem})
        Me.GuageToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Window_Style
        Me.GuageToolStripMenuItem.Name = "GuageToolStripMenuItem"
        Me.GuageToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.GuageToolStripMenuItem.Text = "Theme"
        '
        'Office2010BlueToolStripMenuItem
        '
        Me.Office2010BlueToolStripMenuItem.Name = "Office2010BlueToolStripMenuItem"
        Me.Office2010BlueToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2010BlueToolStripMenuItem.Text = "Office 2010 - Blue"
        '
        'Office2010BlackToolStripMenuItem
        '
        Me.Office2010BlackToolStripMenuItem.Name = "Office2010BlackToolStripMenuItem"
        Me.Office2010BlackToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2010BlackToolStripMenuItem.Text = "Office 2010 - Black"
        '
        'Office2010SilverToolStripMenuItem
        '
        Me.Office2010SilverToolStripMenuItem.Name = "Office2010SilverToolStripMenuItem"
        Me.Office2010SilverToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2010SilverToolStripMenuItem.Text = "Office 2010 - Silver"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(205, 6)
        '
        'Office2007BlueToolStripMenuItem
        '
        Me.Office2007BlueToolStripMenuItem.Name = "Office2007BlueToolStripMenuItem"
        Me.Office2007BlueToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2007BlueToolStripMenuItem.Text = "Office 2007 - Blue"
        '
        'Office2007BlackToolStripMenuItem
        '
        Me.Office2007BlackToolStripMenuItem.Name = "Office2007BlackToolStripMenuItem"
        Me.Office2007BlackToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2007BlackToolStripMenuItem.Text = "Office 2007 - Black"
        '
        'Office2007SilverToolStripMenuItem
        '
        Me.Office2007SilverToolStripMenuItem.Name = "Office2007SilverToolStripMenuItem"
        Me.Office2007SilverToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2007SilverToolStripMenuItem.Text = "Office 2007 - Silver"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(205, 6)
        '
        'SparkleOrangeToolStripMenuItem
        '
        Me.SparkleOrangeToolStripMenuItem.Name = "SparkleOrangeToolStripMenuItem"
        Me.SparkleOrangeToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SparkleOrangeToolStripMenuItem.Text = "Sparkle - Orange"
        '
        'SparklePurpleToolStripMenuItem
        '
        Me.SparklePurpleToolStripMenuItem.Name = "SparklePurpleToolStripMenuItem"
        Me.SparklePurpleToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SparklePurpleToolStripMenuItem.Text = "Sparkle - Purple"
        '
        'SparkleToolStripMenuItem
        '
        Me.SparkleToolStripMenuItem.Name = "SparkleToolStripMenuItem"
        Me.SparkleToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SparkleToolStripMenuItem.Text = "Sparkle - Blue"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(205, 6)
        '
        'Office2003ToolStripMenuItem
        '
        Me.Office2003ToolStripMenuItem.Name = "Office2003ToolStripMenuItem"
        Me.Office2003ToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.Office2003ToolStripMenuItem.Text = "Professional - Office 2003"
        '
        'ProfessionalSystemToolStripMenuItem
        '
        Me.ProfessionalSystemToolStripMenuItem.Name = "ProfessionalSystemToolStripMenuItem"
        Me.ProfessionalSystemToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ProfessionalSystemToolStripMenuItem.Text = "Professional - System"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(167, 6)
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Update1
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for updates"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = Global.MzPowerManager.My.Resources.Resources.Technical_Support
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Gartalin Power Manager"
        Me.NotifyIcon1.Visible = True
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 300000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(599, 381)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(615, 419)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gartalin Power Manager"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.KryptonPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel6.ResumeLayout(False)
        Me.KryptonPanel6.PerformLayout()
        Me.PPlan.Panel.ResumeLayout(False)
        Me.PPlan.Panel.PerformLayout()
        CType(Me.PPlan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PPlan.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TrayOpts.Panel.ResumeLayout(False)
        Me.TrayOpts.Panel.PerformLayout()
        CType(Me.TrayOpts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TrayOpts.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Opts.Panel.ResumeLayout(False)
        Me.Opts.Panel.PerformLayout()
        CType(Me.Opts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Opts.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.KryptonComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.KryptonComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
