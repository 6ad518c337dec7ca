' Part of the stand-in for the commercial DataDynamics.ActiveReports report engine: the drawing
' items that make up a page, in inches, drawn with System.Drawing.
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports

    ''' <summary>
    ''' Page content as drawable items whose coordinates are in inches. A group draws its children
    ''' in order. Text is styled from a semicolon-separated CSS string and drawn in pixels. Lines
    ''' and shape outlines share one pen builder, and shapes are filled before they are stroked.
    ''' Pictures are sized by their mode and aligned inside a box that clips them.
    ''' </summary>
    Friend Class GroupItem
        Inherits PageItem
        Public ReadOnly Items As New List(Of PageItem)

        Public Overrides Sub Draw(ByVal g As Graphics)
            For Each item As PageItem In Items
                item.Draw(g)
            Next
        End Sub
    End Class

    ''' <summary>Text in a box, styled by the CSS subset the designers write.</summary>
    Public Class TextItem
        Inherits PageItem

        Private ReadOnly _text As String
        Private ReadOnly _bounds As RectangleF
        Private ReadOnly _css As Dictionary(Of String, String)
        Private ReadOnly _font As Font
        Private ReadOnly _alignment As TextAlignment

        Public Sub New(ByVal text As String, ByVal bounds As RectangleF, ByVal style As String, ByVal font As Font, ByVal alignment As TextAlignment)
            _text = text
            _bounds = bounds
            _css = ParseCss(style)
            _font = font
            _alignment = alignment
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return _text
            End Get
        End Property

        Friend Shared Function ParseCss(ByVal style As String) As Dictionary(Of String, String)
            Dim css As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part As String In If(style, String.Empty).Split(";"c)
                Dim i As Integer = part.IndexOf(":"c)
                If i > 0 Then css(part.Substring(0, i).Trim) = part.Substring(i + 1).Trim
            Next
            Return css
        End Function

        Private Function Css(ByVal key As String, ByVal def As String) As String
            Dim value As String = Nothing
            Return If(_css.TryGetValue(key, value), value, def)
        End Function

        ''' <summary>
        ''' The font at dpi pixels per inch: libgdiplus sizes a font given in points at 96 per inch,
        ''' whatever the resolution it draws at.
        ''' </summary>
        Private Function CreateFont(ByVal dpi As Single) As Font
            Dim size As Single = 10
            Dim m As Match = Regex.Match(Css("font-size", ""), "[\d.]+")
            If m.Success Then size = Single.Parse(m.Value, Globalization.CultureInfo.InvariantCulture)
            Dim style As FontStyle = FontStyle.Regular
            If Css("font-weight", "") = "bold" Then style = style Or FontStyle.Bold
            If Css("font-style", "") = "italic" Then style = style Or FontStyle.Italic
            If Css("text-decoration", "").Contains("underline") Then style = style Or FontStyle.Underline
            Dim family As String = Css("font-family", If(_font Is Nothing, "MS UI Gothic", _font.FontFamily.Name))
            If _font IsNot Nothing AndAlso Not _css.ContainsKey("font-size") Then size = _font.SizeInPoints
            Return New Font(family, size * dpi / 72, style, GraphicsUnit.Pixel)
        End Function

        Public Overrides Sub Draw(ByVal g As Graphics)
            If String.IsNullOrEmpty(_text) Then Return
            Using font As Font = CreateFont(g.DpiY), brush As New SolidBrush(ParseColor(Css("color", "Black"))), format As New StringFormat
                Select Case Css("text-align", _alignment.ToString.ToLowerInvariant)
                    Case "center" : format.Alignment = StringAlignment.Center
                    Case "right" : format.Alignment = StringAlignment.Far
                    Case Else : format.Alignment = StringAlignment.Near
                End Select
                Select Case Css("vertical-align", "top")
                    Case "middle" : format.LineAlignment = StringAlignment.Center
                    Case "bottom" : format.LineAlignment = StringAlignment.Far
                    Case Else : format.LineAlignment = StringAlignment.Near
                End Select
                ' nowrap keeps the text on one line, running past the box's right edge if need be.
                If Css("white-space", "") = "nowrap" Then
                    format.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
                    format.Trimming = StringTrimming.None
                End If
                ' libgdiplus draws no text at an inch page unit, so text is placed in pixels.
                Dim state As Drawing2D.GraphicsState = g.Save()
                Dim dpiX As Single = g.DpiX, dpiY As Single = g.DpiY
                g.PageUnit = GraphicsUnit.Pixel
                g.DrawString(_text, font, brush, New RectangleF(_bounds.X * dpiX, _bounds.Y * dpiY, _bounds.Width * dpiX, _bounds.Height * dpiY), format)
                g.Restore(state)
            End Using
        End Sub

        Friend Shared Function ParseColor(ByVal name As String) As Color
            If name.StartsWith("#") Then Return ColorTranslator.FromHtml(name)
            Dim c As Color = Color.FromName(name)
            Return If(c.IsKnownColor, c, Color.Black)
        End Function
    End Class

    Friend Class LineItem
        Inherits PageItem

        Private ReadOnly _from As PointF, _to As PointF
        Private ReadOnly _color As Color
        Private ReadOnly _weight As Single
        Private ReadOnly _style As LineStyle

        Public Sub New(ByVal from As PointF, ByVal [to] As PointF, ByVal color As Color, ByVal weight As Single, ByVal style As LineStyle)
            _from = from
            _to = [to]
            _color = color
            _weight = weight
            _style = style
        End Sub

        Friend Shared Function CreatePen(ByVal color As Color, ByVal weight As Single, ByVal style As LineStyle) As Pen
            ' The weight is in pixels at 96 per inch.
            Dim pen As New Pen(color, Math.Max(weight, 1) / 96.0!)
            Select Case style
                Case LineStyle.Dash : pen.DashStyle = DashStyle.Dash
                Case LineStyle.Dot : pen.DashStyle = DashStyle.Dot
                Case LineStyle.DashDot : pen.DashStyle = DashStyle.DashDot
                Case LineStyle.DashDotDot : pen.DashStyle = DashStyle.DashDotDot
            End Select
            Return pen
        End Function

        Public Overrides Sub Draw(ByVal g As Graphics)
            If _style = LineStyle.Transparent Then Return
            Using pen As Pen = CreatePen(_color, _weight, _style)
                g.DrawLine(pen, _from, _to)
            End Using
        End Sub
    End Class

    Friend Class ShapeItem
        Inherits PageItem

        Private ReadOnly _type As ShapeType
        Private ReadOnly _bounds As RectangleF
        Private ReadOnly _color As Color, _back As Color
        Private ReadOnly _weight As Single, _radius As Single
        Private ReadOnly _style As LineStyle

        Public Sub New(ByVal type As ShapeType, ByVal bounds As RectangleF, ByVal color As Color, ByVal weight As Single, ByVal style As LineStyle, ByVal radius As Single, ByVal back As Color)
            _type = type
            _bounds = bounds
            _color = color
            _weight = weight
            _style = style
            _radius = radius
            _back = back
        End Sub

        Public Overrides Sub Draw(ByVal g As Graphics)
            Using path As New GraphicsPath
                Select Case _type
                    Case ShapeType.Ellipse
                        path.AddEllipse(_bounds)
                    Case ShapeType.RoundRect
                        ' The radius is a percentage of the shorter side.
                        Dim d As Single = Math.Max(Math.Min(_bounds.Width, _bounds.Height) * _radius / 100.0! * 2, 0.001!)
                        path.AddArc(_bounds.X, _bounds.Y, d, d, 180, 90)
                        path.AddArc(_bounds.Right - d, _bounds.Y, d, d, 270, 90)
                        path.AddArc(_bounds.Right - d, _bounds.Bottom - d, d, d, 0, 90)
                        path.AddArc(_bounds.X, _bounds.Bottom - d, d, d, 90, 90)
                        path.CloseFigure()
                    Case Else
                        path.AddRectangle(_bounds)
                End Select
                If _back.A > 0 Then
                    Using brush As New SolidBrush(_back)
                        g.FillPath(brush, path)
                    End Using
                End If
                If _style <> LineStyle.Transparent Then
                    Using pen As Pen = LineItem.CreatePen(_color, _weight, _style)
                        g.DrawPath(pen, path)
                    End Using
                End If
            End Using
        End Sub
    End Class

    Friend Class ImageItem
        Inherits PageItem

        Private ReadOnly _image As Image
        Private ReadOnly _bounds As RectangleF
        Private ReadOnly _mode As SizeModes
        Private ReadOnly _align As PictureAlignment

        Public Sub New(ByVal image As Image, ByVal bounds As RectangleF, ByVal mode As SizeModes, ByVal align As PictureAlignment)
            _image = image
            _bounds = bounds
            _mode = mode
            _align = align
        End Sub

        Public Overrides Sub Draw(ByVal g As Graphics)
            If _image Is Nothing Then Return
            Dim w As Single = _image.Width / _image.HorizontalResolution
            Dim h As Single = _image.Height / _image.VerticalResolution
            Select Case _mode
                Case SizeModes.Stretch
                    w = _bounds.Width
                    h = _bounds.Height
                Case SizeModes.Zoom
                    Dim scale As Single = Math.Min(_bounds.Width / w, _bounds.Height / h)
                    w *= scale
                    h *= scale
            End Select
            Dim x As Single = _bounds.X, y As Single = _bounds.Y
            Select Case _align
                Case PictureAlignment.Center
                    x += (_bounds.Width - w) / 2
                    y += (_bounds.Height - h) / 2
                Case PictureAlignment.TopRight
                    x += _bounds.Width - w
                Case PictureAlignment.BottomLeft
                    y += _bounds.Height - h
                Case PictureAlignment.BottomRight
                    x += _bounds.Width - w
                    y += _bounds.Height - h
            End Select
            Dim clip As Region = g.Clip
            g.SetClip(_bounds)
            g.DrawImage(_image, x, y, w, h)
            g.Clip = clip
        End Sub
    End Class

End Namespace
