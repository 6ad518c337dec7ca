' Stand-in for the commercial Resco.Controls.CommonControls tab control, which no package registry
' serves. It is written from this project's forms: a row of tab buttons over the selected page,
' with only the members that the designers and the code use.
Namespace Resco.Controls.CommonControls

    ''' <summary>
    ''' A tab control built from a flow panel of flat buttons docked above a content panel. Adding a
    ''' page to TabPages adds both the page and its button. Every selection change, add or EndInit
    ''' restyles each button from its page's TabItem and shows only the selected page. Buttons are
    ''' matched to pages by position, and SelectedIndex stays -1, showing no page, until something
    ''' sets it.
    ''' </summary>
    Public Enum Alignment
        Auto
        Top
        Bottom
    End Enum

    Public Enum TouchSensitivity
        LowSensitivity
        MediumSensitivity = 2
        HighSensitivity
    End Enum

    Public Enum ToolbarItemSizeType
        Auto
        Custom
        CustomSize
    End Enum

    ''' <summary>The tab button of a page: the designers set its look, the tab control shows it.</summary>
    Public Class TabItem
        Public Property Text As String = String.Empty
        Public Property Name As String = String.Empty
        Public Property Font As Font
        Public Property FocusedFont As Font
        Public Property ImageDefault As Image
        Public Property ImagePressed As Image
        Public Property CustomSize As Size = New Size(120, 25)
        Public Property ItemSizeType As ToolbarItemSizeType
        Public Property StretchImage As Boolean
        Public Property AutoTransparent As Boolean
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
    End Class

    Public Class TabPage
        Inherits Panel
        Public ReadOnly Property TabItem As New TabItem
    End Class

    Public Class TabPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of TabPage)

        Private ReadOnly _owner As TabControl

        Friend Sub New(ByVal owner As TabControl)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As TabPage)
            MyBase.InsertItem(index, item)
            _owner.PageAdded(item)
        End Sub
    End Class

    Public Class TabControl
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly _toolbar As New FlowLayoutPanel
        Private ReadOnly _content As New Panel
        Private _selectedIndex As Integer = -1

        Public ReadOnly Property TabPages As TabPageCollection
        Public Property EnableTouchScrolling As Boolean
        Public Property ItemsAlignment As Alignment
        Public Property SelectBeforeScrolling As Boolean
        Public Property TouchSensitivity As TouchSensitivity

        Public Sub New()
            TabPages = New TabPageCollection(Me)
            _toolbar.Dock = DockStyle.Top
            _toolbar.Height = 25
            _toolbar.Margin = Padding.Empty
            _toolbar.WrapContents = False
            _content.Dock = DockStyle.Fill
            Controls.Add(_content)
            Controls.Add(_toolbar)
        End Sub

        Public Property ToolbarSize As Size
            Get
                Return _toolbar.Size
            End Get
            Set(ByVal value As Size)
                _toolbar.Height = value.Height
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(ByVal value As Integer)
                _selectedIndex = value
                ShowSelected()
            End Set
        End Property

        Public Property SelectedTab As TabPage
            Get
                If _selectedIndex < 0 OrElse _selectedIndex >= TabPages.Count Then Return Nothing
                Return TabPages(_selectedIndex)
            End Get
            Set(ByVal value As TabPage)
                SelectedIndex = TabPages.IndexOf(value)
            End Set
        End Property

        Friend Sub PageAdded(ByVal page As TabPage)
            _content.Controls.Add(page)
            Dim tab As New Button
            tab.Text = page.TabItem.Text
            tab.Margin = Padding.Empty
            tab.FlatStyle = FlatStyle.Flat
            tab.Tag = page
            AddHandler tab.Click, Sub(sender As Object, e As EventArgs) SelectedTab = CType(CType(sender, Button).Tag, TabPage)
            _toolbar.Controls.Add(tab)
            ShowSelected()
        End Sub

        ''' <summary>Shows the selected page alone, and refreshes the tabs from their items.</summary>
        Private Sub ShowSelected()
            For i As Integer = 0 To TabPages.Count - 1
                Dim page As TabPage = TabPages(i)
                Dim item As TabItem = page.TabItem
                Dim tab As Button = CType(_toolbar.Controls(i), Button)
                Dim isSelected As Boolean = (i = _selectedIndex)
                tab.Text = item.Text
                tab.Size = item.CustomSize
                tab.Visible = item.Visible
                tab.Enabled = item.Enabled
                tab.Font = If(isSelected, If(item.FocusedFont, item.Font), item.Font)
                tab.BackgroundImage = If(isSelected, item.ImagePressed, item.ImageDefault)
                tab.BackgroundImageLayout = ImageLayout.Stretch
                page.Visible = isSelected
                If isSelected Then page.BringToFront()
            Next
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            ShowSelected()
        End Sub
    End Class

End Namespace
