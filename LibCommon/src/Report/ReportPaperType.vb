' Defines a fixed set of report paper layouts, each combining a code, a display label, a
' PaperKind, a paper size, an orientation flag and how many data records are tiled on one sheet as
' a count, columns and rows. Every layout is a shared field built through the private constructor,
' which appends itself to Items, so once the class is initialized Items lists the eight layouts in
' declaration order. Find picks a layout by its code, and the = and <> operators compare layouts
' by code alone.
Imports System.Drawing.Printing

Namespace Report
    ''' <summary>
    ''' レポート 用紙タイプ
    ''' </summary>
    Public NotInheritable Class ReportPaperType
        ''' <summary>
        ''' Must stay declared above the layout fields: shared initializers run in textual order and
        ''' the constructor adds to this list, so moving it below them would leave it Nothing when
        ''' the first layout is built.
        ''' </summary>
        Public Shared ReadOnly Items As New List(Of ReportPaperType)

        ''' <summary> A5 横 </summary>
        Public Shared ReadOnly A5Yoko As New ReportPaperType(1, "A5 横", PaperKind.A5, Nothing, True, 1, 1, 1)
        ''' <summary> A5 縦 </summary>
        Public Shared ReadOnly A5Tate As New ReportPaperType(2, "A5 縦", PaperKind.A5, Nothing, False, 1, 1, 1)

        ''' <summary> A4 横 </summary>
        Public Shared ReadOnly A4Yoko As New ReportPaperType(3, "A4 横", PaperKind.A4, Nothing, True, 1, 1, 1)
        ''' <summary> A4 縦 </summary>
        Public Shared ReadOnly A4Tate As New ReportPaperType(4, "A4 縦", PaperKind.A4, Nothing, False, 1, 1, 1)

        ''' <summary> 1ページに2面 A4 横 </summary>
        Public Shared ReadOnly A4Yoko2 As New ReportPaperType(5, "A4 横 （2面）", PaperKind.A4, Nothing, True, 2, 2, 1)
        ''' <summary> 1ページに2面 A4 縦 </summary>
        Public Shared ReadOnly A4Tate2 As New ReportPaperType(6, "A4 縦 （2面）", PaperKind.A4, Nothing, False, 2, 1, 2)
        ''' <summary> 1ページに4面 A4 横 </summary>
        Public Shared ReadOnly A4Yoko4 As New ReportPaperType(7, "A4 横 （4面）", PaperKind.A4, Nothing, True, 4, 2, 2)
        ''' <summary> 1ページに4面 A4 縦 </summary>
        Public Shared ReadOnly A4Tate4 As New ReportPaperType(8, "A4 縦 （4面）", PaperKind.A4, Nothing, False, 4, 2, 2)

        Private _cd As Integer
        Private _name As String
        Private _paperKind As PaperKind
        ''' <summary>
        ''' Every shown layout passes Nothing here, so PaperSize holds the default value of Size for
        ''' all of them.
        ''' </summary>
        Private _paperSize As Size
        Private _landscape As Boolean
        ''' <summary>
        ''' In every shown layout MergeCount equals MergeColCnt times MergeRowCnt, e.g. A4Tate2 is 1
        ''' across by 2 down for 2 records, while A4Yoko2 is 2 across by 1 down; the constructor
        ''' does not check this.
        ''' </summary>
        Private _mergeCount As Integer
        Private _mergeColCnt As Integer
        Private _mergeRowCnt As Integer

        Public ReadOnly Property Cd() As Integer
            Get
                Return _cd
            End Get
        End Property

        ''' <summary>
        ''' Display label, e.g. "A4 横 （2面）" for code 5.
        ''' </summary>
        Public ReadOnly Property name() As String
            Get
                Return _name
            End Get
        End Property

        ''' <summary>用紙種類</summary>
        Public ReadOnly Property PaperKind() As PaperKind
            Get
                Return _paperKind
            End Get
        End Property

        ''' <summary>用紙サイズ</summary>
        Public ReadOnly Property PaperSize() As Size
            Get
                Return _paperSize
            End Get
        End Property

        ''' <summary>横、縦</summary>
        Public ReadOnly Property Landscape() As Boolean
            Get
                Return _landscape
            End Get
        End Property

        ''' <summary>1枚当たりのデータ件数</summary>
        Public ReadOnly Property MergeCount() As Integer
            Get
                Return _mergeCount
            End Get
        End Property

        ''' <summary>1枚当たりのデータ件数 横方向</summary>
        Public ReadOnly Property MergeColCnt() As Integer
            Get
                Return _mergeColCnt
            End Get
        End Property

        ''' <summary>1枚当たりのデータ件数 縦方向</summary>
        Public ReadOnly Property MergeRowCnt() As Integer
            Get
                Return _mergeRowCnt
            End Get
        End Property

        ''' <summary>
        ''' Private, so no code outside the class can add layouts; each call registers the new
        ''' instance in Items, and codes are not checked for duplicates.
        ''' </summary>
        Private Sub New(ByVal cd As Integer, ByVal name As String, ByVal paperKind As PaperKind, ByVal paperSize As Size, _
                        ByVal landscape As Boolean, ByVal mergeCount As Integer, ByVal mergeColCnt As Integer, ByVal mergeRowCnt As Integer)
            Me._cd = cd
            Me._name = name
            Me._paperKind = paperKind
            Me._paperSize = paperSize
            Me._landscape = landscape
            Me._mergeCount = mergeCount
            Me._mergeColCnt = mergeColCnt
            Me._mergeRowCnt = mergeRowCnt
            Items.Add(Me)
        End Sub

        ''' <summary>
        ''' 帳票用紙タイプを取得する
        ''' </summary>
        ''' <param name="cd">帳票用紙タイプコード</param>
        ''' <returns>LibCommon.Report.ReportPaperType</returns>
        ''' <remarks></remarks>
        Public Shared Function Find(ByVal cd As Integer) As ReportPaperType
            ' Linear scan in declaration order that returns the first match, e.g. Find(6) returns
            ' A4Tate2; a code outside 1 to 8 falls through to Nothing.
            For i As Integer = 0 To Items.Count - 1
                If Items(i).Cd = cd Then
                    Return Items(i)
                End If
            Next

            Return Nothing
        End Function

        ''' <summary>
        ''' 左辺の Report.ReportPaperType.Cd が右辺の
        ''' Report.ReportPaperType.Cd と等しい場合 True を返します
        ''' </summary>
        ''' <param name="left">Report.ReportPaperType</param>
        ''' <param name="right">Report.ReportPaperType</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Shared Operator =(ByVal left As ReportPaperType, ByVal right As ReportPaperType) As Boolean
            ' Is tests reference identity and does not invoke this overloaded operator, which
            ' keeps the Nothing checks from recursing into themselves.
            If left Is Nothing OrElse right Is Nothing Then
                ' True only when both sides are Nothing; a layout compared with Nothing is False.
                Return left Is Nothing And right Is Nothing
            Else
                ' Equality rests on Cd alone, so name, paper kind, orientation and merge counts
                ' are not compared.
                Return left.Cd = right.Cd
            End If
        End Operator

        ''' <summary>
        ''' 左辺の Report.ReportPaperType.Cd が右辺の
        ''' Report.ReportPaperType.Cd と等しくない場合 True を返します
        ''' </summary>
        ''' <param name="left">Report.ReportPaperType</param>
        ''' <param name="right">Report.ReportPaperType</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Shared Operator <>(ByVal left As ReportPaperType, ByVal right As ReportPaperType) As Boolean
            If left Is Nothing OrElse right Is Nothing Then
                ' Negation of the = rule: True when exactly one side is Nothing.
                Return Not (left Is Nothing And right Is Nothing)
            Else
                Return Not left.Cd = right.Cd
            End If
        End Operator

    End Class
End Namespace
