' Stand-in for the commercial DataDynamics.ActiveReports report engine, which no package registry
' serves: a plain renderer written from this project's reports. Run raises ReportStart and
' DataInitialize, then FetchData until EOF, and lays the sections out on pages of the
' PageSettings in force, binding controls with a DataField to Fields(DataField).Value.
Imports System.ComponentModel
Imports DataDynamics.ActiveReports.Document

Namespace DDCssLib
    Public Class StyleSheetRule
        Public ReadOnly Property Text As String
        Public ReadOnly Property Name As String
        Public ReadOnly Property Parent As String

        Public Sub New(ByVal text As String, ByVal name As String)
            Me.New(text, name, Nothing)
        End Sub

        Public Sub New(ByVal text As String, ByVal name As String, ByVal parent As String)
            Me.Text = text
            Me.Name = name
            Me.Parent = parent
        End Sub
    End Class
End Namespace

Namespace DataDynamics.ActiveReports

    Public Enum SizeModes
        Clip
        Stretch
        Zoom
    End Enum

    Public Enum ShapeType
        Rectangle
        Ellipse
        RoundRect
    End Enum

    Public Enum LineStyle
        Transparent
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
    End Enum

    Public Enum PictureAlignment
        TopLeft
        TopRight
        Center
        BottomLeft
        BottomRight
    End Enum

    Public Enum TextAlignment
        Left
        Right
        Center
        Justify
    End Enum

    Public Enum BarCodeStyle
        None = 0
        JapanesePostal = 26
    End Enum

    Public Class StyleSheet
        Inherits List(Of DDCssLib.StyleSheetRule)
    End Class

    Public Class Field
        Public ReadOnly Property Name As String
        Public Property Value As Object

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class FieldCollection
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, Field)

        Public Overloads Function Add(ByVal name As String) As Field
            Dim f As New Field(name)
            Add(f)
            Return f
        End Function

        Protected Overrides Function GetKeyForItem(ByVal item As Field) As String
            Return item.Name
        End Function
    End Class

    Public Class Margins
        Public Property Top As Single
        Public Property Bottom As Single
        Public Property Left As Single
        Public Property Right As Single
    End Class

    ''' <summary>Paper sizes in inches; PaperWidth and PaperHeight are the portrait sizes.</summary>
    Public Class PageSettings
        Public ReadOnly Property Margins As New Margins With {.Top = 1, .Bottom = 1, .Left = 1, .Right = 1}
        Public Property Orientation As PageOrientation = PageOrientation.Portrait
        Public Property PaperKind As Drawing.Printing.PaperKind = Drawing.Printing.PaperKind.Letter
        Public Property PaperName As String = String.Empty
        Public Property PaperWidth As Single = 8.5!
        Public Property PaperHeight As Single = 11.0!
        Public Property DefaultPaperSize As Boolean = True
    End Class

#Region "Controls"
    Public MustInherit Class ARControl
        Implements ISupportInitialize

        Public Property Name As String = String.Empty
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property DataField As String = String.Empty
        Public Property Tag As Object

        Friend Overridable Sub Bind(ByVal value As Object)
        End Sub

        ''' <summary>A snapshot of the control as it is now, placed at x, y on the page.</summary>
        Friend MustOverride Function Render(ByVal x As Single, ByVal y As Single) As PageItem

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TextBox
        Inherits ARControl

        Public Property Text As String = String.Empty
        Public Property Style As String = String.Empty
        ''' <summary>
        ''' CanGrow and CanShrink are only stored in this stub: Render always draws the box at
        ''' Height. ActiveReports resizes a growable text box to fit its text.
        ''' </summary>
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property LineSpacing As Single
        Public Property Font As Font
        Public Property HyperLink As String
        ''' <summary>
        ''' OutputFormat is ignored here, because Bind uses the value's ToString. ActiveReports
        ''' formats the bound value with this format string.
        ''' </summary>
        Public Property OutputFormat As String
        Public Property Alignment As TextAlignment
        ''' <summary>
        ''' ClassName is stored but no style sheet rule is applied from it. ActiveReports styles the
        ''' box from the named rule.
        ''' </summary>
        Public Property ClassName As String

        Friend Overrides Sub Bind(ByVal value As Object)
            Text = If(value Is Nothing OrElse IsDBNull(value), String.Empty, value.ToString)
        End Sub

        Friend Overrides Function Render(ByVal x As Single, ByVal y As Single) As PageItem
            Return New TextItem(Text, New RectangleF(x, y, Width, Height), Style, Font, Alignment)
        End Function
    End Class

    Public Class Label
        Inherits TextBox
    End Class

    Public Class Shape
        Inherits ARControl

        Public Property Style As ShapeType
        Public Property LineColor As Color = Color.Black
        Public Property LineWeight As Single = 1
        Public Property LineStyle As LineStyle = LineStyle.Solid
        Public Property RoundingRadius As Single = 10
        Public Property BackColor As Color = Color.Transparent

        Friend Overrides Function Render(ByVal x As Single, ByVal y As Single) As PageItem
            Return New ShapeItem(Style, New RectangleF(x, y, Width, Height), LineColor, LineWeight, LineStyle, RoundingRadius, BackColor)
        End Function
    End Class

    Public Class Line
        Inherits ARControl

        Public Property X1 As Single
        Public Property Y1 As Single
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property LineColor As Color = Color.Black
        Public Property LineWeight As Single = 1
        Public Property LineStyle As LineStyle = LineStyle.Solid

        Friend Overrides Function Render(ByVal x As Single, ByVal y As Single) As PageItem
            ' X1..Y2 are section coordinates; x, y is where Left, Top lands on the page.
            Dim dx As Single = x - Left, dy As Single = y - Top
            Return New LineItem(New PointF(X1 + dx, Y1 + dy), New PointF(X2 + dx, Y2 + dy), LineColor, LineWeight, LineStyle)
        End Function
    End Class

    Public Class Picture
        Inherits ARControl

        Public Property Image As Image
        Public Property ImageData As IO.Stream
        Public Property SizeMode As SizeModes = SizeModes.Clip
        Public Property PictureAlignment As PictureAlignment = PictureAlignment.Center
        ''' <summary>
        ''' LineColor, LineWeight, LineStyle and BackColor are not used by Render in this stub, so
        ''' no border or background is drawn. ActiveReports draws a picture's border and back color.
        ''' </summary>
        Public Property LineColor As Color
        Public Property LineWeight As Single
        Public Property LineStyle As LineStyle = LineStyle.Transparent
        Public Property BackColor As Color = Color.Transparent

        Friend Overrides Function Render(ByVal x As Single, ByVal y As Single) As PageItem
            Return New ImageItem(Image, New RectangleF(x, y, Width, Height), SizeMode, PictureAlignment)
        End Function
    End Class

    ''' <summary>An embedded document: the stand-in draws its file name in a frame.</summary>
    Public Class OleObject
        Inherits ARControl

        Public Property [Class] As String
        Public Property DataValue As Object
        Public Property SizeMode As SizeModes = SizeModes.Clip
        Public Property PictureAlignment As PictureAlignment = PictureAlignment.Center
        Private _fileName As String = String.Empty

        Public Sub CreateFrom(ByVal path As String)
            _fileName = IO.Path.GetFileName(path)
        End Sub

        Friend Overrides Function Render(ByVal x As Single, ByVal y As Single) As PageItem
            Dim group As New GroupItem
            Dim bounds As New RectangleF(x, y, Width, Height)
            group.Items.Add(New ShapeItem(ShapeType.Rectangle, bounds, Color.Gray, 1, LineStyle.Dash, 0, Color.Transparent))
            group.Items.Add(New TextItem(_fileName, bounds, "font-size: 9pt; text-align: center; vertical-align: middle; color: Gray", Nothing, TextAlignment.Center))
            Return group
        End Function
    End Class

    ''' <summary>A barcode: the stand-in draws its value as text.</summary>
    Public Class Barcode
        Inherits ARControl

        Public Property Text As String = String.Empty
        Public Property Font As Font
        ''' <summary>
        ''' Style and CheckSumEnabled have no effect here, since Render only writes Text.
        ''' ActiveReports draws the bars of the chosen symbology.
        ''' </summary>
        Public Property Style As BarCodeStyle
        Public Property CheckSumEnabled As Boolean
        Public Property ForeColor As Color = Color.Black

        Friend Overrides Sub Bind(ByVal value As Object)
            Text = If(value Is Nothing OrElse IsDBNull(value), String.Empty, value.ToString)
        End Sub

        Friend Overrides Function Render(ByVal x As Single, ByVal y As Single) As PageItem
            Return New TextItem(Text, New RectangleF(x, y, Width, Height), "vertical-align: middle", Font, TextAlignment.Left)
        End Function
    End Class

    Public Class ControlCollection
        Inherits List(Of ARControl)
    End Class
#End Region

#Region "Sections"
    Public MustInherit Class Section
        Implements ISupportInitialize

        Public Property Name As String = String.Empty
        Public Property Height As Single
        ''' <summary>
        ''' CanGrow, CanShrink, KeepTogether and ColumnSpacing do nothing in this stub: Place always
        ''' advances by exactly Height. ActiveReports grows a CanGrow section to fit its controls.
        ''' </summary>
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property KeepTogether As Boolean
        Public Property ColumnSpacing As Single
        Public Property Visible As Boolean = True
        Public Property BackColor As Color = Color.Transparent
        Public ReadOnly Property Controls As New ControlCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Detail
        Inherits Section
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class ReportHeader
        Inherits Section
    End Class

    Public Class ReportFooter
        Inherits Section
    End Class

    Public Class SectionCollection
        Inherits List(Of Section)
    End Class
#End Region

    Public Class ActiveReport
        Implements ISupportInitialize, IDisposable

        Public Class FetchEventArgs
            Inherits EventArgs
            Public Property EOF As Boolean = True
        End Class

        Public Delegate Sub FetchEventHandler(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Public Event ReportStart As EventHandler
        Public Event DataInitialize As EventHandler
        Public Event FetchData As FetchEventHandler
        Public Event ReportEnd As EventHandler

        Public ReadOnly Property Fields As New FieldCollection
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property StyleSheet As New StyleSheet
        Public Property Document As New Document.Document
        Public Property MasterReport As Boolean
        ''' <summary>
        ''' PrintWidth and MasterReport are only stored. Layout here uses just the paper size and
        ''' margins, whereas ActiveReports takes PrintWidth as the width of the report body.
        ''' </summary>
        Public Property PrintWidth As Single
        Public Property Name As String = String.Empty

        Public Shared Function CmToInch(ByVal cm As Single) As Single
            Return cm / 2.54!
        End Function

        Public Shared Function InchToCm(ByVal inch As Single) As Single
            Return inch * 2.54!
        End Function

        ''' <summary>Runs the report: its events, then the layout of every section on pages.</summary>
        Public Sub Run()
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            Dim layout As New PageLayout(Me)
            Dim hasRecord As Boolean = Fetch()
            layout.Place(Of ReportHeader)()
            Do While hasRecord
                layout.Place(Of Detail)()
                hasRecord = Fetch()
            Loop
            layout.Place(Of ReportFooter)()
            layout.Finish()
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        Private Function Fetch() As Boolean
            Dim e As New FetchEventArgs
            RaiseEvent FetchData(Me, e)
            Return Not e.EOF
        End Function

        ''' <summary>Lays sections out on pages, with the page header and footer on each.</summary>
        Private Class PageLayout
            Private ReadOnly _rpt As ActiveReport
            Private ReadOnly _width As Single
            Private ReadOnly _height As Single
            Private _page As Page
            Private _y As Single

            Public Sub New(ByVal rpt As ActiveReport)
                _rpt = rpt
                With rpt.PageSettings
                    _width = .PaperWidth
                    _height = .PaperHeight
                    If .Orientation = PageOrientation.Landscape Then
                        _width = .PaperHeight
                        _height = .PaperWidth
                    End If
                End With
                rpt.Document.Pages.Clear()
            End Sub

            Private Function Find(Of T As Section)() As Section
                Return _rpt.Sections.FirstOrDefault(Function(s) TypeOf s Is T AndAlso s.Visible)
            End Function

            Private Function FooterTop() As Single
                Dim footer As Section = Find(Of PageFooter)()
                Return _height - _rpt.PageSettings.Margins.Bottom - If(footer Is Nothing, 0, footer.Height)
            End Function

            Private Sub NewPage()
                Finish()
                _page = New Page(_width, _height)
                _y = _rpt.PageSettings.Margins.Top
                Dim header As Section = Find(Of PageHeader)()
                If header IsNot Nothing Then
                    Draw(header, _y)
                    _y += header.Height
                End If
            End Sub

            Public Sub Place(Of T As Section)()
                Dim section As Section = Find(Of T)()
                If _page Is Nothing Then NewPage()
                If section Is Nothing Then Return
                If _y + section.Height > FooterTop() AndAlso _y > _rpt.PageSettings.Margins.Top + 0.001! Then NewPage()
                Draw(section, _y)
                _y += section.Height
            End Sub

            Public Sub Finish()
                If _page Is Nothing Then Return
                Dim footer As Section = Find(Of PageFooter)()
                If footer IsNot Nothing Then Draw(footer, FooterTop())
                _rpt.Document.Pages.Add(_page)
                _page = Nothing
            End Sub

            Private Sub Draw(ByVal section As Section, ByVal top As Single)
                Dim left As Single = _rpt.PageSettings.Margins.Left
                For Each ctl As ARControl In section.Controls
                    If Not String.IsNullOrEmpty(ctl.DataField) AndAlso _rpt.Fields.Contains(ctl.DataField) Then
                        ctl.Bind(_rpt.Fields(ctl.DataField).Value)
                    End If
                    If ctl.Visible Then _page.Items.Add(ctl.Render(left + ctl.Left, top + ctl.Top))
                Next
            End Sub
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
    End Class

End Namespace
