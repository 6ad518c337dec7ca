Imports System.Drawing.Printing
Imports System.Xml.Serialization

Namespace Report
    ''' <summary>
    ''' 帳票のプリンタ設定（Printer.xml / PrinterHagaki.xml に保存）
    ''' </summary>
    Public Class CsPrinterSettings : Inherits PrinterSettings

        ''' <summary>印刷する面</summary>
        Public Enum PrintKindType
            None
            Atena
            Naiyo
            Both
        End Enum

        ''' <summary>印刷する面</summary>
        Public Property PrintKind As PrintKindType
        ''' <summary>帳票用紙（ReportPaperType.Cd）</summary>
        Public Property ReportPaperCd As Integer
        ''' <summary>印字位置の補正（mm、-5～5）</summary>
        Public Property OffsetMargin As Point
        ''' <summary>印刷開始データ（Hed の 0 始まりの位置）</summary>
        Public Property PrintStartIndex As Integer
        ''' <summary>印刷終了データ（Hed の 0 始まりの位置）</summary>
        Public Property PrintEndIndex As Integer

        ''' <summary>
        ''' The serializer of Printer.xml and PrinterHagaki.xml. The paper sizes, sources and
        ''' resolutions are the printer's own and are not saved: loading would add the saved ones to
        ''' the lists that Mono has already filled from the printer, and the file would grow with
        ''' each save.
        ''' </summary>
        Public Shared Function CreateSerializer() As XmlSerializer
            Dim ignored As New XmlAttributeOverrides
            For Each name As String In {"PaperSizes", "PaperSources", "PrinterResolutions"}
                ignored.Add(GetType(PrinterSettings), name, New XmlAttributes With {.XmlIgnore = True})
            Next
            Return New XmlSerializer(GetType(CsPrinterSettings), ignored)
        End Function

        Public Sub New()
            ' Mono starts Duplex at 0, which is no Duplex value and cannot be written to XML.
            If Not [Enum].IsDefined(GetType(Duplex), Me.Duplex) Then Me.Duplex = Duplex.Default
        End Sub

    End Class
End Namespace
