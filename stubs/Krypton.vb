' A small working replacement for the ComponentFactory Krypton toolkit, which is not to be had
' here: only the controls and members that the player's designer uses, each built on the Windows
' Forms control that does the same work. Colours and fonts in StateNormal are applied to the
' control; the other palette values are kept as set.
Namespace Global.ComponentFactory.Krypton.Toolkit

    Public Enum PaletteMode
        Office2007Black
    End Enum

    Public Enum PaletteBorderStyle
        ButtonAlternate
    End Enum

    Public Enum PaletteColorStyle
        Switch90
    End Enum

    <Flags()> Public Enum PaletteDrawBorders
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
    End Enum

    ''' <summary>
    ''' The text of a control: the same value as the control's own Text.
    ''' </summary>
    Public Class ContentValues
        Private ReadOnly Owner As Control

        Friend Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Public Property Text() As String
            Get
                Return Owner.Text
            End Get
            Set(ByVal value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    Public Class PaletteText
        Public Property Color1 As Color
        Public Property Font As Font
    End Class

    Public Class LabelState
        Public ReadOnly Property ShortText As New PaletteText
    End Class

    Public Class PaletteBack
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property ColorAngle As Single
        Public Property ColorStyle As PaletteColorStyle
    End Class

    Public Class PaletteBorder
        Public Property DrawBorders As PaletteDrawBorders
        Public Property Rounding As Integer
    End Class

    Public Class GroupState
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
    End Class

    Public Class KryptonButton
        Inherits Button
        Implements ISupportInitialize

        Public ReadOnly Property Values As New ContentValues(Me)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A button that stays pressed while it is checked.
    ''' </summary>
    Public Class KryptonCheckButton
        Inherits CheckBox
        Implements ISupportInitialize

        Public ReadOnly Property Values As New ContentValues(Me)

        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label
        Implements ISupportInitialize

        Public ReadOnly Property Values As New ContentValues(Me)
        Public ReadOnly Property StateNormal As New LabelState

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ForeColor = StateNormal.ShortText.Color1
            Font = StateNormal.ShortText.Font
        End Sub
    End Class

    ''' <summary>
    ''' A thin line drawn in the border colour.
    ''' </summary>
    Public Class KryptonBorderEdge
        Inherits Control
        Implements ISupportInitialize

        Public Property BorderStyle As PaletteBorderStyle

        Public Sub New()
            BackColor = SystemColors.ControlDark
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonGroupPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A group whose Panel holds the child controls and shows the back colour.
    ''' </summary>
    Public Class KryptonGroup
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Panel As New KryptonGroupPanel With {.Dock = DockStyle.Fill}
        Public Property PaletteMode As PaletteMode
        Public ReadOnly Property StateNormal As New GroupState

        Public Sub New()
            Controls.Add(Panel)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Panel.BackColor = StateNormal.Back.Color1
        End Sub
    End Class

End Namespace
