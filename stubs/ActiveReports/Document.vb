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
                                                  e.Graphics.PageUnit = GraphicsUnit.Inch
                                                  e.Graphics.TranslateTransform(-e.PageSettings.HardMarginX / 100, -e.PageSettings.HardMarginY / 100)
                                                  Pages(index).Draw(e.Graphics)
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
