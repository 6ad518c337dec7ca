Namespace Relation
    ''' <summary>
    ''' 得意先データ項目の関連付け（User.xml に保存）
    ''' </summary>
    Public Class Tok

        ''' <summary>
        ''' Only TokCd is a key item, and TokCd and TokNm1 are the only required ones; every other
        ''' item is optional.
        ''' </summary>
        Public Property TokCd As New RelationItem("得意先コード", True, True)
        Public Property TokNm1 As New RelationItem("得意先名１", False, True)
        Public Property TokNm2 As New RelationItem("得意先名２", False, False)
        Public Property TokBushoNm1 As New RelationItem("部署名１", False, False)
        Public Property TokBushoNm2 As New RelationItem("部署名２", False, False)
        Public Property TokYakuNm As New RelationItem("役職名", False, False)
        Public Property TokTanNm As New RelationItem("ご担当者名", False, False)
        Public Property TokYubin As New RelationItem("郵便番号", False, False)
        Public Property TokAddr1 As New RelationItem("住所１", False, False)
        Public Property TokAddr2 As New RelationItem("住所２", False, False)
        Public Property FurikomiKozaInfo As New RelationItem("振込先口座情報", False, False)
        Public Property TokKeisho As New RelationItem("得意先敬称", False, False)

        ''' <summary>項目（割付画面の行順）</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As RelationItem
            Get
                ' A new array is built on each read, but its elements are the same RelationItem
                ' objects the properties hold, so changing a returned item changes the mapping; an
                ' index outside 0 to 11 throws.
                Return ToArray()(index)
            End Get
        End Property

        ''' <summary>全項目を割付画面の行順で返します</summary>
        Public Function ToArray() As RelationItem()
            ' This order is the row order and is paired by position with each fields array in
            ' SetDefaultSelectFields, so a new item must be added here and to every array.
            Return New RelationItem() {TokCd, TokNm1, TokNm2, TokBushoNm1, TokBushoNm2, TokYakuNm, TokTanNm, TokYubin, TokAddr1, TokAddr2, FurikomiKozaInfo, TokKeisho}
        End Function

        ''' <summary>全項目の割付を解除します</summary>
        Public Sub ClearSelectField()
            For Each item As RelationItem In ToArray()
                item.SelectField = -1
            Next
        End Sub

        ''' <summary>
        ''' 会計システムの出力ファイルの列を割り付けます
        ''' </summary>
        ''' <remarks>
        ''' The column order of each system's export is assumed (see the README); an item a system
        ''' does not export stays unmapped. Items: TokCd, TokNm1, TokNm2, TokBushoNm1, TokBushoNm2,
        ''' TokYakuNm, TokTanNm, TokYubin, TokAddr1, TokAddr2, FurikomiKozaInfo, TokKeisho.
        ''' </remarks>
        Public Sub SetDefaultSelectFields(ByVal systemType As LocalConstant.ReadSystemType)
            Dim fields As Integer()
            If systemType = LocalConstant.ReadSystemType.Yayoi Then
                ' Position i gives the column for item i: for Yayoi, TokBushoNm1 at position 3
                ' reads column 6, and TokYubin at position 7 reads column 3.
                fields = New Integer() {0, 1, 2, 6, 7, 8, 9, 3, 4, 5, -1, 10}
            ElseIf systemType = LocalConstant.ReadSystemType.Bugyo Then
                fields = New Integer() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, -1, 10}
            ElseIf systemType = LocalConstant.ReadSystemType.Pca Then
                ' For Pca only seven items get a column; TokNm2, TokBushoNm2, TokYakuNm,
                ' FurikomiKozaInfo and TokKeisho stay at -1.
                fields = New Integer() {0, 1, -1, 5, -1, -1, 6, 2, 3, 4, -1, -1}
            Else
                ' Any other system type returns before touching the items, so their current
                ' mapping is kept.
                Return
            End If
            Dim items As RelationItem() = ToArray()
            For i As Integer = 0 To items.Length - 1
                items(i).SelectField = fields(i)
            Next
        End Sub

    End Class
End Namespace
