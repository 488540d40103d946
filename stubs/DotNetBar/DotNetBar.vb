' Stand-in for the commercial DevComponents DotNetBar library, which no package registry serves.
' It holds only the types and members that Form1 uses, built on Windows Forms' own controls.
' Style and colour properties that nothing reads are only kept.

Namespace DevComponents.DotNetBar

    Public Enum eBarType
        StatusBar
    End Enum

    Public Enum eBorderSide
        None
    End Enum

    Public Enum eBorderType
        SingleLine
    End Enum

    Public Enum eButtonStyle
        ImageAndText
    End Enum

    Public Enum eColorSchemePart
        PanelText
        ItemText
    End Enum

    Public Enum eCornerType
        Rounded
    End Enum

    Public Enum eDotNetBarStyle
        Office2007
        StyleManagerControlled
    End Enum

    Public Enum ePredefinedColorScheme
        Colorful
    End Enum

    Public Enum eStyle
        Office2010Black
    End Enum

    ''' <summary>A colour given directly or as a part of the colour scheme.</summary>
    Public Class StyleColor
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>How a panel or its title strip is drawn.</summary>
    Public Class PanelStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New StyleColor
        Public ReadOnly Property BackColor2 As New StyleColor
        Public ReadOnly Property BorderColor As New StyleColor
        Public ReadOnly Property ForeColor As New StyleColor
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property CornerType As eCornerType
        Public Property GradientAngle As Integer
    End Class

    Public Class ColorScheme
        Public Property PredefinedColorScheme As ePredefinedColorScheme
    End Class

    ''' <summary>A panel with a title strip TitleHeight high; its child controls sit below the strip.</summary>
    Public Class ExpandablePanel
        Inherits Panel

        Public Property CanvasColor As Color
        Public Property ExpandButtonVisible As Boolean
        Public Property TitleHeight As Integer
        Public Property TitleText As String = ""
        Public ReadOnly Property Style As New PanelStyle
        Public ReadOnly Property TitleStyle As New PanelStyle

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim title As New Rectangle(0, 0, Width, TitleHeight)
            e.Graphics.Clear(Style.BackColor1.Color)
            Using back As New SolidBrush(TitleStyle.BackColor1.Color), border As New Pen(Style.BorderColor.Color), _
                  format As New StringFormat With {.Alignment = TitleStyle.Alignment, .LineAlignment = StringAlignment.Center}
                e.Graphics.FillRectangle(back, title)
                ' The title text is always drawn in white here, whatever TitleStyle.ForeColor
                ' holds, and no expand button is drawn even when ExpandButtonVisible is set;
                ' DotNetBar's ExpandablePanel draws its title in the title style's colours and can
                ' collapse with that button.
                e.Graphics.DrawString(TitleText, Font, Brushes.White, title, format)
                e.Graphics.DrawRectangle(border, 0, 0, Width - 1, Height - 1)
            End Using
        End Sub
    End Class

    ''' <summary>A tool or status bar: shows its items' controls in order, from EndInit on.</summary>
    Public Class Bar
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Public ReadOnly Property Items As New List(Of BaseItem)
        Public ReadOnly Property ColorScheme As New ColorScheme
        Public Property BarType As eBarType
        Public Property Style As eDotNetBarStyle
        Public Property CanUndock As Boolean
        Public Property CanDockBottom As Boolean
        Public Property CanDockLeft As Boolean
        Public Property CanDockRight As Boolean
        Public Property CanDockTab As Boolean
        Public Property CanReorderTabs As Boolean
        Public Property FadeEffect As Boolean
        Public Property RoundCorners As Boolean
        Public Property Stretch As Boolean
        Public Property ItemSpacing As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer

        Public Sub New()
            WrapContents = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Padding = New Padding(PaddingLeft, PaddingTop, PaddingRight, PaddingBottom)
            For Each item As BaseItem In Items
                Controls.Add(item.Host)
            Next
        End Sub

        ''' <summary>A stretched item takes the whole bar.</summary>
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            For Each item As BaseItem In Items
                If item.Stretch Then
                    item.Host.AutoSize = False
                    item.Host.Size = DisplayRectangle.Size - item.Host.Margin.Size
                End If
            Next
            MyBase.OnLayout(e)
        End Sub
    End Class

    ''' <summary>An item of a Bar, shown by the Windows Forms control it holds.</summary>
    Public MustInherit Class BaseItem
        Friend ReadOnly Host As Control

        Protected Sub New(ByVal host As Control)
            Me.Host = host
            ' Anchored to neither top nor bottom, the control is centred on the bar's row.
            host.Anchor = AnchorStyles.Left
        End Sub

        Public Property Name As String
        Public Property CanCustomize As Boolean
        Public Property Stretch As Boolean

        Public Property Text As String
            Get
                Return Host.Text
            End Get
            Set(ByVal value As String)
                Host.Text = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return Host.Enabled
            End Get
            Set(ByVal value As Boolean)
                Host.Enabled = value
            End Set
        End Property

        Public WriteOnly Property ForeColor As Color
            Set(ByVal value As Color)
                Host.ForeColor = value
            End Set
        End Property

        ''' <summary>A group starts with a wider gap before its first item.</summary>
        Public WriteOnly Property BeginGroup As Boolean
            Set(ByVal value As Boolean)
                Host.Margin = New Padding(If(value, 12, 3), 0, 3, 0)
            End Set
        End Property
    End Class

    Public Class ButtonItem
        Inherits BaseItem

        Public Event Click As EventHandler

        Public Property ButtonStyle As eButtonStyle
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer

        Public Sub New()
            MyBase.New(New Button With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlatStyle = FlatStyle.Flat, .TextImageRelation = TextImageRelation.ImageBeforeText})
            DirectCast(Host, Button).FlatAppearance.BorderSize = 0
            AddHandler Host.Click, Sub(sender, e) RaiseEvent Click(Me, e)
        End Sub

        Public WriteOnly Property Image As Image
            Set(ByVal value As Image)
                DirectCast(Host, Button).Image = value
            End Set
        End Property
    End Class

    Public Class LabelItem
        Inherits BaseItem

        Public Property Height As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingTop As Integer

        Public Sub New()
            MyBase.New(New Label With {.AutoSize = True})
        End Sub

        Public WriteOnly Property Font As Font
            Set(ByVal value As Font)
                Host.Font = value
            End Set
        End Property

        ''' <summary>Near, Center and Far place the text left, centred and right.</summary>
        Public WriteOnly Property TextAlignment As StringAlignment
            Set(ByVal value As StringAlignment)
                DirectCast(Host, Label).TextAlign = Alignments(value)
            End Set
        End Property

        Private Shared ReadOnly Alignments As ContentAlignment() = {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight}
    End Class

    Public Class TextBoxItem
        Inherits BaseItem

        Public Property WatermarkColor As Color

        Public Sub New()
            MyBase.New(New TextBox)
        End Sub

        Public ReadOnly Property TextBox As TextBox
            Get
                Return DirectCast(Host, TextBox)
            End Get
        End Property

        Public WriteOnly Property TextBoxWidth As Integer
            Set(ByVal value As Integer)
                Host.Width = value
            End Set
        End Property
    End Class

    ''' <summary>A drop-down list of ComboItems, shown by their Text.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem

        Public Sub New()
            MyBase.New(New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList})
        End Sub

        Public ReadOnly Property ComboBoxEx As ComboBox
            Get
                Return DirectCast(Host, ComboBox)
            End Get
        End Property

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return ComboBoxEx.Items
            End Get
        End Property

        Public WriteOnly Property ComboWidth As Integer
            Set(ByVal value As Integer)
                Host.Width = value
            End Set
        End Property

        Public WriteOnly Property DropDownHeight As Integer
            Set(ByVal value As Integer)
                ComboBoxEx.DropDownHeight = value
            End Set
        End Property

        Public WriteOnly Property ItemHeight As Integer
            Set(ByVal value As Integer)
                ComboBoxEx.ItemHeight = value
            End Set
        End Property
    End Class

    Public Class StyleManager
        Inherits Component

        Public Property ManagerStyle As eStyle

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>An entry of a ComboBoxItem, shown by its Text.</summary>
    Public Class ComboItem
        Public Property Text As String = ""

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
