Imports LibCommon
Imports LibCommon.Report
Imports LibCommon.HagakiDesign

''' <summary>
''' ハガキ帳票の基底クラス
''' </summary>
''' <remarks>Each card report prints one record: the card of HedKeyNo in ReportData.</remarks>
Public Class HagakiReportBase
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private _isFetched As Boolean

    ''' <summary>重ねて印刷する画像帳票の名前（なければ空）</summary>
    Public Overridable ReadOnly Property ImageReportName() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>控え印刷</summary>
    Public Property IsHikaePrint As Boolean
    ''' <summary>印刷する見出し行のキー</summary>
    Public Property HedKeyNo As Integer
    ''' <summary>帳票データ</summary>
    Public Property ReportData As DsReport
    ''' <summary>用紙設定</summary>
    Public Property ReportSetting As ReportSetting
    ''' <summary>レイアウト</summary>
    Public Property LayoutAtena As LayoutItem

    Private Sub HagakiReportBase_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        _isFetched = False
    End Sub

    Private Sub HagakiReportBase_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' One record: the first fetch has data, every later one is the end.
        eArgs.EOF = _isFetched
        _isFetched = True
    End Sub

End Class
