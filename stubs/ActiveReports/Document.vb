' Stand-in for the document part of the commercial DataDynamics.ActiveReports report engine, which
' no package registry serves. Written from this project's callers: a document is a list of pages,
' a page a list of drawing items in inches, printed through System.Drawing.Printing.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Namespace DataDynamics.ActiveReports.Document

    Public Enum PageOrientation
        [Default]
        Portrait
        Landscape
    End Enum

    ''' <summary>One thing drawn on a page; the graphics are in inches from the paper's top left.</summary>
    Public MustInherit Class PageItem
        Public MustOverride Sub Draw(ByVal g As Graphics)
    End Class

    Public Class Page
        Implements IDisposable

        Public Property Width As Single
        Public Property Height As Single
        Public ReadOnly Property Items As New List(Of PageItem)

        Public Sub New(ByVal width As Single, ByVal height As Single)
            Me.Width = width
            Me.Height = height
        End Sub

        Public Function Clone() As Object
            Dim copy As New Page(Width, Height)
            copy.Items.AddRange(Items)
            Return copy
        End Function

        ''' <summary>Draws another page on top of this one.</summary>
        Public Sub Overlay(ByVal page As Page)
            Items.AddRange(page.Items)
        End Sub

        Public Sub Clear()
            Items.Clear()
        End Sub

        ''' <summary>Draws the page at the graphics' current transform, in inches.</summary>
        Public Sub Draw(ByVal g As Graphics)
            Dim state As GraphicsState = g.Save()
            g.PageUnit = GraphicsUnit.Inch
            g.PageScale = 1
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            For Each item As PageItem In Items
                item.Draw(g)
            Next
            g.Restore(state)
        End Sub

        ''' <summary>A picture of the page on white at dpi dots per inch.</summary>
        Public Function ToBitmap(ByVal dpi As Single) As Bitmap
            Dim bmp As New Bitmap(Math.Max(1, CInt(Width * dpi)), Math.Max(1, CInt(Height * dpi)))
            bmp.SetResolution(dpi, dpi)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Draw(g)
            End Using
            Return bmp
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Items.Clear()
        End Sub
    End Class

    Public Class PagesCollection
        Inherits System.Collections.ObjectModel.Collection(Of Page)
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            Clear()
        End Sub
    End Class

    Public Class Printer
        Public Property PrinterName As String = String.Empty
        Public Property PrinterSettings As New PrinterSettings
    End Class

    Public Class Document
        Implements IDisposable

        Public Property Name As String = String.Empty
        Public ReadOnly Property Printer As New Printer
        Public ReadOnly Property Pages As New PagesCollection
        Public Property CacheToDisk As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        ''' <summary>Prints every page to Printer.PrinterName as one job; False when it could not.</summary>
        Public Function Print(ByVal showPrintDialog As Boolean, ByVal showStatusDialog As Boolean, ByVal usePrintingThread As Boolean) As Boolean
            If Pages.Count = 0 Then Return False
            Try
                Using doc As New PrintDocument
                    doc.PrinterSettings = Printer.PrinterSettings
                    If Not String.IsNullOrEmpty(Printer.PrinterName) Then doc.PrinterSettings.PrinterName = Printer.PrinterName
                    If Not doc.PrinterSettings.IsValid Then Return False
                    doc.DocumentName = Name
                    doc.DefaultPageSettings.PaperSize = doc.PrinterSettings.DefaultPageSettings.PaperSize
                    doc.DefaultPageSettings.Margins = New Drawing.Printing.Margins(0, 0, 0, 0)
                    Dim index As Integer = 0
                    AddHandler doc.QueryPageSettings, Sub(sender As Object, e As QueryPageSettingsEventArgs)
                                                          e.PageSettings.Landscape = Pages(index).Width > Pages(index).Height
                                                      End Sub
                    AddHandler doc.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                                  ' Drawn as a picture of the page: libgdiplus's printing surface loses drawing done at an inch unit.
                                                  Dim w As Single = Pages(index).Width, h As Single = Pages(index).Height
                                                  Using bmp As Bitmap = Pages(index).ToBitmap(200)
                                                      ' A landscape page on paper the printer keeps upright is turned.
                                                      If (w > h) <> (e.PageBounds.Width > e.PageBounds.Height) Then
                                                          bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                                                          Dim t As Single = w : w = h : h = t
                                                      End If
                                                      e.Graphics.PageUnit = GraphicsUnit.Inch
                                                      e.Graphics.DrawImage(bmp, New RectangleF(-e.PageSettings.HardMarginX / 100.0!, -e.PageSettings.HardMarginY / 100.0!, w, h))
                                                  End Using
                                                  index += 1
                                                  e.HasMorePages = index < Pages.Count
                                              End Sub
                    doc.Print()
                End Using
                Return True
            Catch ex As Exception When TypeOf ex Is InvalidPrinterException OrElse TypeOf ex Is System.ComponentModel.Win32Exception OrElse TypeOf ex Is InvalidOperationException
                Return False
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Pages.Clear()
        End Sub
    End Class

End Namespace
