''' <summary>
''' 印刷プレビュー
''' </summary>
Public Class FrmPreview
    Inherits System.Windows.Forms.Form

    Private ReadOnly _viewer As New DataDynamics.ActiveReports.Viewer.Viewer
    Private ReadOnly _lblPage As New ToolStripLabel

    Public Sub New(ByVal rpt As DataDynamics.ActiveReports.ActiveReport)
        Me.Text = My.Application.Info.Title & " プレビュー"
        Me.Size = New Size(900, 700)
        Me.StartPosition = FormStartPosition.CenterParent
        Dim bar As New ToolStrip
        bar.Items.Add("前へ", Nothing, Sub() MovePage(-1))
        bar.Items.Add(_lblPage)
        bar.Items.Add("次へ", Nothing, Sub() MovePage(1))
        bar.Items.Add(New ToolStripSeparator)
        ' Each click multiplies the zoom by 1.25 and the next button divides by it, so one of each
        ' returns to about the same zoom.
        bar.Items.Add("拡大", Nothing, Sub() _viewer.ReportViewer.Zoom *= 1.25!)
        bar.Items.Add("縮小", Nothing, Sub() _viewer.ReportViewer.Zoom /= 1.25!)
        _viewer.Dock = DockStyle.Fill
        ' The viewer is added before the toolbar because docking lays out the last-added control
        ' first: the toolbar takes the top strip and the viewer fills the rest.
        Me.Controls.Add(_viewer)
        Me.Controls.Add(bar)
        _viewer.Document = rpt.Document
        ' A delta of 0 keeps the current page and only fills the page label.
        MovePage(0)
    End Sub

    Private Sub MovePage(ByVal delta As Integer)
        Dim count As Integer = _viewer.Document.Pages.Count
        ' Clamped to the document's pages: on index 0 of 3, delta -1 gives Max(0, Min(2, -1)) = 0.
        ' With no pages, count - 1 is -1, so the index stays 0 and the label reads "1 / 0".
        _viewer.ReportViewer.CurrentPage = Math.Max(0, Math.Min(count - 1, _viewer.ReportViewer.CurrentPage + delta))
        _lblPage.Text = String.Format("{0} / {1}", _viewer.ReportViewer.CurrentPage + 1, count)
    End Sub

End Class
