' Part of the stand-in for the commercial DataDynamics.ActiveReports report engine: a Windows Forms
' control that shows one page of a document at a zoom.
Namespace DataDynamics.ActiveReports.Viewer

    ''' <summary>
    ''' Viewer settings and a scrolling panel that paints one page of its document as a bitmap at 96
    ''' dpi times the zoom. Setting the zoom, the current page or the document repaints it, and a
    ''' page number out of range is clamped to the first or last page.
    ''' </summary>
    Public Enum DisplayUnits
        Inches
        Metric
    End Enum

    Public Enum ViewType
        Normal
        Continuous
        Multipage
    End Enum

    Public Class ReportViewerSettings
        Private ReadOnly _owner As Viewer
        Private _zoom As Single = 1
        Private _currentPage As Integer

        Friend Sub New(ByVal owner As Viewer)
            _owner = owner
        End Sub

        Public Property Zoom As Single
            Get
                Return _zoom
            End Get
            Set(ByVal value As Single)
                _zoom = value
                _owner.UpdatePage()
            End Set
        End Property

        Public Property CurrentPage As Integer
            Get
                Return _currentPage
            End Get
            Set(ByVal value As Integer)
                _currentPage = value
                _owner.UpdatePage()
            End Set
        End Property

        Public Property DisplayUnits As DisplayUnits
        Public Property MultiplePageCols As Integer
        Public Property MultiplePageRows As Integer
        Public Property RulerVisible As Boolean
        Public Property ViewType As ViewType
    End Class

    Public Class TableOfContentsSettings
        Public Property Text As String
        Public Property Width As Integer
        Public Property Visible As Boolean
    End Class

    Public Class ToolbarSettings
        Public Property Font As Font
        Public Property Visible As Boolean = True
    End Class

    Public Class Viewer
        Inherits Panel

        Private ReadOnly _canvas As New PictureBox
        Private _document As Document.Document

        Public ReadOnly Property ReportViewer As ReportViewerSettings
        Public ReadOnly Property TableOfContents As New TableOfContentsSettings
        Public ReadOnly Property Toolbar As New ToolbarSettings
        Public Property TabTitleLength As Integer

        Public Sub New()
            ReportViewer = New ReportViewerSettings(Me)
            AutoScroll = True
            _canvas.Location = New Point(8, 8)
            _canvas.SizeMode = PictureBoxSizeMode.AutoSize
            Controls.Add(_canvas)
        End Sub

        Public Property Document As Document.Document
            Get
                Return _document
            End Get
            Set(ByVal value As Document.Document)
                _document = value
                UpdatePage()
            End Set
        End Property

        ''' <summary>Paints the current page at the zoom onto the canvas.</summary>
        Friend Sub UpdatePage()
            Dim old As Image = _canvas.Image
            _canvas.Image = Nothing
            If old IsNot Nothing Then old.Dispose()
            If _document Is Nothing OrElse _document.Pages.Count = 0 Then Return
            Dim page As Document.Page = _document.Pages(Math.Min(Math.Max(ReportViewer.CurrentPage, 0), _document.Pages.Count - 1))
            Dim bmp As Bitmap = page.ToBitmap(96 * ReportViewer.Zoom)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.DrawRectangle(Pens.DimGray, 0, 0, bmp.Width - 1, bmp.Height - 1)
            End Using
            _canvas.Image = bmp
        End Sub
    End Class

End Namespace
