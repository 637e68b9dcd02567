' Stand-in for DevExpress's navigation TabPane, which no registry here serves. It holds only the
' members that Form1 uses: a strip of page headers where a click shows that page. Appearance
' settings are kept as values; only the pressed colour marks the selected header.
Namespace DevExpress.XtraBars.Navigation

    Public Enum ItemShowMode
        ImageAndText
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
    End Class

    Public Class Appearance
        Public Property Font As Font
        Public Property ForeColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
    End Class

    Public Class ButtonAppearance
        Public ReadOnly Property Normal As New Appearance
        Public ReadOnly Property Hovered As New Appearance
        Public ReadOnly Property Pressed As New Appearance
    End Class

    Public Class PageProperties
        Public ReadOnly Property AppearanceCaption As New Appearance
        Public Property ShowMode As ItemShowMode
    End Class

    Public Class ImageOptions
        Public Property SvgImage As Utils.Svg.SvgImage
    End Class

    ''' <summary>A page of the pane; its header button shows Caption, or PageText once set.</summary>
    Public MustInherit Class NavigationPageBase
        Inherits Panel

        Friend ReadOnly Header As New Button With {.FlatStyle = FlatStyle.Flat}
        Public ReadOnly Property Properties As New PageProperties

        Public Property Caption As String
            Get
                Return Header.Text
            End Get
            Set(value As String)
                Header.Text = value
            End Set
        End Property

        Public Property PageText As String
            Get
                Return Header.Text
            End Get
            Set(value As String)
                Header.Text = value
            End Set
        End Property
    End Class

    Public Class TabNavigationPage
        Inherits NavigationPageBase

        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Property ItemShowMode As ItemShowMode
    End Class

    Public Class TabPane
        Inherits Panel
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 43
        Private Const HeaderWidth As Integer = 200
        Private selected As NavigationPageBase

        Public ReadOnly Property Pages As New List(Of NavigationPageBase)
        Public ReadOnly Property Appearance As New Appearance
        Public ReadOnly Property AppearanceButton As New ButtonAppearance
        Public ReadOnly Property PageProperties As New PageProperties
        Public Property RegularSize As Size

        Public Property SelectedPage As NavigationPageBase
            Get
                Return selected
            End Get
            Set(value As NavigationPageBase)
                selected = value
                For Each page In Pages
                    page.Visible = page Is value
                    page.Header.ForeColor = If(page Is value, AppearanceButton.Pressed.ForeColor, Color.Empty)
                Next
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Adds a header for each page once the designer has listed them.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each page In Pages
                Dim shown = page
                Controls.Add(page.Header)
                AddHandler page.Header.Click, Sub() SelectedPage = shown
            Next
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            For i = 0 To Pages.Count - 1
                Pages(i).Header.SetBounds(i * HeaderWidth, 0, HeaderWidth, HeaderHeight)
                Pages(i).SetBounds(0, HeaderHeight, Width, Height - HeaderHeight)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Svg

    ''' <summary>A page image read from the form's resources; the stand-in draws no images.</summary>
    Public Class SvgImage
        Public Sub New(stream As IO.Stream)
        End Sub
    End Class
End Namespace
