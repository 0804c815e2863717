' Stand-in for the Krypton toolkit (namespace ComponentFactory.Krypton.Toolkit), which no package
' registry here serves. It holds only the types and members that MzPowerManager's forms use, each
' built on the nearest Windows Forms control: a control shows its Values text and image, a header
' group shows its Panel and the controls in it, and setting KryptonManager.GlobalPaletteMode
' recolours the open Krypton forms with one colour set a mode.
Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteModeManager
        ProfessionalSystem
        ProfessionalOffice2003
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2010Blue
        Office2010Silver
        Office2010Black
        SparkleBlue
        SparkleOrange
        SparklePurple
    End Enum

    Public Enum HeaderStyle
        Primary
        Secondary
    End Enum

    Public Enum LabelStyle
        NormalControl
        BoldControl
        BoldPanel
        TitleControl
    End Enum

    Public Enum PaletteBackStyle
        PanelClient
        GridDataCellSheet
    End Enum

    ''' <summary>
    ''' The texts and the image of a control. Each change is shown on the owner at once: Text (a
    ''' header's Heading) with ExtraText on a second line, and the image before the text.
    ''' </summary>
    Public Class ContentValues
        Private ReadOnly _owner As Control
        Private _text As String = ""
        Private _extraText As String = ""
        Private _image As Image

        Friend Sub New(ByVal owner As Control)
            _owner = owner
        End Sub

        Public Property Text() As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                ShowValues()
            End Set
        End Property

        Public Property ExtraText() As String
            Get
                Return _extraText
            End Get
            Set(ByVal value As String)
                _extraText = value
                ShowValues()
            End Set
        End Property

        Public Property Heading() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ''' <summary>
        ''' Description is kept but never drawn, while Krypton headers draw it beside the heading.
        ''' </summary>
        Public Property Description() As String = ""

        Public Property Image() As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                ShowValues()
            End Set
        End Property

        Private Sub ShowValues()
            _owner.Text = If(String.IsNullOrEmpty(_extraText), _text, _text & Environment.NewLine & _extraText)
            If TypeOf _owner Is ButtonBase Then
                CType(_owner, ButtonBase).Image = _image
            ElseIf TypeOf _owner Is Label Then
                CType(_owner, Label).Image = _image
                _owner.Padding = New Padding(If(_image Is Nothing, 0, _image.Width + 2), 0, 0, 0)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The palette of every Krypton control. Setting GlobalPaletteMode recolours the panels of the
    ''' open Krypton forms; panels made later take the current colours.
    ''' </summary>
    Public Class KryptonManager
        Inherits Component

        Private Shared _mode As PaletteModeManager = PaletteModeManager.Office2007Blue

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPaletteMode() As PaletteModeManager
            Get
                Return _mode
            End Get
            Set(ByVal value As PaletteModeManager)
                _mode = value
                ' Only KryptonPanel back and text colours change here. Krypton repaints every
                ' control that uses the global palette, while in this stub labels, buttons and
                ' headers keep their Windows Forms colours.
                For Each openForm As Form In Application.OpenForms
                    If TypeOf openForm Is KryptonForm Then Recolour(openForm)
                Next
            End Set
        End Property

        ''' <summary>Back and text colour of the current mode.</summary>
        Private Shared Function Colours() As Color()
            Select Case _mode
                Case PaletteModeManager.ProfessionalSystem : Return {SystemColors.Control, SystemColors.ControlText}
                Case PaletteModeManager.ProfessionalOffice2003 : Return {Color.FromArgb(196, 218, 250), Color.Black}
                Case PaletteModeManager.Office2007Silver : Return {Color.FromArgb(208, 212, 221), Color.Black}
                Case PaletteModeManager.Office2007Black : Return {Color.FromArgb(83, 83, 83), Color.White}
                Case PaletteModeManager.Office2010Blue : Return {Color.FromArgb(207, 221, 238), Color.Black}
                Case PaletteModeManager.Office2010Silver : Return {Color.FromArgb(233, 237, 241), Color.Black}
                Case PaletteModeManager.Office2010Black : Return {Color.FromArgb(113, 113, 113), Color.White}
                Case PaletteModeManager.SparkleBlue : Return {Color.FromArgb(44, 56, 80), Color.White}
                Case PaletteModeManager.SparkleOrange : Return {Color.FromArgb(72, 56, 40), Color.FromArgb(255, 200, 120)}
                Case PaletteModeManager.SparklePurple : Return {Color.FromArgb(60, 44, 80), Color.FromArgb(220, 190, 255)}
                Case Else : Return {Color.FromArgb(191, 219, 255), Color.Black}
            End Select
        End Function

        Friend Shared Sub Recolour(ByVal ctl As Control)
            If TypeOf ctl Is KryptonPanel Then
                ctl.BackColor = Colours()(0)
                ctl.ForeColor = Colours()(1)
            End If
            For Each child As Control In ctl.Controls
                Recolour(child)
            Next
        End Sub
    End Class

    Public Class KryptonForm
        Inherits Form
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            KryptonManager.Recolour(Me)
        End Sub

        ''' <summary>
        ''' PanelBackStyle is only stored. Krypton draws the panel from the chosen palette style,
        ''' while here Recolour gives every panel the mode's one back colour.
        ''' </summary>
        Public Property PanelBackStyle() As PaletteBackStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel under a primary header, which shows ValuesPrimary when it is visible.</summary>
    Public Class KryptonHeaderGroup
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _header As New Label With {.Dock = DockStyle.Top, .Height = 24, .TextAlign = ContentAlignment.MiddleLeft}
        Private _headerVisible As Boolean = True
        Private _initialising As Boolean

        Public Sub New()
            Panel = New KryptonPanel With {.Dock = DockStyle.Fill}
            ValuesPrimary = New ContentValues(_header)
            _header.Font = New Font(_header.Font, FontStyle.Bold)
            Controls.Add(Panel)
            Controls.Add(_header)
        End Sub

        Public ReadOnly Property Panel() As KryptonPanel

        Public ReadOnly Property ValuesPrimary() As ContentValues

        ''' <summary>
        ''' HeaderStylePrimary and HeaderVisibleSecondary only store their values. Krypton restyles
        ''' the header and shows a secondary header under the panel, which this stub never draws.
        ''' </summary>
        Public Property HeaderStylePrimary() As HeaderStyle

        Public Property HeaderVisibleSecondary() As Boolean

        Public Property HeaderVisiblePrimary() As Boolean
            Get
                Return _headerVisible
            End Get
            Set(ByVal value As Boolean)
                _headerVisible = value
                _header.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' Between BeginInit and EndInit the designer places the Panel's controls for the group's
        ''' final size, so a new size reaches the Panel at once and its anchored controls measure
        ''' their distances from it.
        ''' </summary>
        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            If Not _initialising Then Return
            Panel.Size = New Size(ClientSize.Width, ClientSize.Height - If(_headerVisible, _header.Height, 0))
            For Each child As Control In Panel.Controls
                Dim childAnchor As AnchorStyles = child.Anchor
                child.Anchor = AnchorStyles.None
                child.Anchor = childAnchor
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initialising = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initialising = False
        End Sub
    End Class

    Public Class KryptonHeader
        Inherits Label

        Public Sub New()
            Values = New ContentValues(Me)
            Font = New Font(Font, FontStyle.Bold)
            TextAlign = ContentAlignment.MiddleLeft
            ImageAlign = ContentAlignment.MiddleLeft
        End Sub

        Public ReadOnly Property Values() As ContentValues

        ''' <summary>
        ''' Only stored here, while Krypton's KryptonHeader draws itself in the chosen style.
        ''' </summary>
        Public Property HeaderStyle() As HeaderStyle
    End Class

    Public Class KryptonLabel
        Inherits Label

        Private _labelStyle As LabelStyle

        Public Sub New()
            Values = New ContentValues(Me)
            AutoSize = True
            TextAlign = ContentAlignment.MiddleLeft
            ImageAlign = ContentAlignment.MiddleLeft
        End Sub

        Public ReadOnly Property Values() As ContentValues

        Public Property LabelStyle() As LabelStyle
            Get
                Return _labelStyle
            End Get
            Set(ByVal value As LabelStyle)
                _labelStyle = value
                Font = New Font(Font.FontFamily, If(value = LabelStyle.TitleControl, 12.0F, 8.25F), If(value = LabelStyle.NormalControl, FontStyle.Regular, FontStyle.Bold))
            End Set
        End Property
    End Class

    ''' <summary>A label that raises LinkClicked when it is clicked.</summary>
    Public Class KryptonLinkLabel
        Inherits KryptonLabel

        Public Event LinkClicked As EventHandler

        Public Sub New()
            ForeColor = Color.Blue
            Cursor = Cursors.Hand
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent LinkClicked(Me, e)
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button

        Public Sub New()
            Values = New ContentValues(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public ReadOnly Property Values() As ContentValues
    End Class

    ''' <summary>A button that stays pressed while it is checked.</summary>
    Public Class KryptonCheckButton
        Inherits CheckBox

        Public Sub New()
            Values = New ContentValues(Me)
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public ReadOnly Property Values() As ContentValues
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox

        Public Sub New()
            Values = New ContentValues(Me)
            AutoSize = True
        End Sub

        Public ReadOnly Property Values() As ContentValues
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton

        Public Sub New()
            Values = New ContentValues(Me)
            AutoSize = True
        End Sub

        Public ReadOnly Property Values() As ContentValues
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonNumericUpDown
        Inherits NumericUpDown

        ' Kept here and not handed on: Mono's NumericUpDown draws no text while it is aligned Right.
        Public Shadows Property TextAlign() As HorizontalAlignment
    End Class

    ''' <summary>A one-pixel line between areas.</summary>
    Public Class KryptonBorderEdge
        Inherits Control

        Public Sub New()
            BackColor = Color.DarkGray
        End Sub
    End Class

End Namespace
