' Stand-in for the Guna.UI2.WinForms library, which no registry here serves. It holds only the
' members that Form1 uses, built on the plain WinForms controls: the look (rounded corners,
' animation, shadows, state colours) is kept as values and not drawn.
Namespace Guna.UI2.WinForms

    ''' <summary>The state and decoration objects that the designer fills; they only hold values.</summary>
    Public Class Guna2Decoration
        Public Property Parent As Control
        Public Property BorderColor As Color
        Public Property FillColor As Color
        Public Property ForeColor As Color
        Public Property PlaceholderForeColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
    End Class

    ''' <summary>A text box that shows its placeholder text while it is empty.</summary>
    Public Class Guna2TextBox
        Inherits Panel

        Private ReadOnly box As New TextBox With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.None}
        Private ReadOnly placeholder As New Label With {.Dock = DockStyle.Fill, .ForeColor = Color.Gray}

        Public Sub New()
            BackColor = Color.White
            BorderStyle = BorderStyle.FixedSingle
            Controls.Add(box)
            Controls.Add(placeholder)
            placeholder.BringToFront()
            AddHandler placeholder.Click, Sub() box.Focus()
            AddHandler box.TextChanged, Sub(sender, e)
                                            placeholder.Visible = box.Text.Length = 0
                                            OnTextChanged(e)
                                        End Sub
        End Sub

        Public Property Animated As Boolean
        Public Property AutoRoundedCorners As Boolean
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public ReadOnly Property DisabledState As New Guna2Decoration
        Public ReadOnly Property FocusedState As New Guna2Decoration
        Public ReadOnly Property HoverState As New Guna2Decoration
        Public ReadOnly Property ShadowDecoration As New Guna2Decoration

        Public Overrides Property Text As String
            Get
                Return box.Text
            End Get
            Set(value As String)
                box.Text = value
            End Set
        End Property

        Public Property DefaultText As String

        Public Property SelectedText As String
            Get
                Return box.SelectedText
            End Get
            Set(value As String)
                box.SelectedText = value
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return box.PasswordChar
            End Get
            Set(value As Char)
                box.PasswordChar = value
            End Set
        End Property

        Public Property PlaceholderText As String
            Get
                Return placeholder.Text
            End Get
            Set(value As String)
                placeholder.Text = value
            End Set
        End Property

        Public Property PlaceholderForeColor As Color
            Get
                Return placeholder.ForeColor
            End Get
            Set(value As Color)
                placeholder.ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>A flat button filled with FillColor.</summary>
    Public Class Guna2Button
        Inherits Button

        Public Sub New()
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
        End Sub

        Public Property Animated As Boolean
        Public Property AutoRoundedCorners As Boolean
        Public Property BorderRadius As Integer
        Public ReadOnly Property CheckedState As New Guna2Decoration
        Public ReadOnly Property CustomImages As New Guna2Decoration
        Public ReadOnly Property HoverState As New Guna2Decoration
        Public ReadOnly Property ShadowDecoration As New Guna2Decoration

        Public Property FillColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property
    End Class

    ''' <summary>A combo box that draws its own items, as the designer's OwnerDrawFixed asks.</summary>
    Public Class Guna2ComboBox
        Inherits ComboBox

        ''' <summary>
        ''' The designer's Transparent lets the parent show round the rounded corners. A plain combo box
        ''' can't be transparent, so it keeps its own colour then.
        ''' </summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property

        Public Property Animated As Boolean
        Public Property AutoRoundedCorners As Boolean
        Public Property BorderColor As Color
        Public Property BorderRadius As Integer
        Public Property FocusedColor As Color
        Public ReadOnly Property FocusedState As New Guna2Decoration
        Public ReadOnly Property HoverState As New Guna2Decoration
        Public ReadOnly Property ItemsAppearance As New Guna2Decoration
        Public ReadOnly Property ShadowDecoration As New Guna2Decoration

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), Font, e.Bounds, ForeColor, TextFormatFlags.VerticalCenter)
            End If
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class Guna2CheckBox
        Inherits CheckBox

        Public ReadOnly Property CheckedState As New Guna2Decoration
        Public ReadOnly Property UncheckedState As New Guna2Decoration
    End Class
End Namespace
