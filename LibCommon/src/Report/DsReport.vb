Namespace Report
    ''' <summary>
    ''' 帳票データ（型指定データセット）
    ''' </summary>
    ''' <remarks>
    ''' Hed holds one row per card, keyed by KeyNo; Tok holds the customer of a card, related on
    ''' TokCd; Body holds a card's lines, related on KeyNo. The relations enforce nothing, so a Tok
    ''' row may be added before its Hed row. String columns read as "" when null.
    ''' </remarks>
    <Serializable()> _
    Public Class DsReport
        Inherits DataSet

        ''' <summary>
        ''' Hed, Tok and Body are assigned only in the constructor, since read-only auto-properties
        ''' can be set nowhere else, so each DsReport always owns exactly these three table
        ''' instances.
        ''' </summary>
        Public ReadOnly Property Hed As HedDataTable
        Public ReadOnly Property Tok As TokDataTable
        Public ReadOnly Property Body As BodyDataTable

        ''' <summary>
        ''' The tables must be added to Tables before the relations are created, because
        ''' Relations.Add needs the parent and child columns to belong to tables of this DataSet.
        ''' </summary>
        Public Sub New()
            MyBase.New("DsReport")
            Hed = New HedDataTable
            Tok = New TokDataTable
            Body = New BodyDataTable
            Tables.Add(Hed)
            Tables.Add(Tok)
            Tables.Add(Body)
            ' Hed is the parent on TokCd, so a Hed row's Tok children are every Tok row with the
            ' same TokCd, and two Hed rows sharing a TokCd see the same Tok rows.
            Relations.Add(New DataRelation("Hed_Tok", Hed.TokCdColumn, Tok.TokCdColumn, False))
            Relations.Add(New DataRelation("Hed_Body", Hed.KeyNoColumn, Body.KeyNoColumn, False))
        End Sub

        ''' <summary>
        ''' Shadows hides DataSet.Copy only when the call is made through a DsReport reference;
        ''' through a plain DataSet reference the base Copy runs. Merge fills the new instance's
        ''' tables by matching table names.
        ''' </summary>
        Public Shadows Function Copy() As DsReport
            Dim ds As New DsReport
            ds.Merge(Me)
            Return ds
        End Function

        ''' <summary>IsPrint が指定値の行と、その子行をコピーします（KeyNo と順序はそのまま）</summary>
        Public Function CopyPrintData(ByVal isPrint As Boolean) As DsReport
            ' Hed rows are visited in their collection order. A row whose IsPrint is null is
            ' skipped whether isPrint is True or False.
            Dim ds As New DsReport
            For Each row As HedRow In Hed
                ' IsIsPrintNull is tested first because the IsPrint getter uses CBool, which
                ' throws InvalidCastException on DBNull.
                If Not row.IsIsPrintNull AndAlso row.IsPrint = isPrint Then CopyRow(row, ds)
            Next
            Return ds
        End Function

        ''' <summary>指定位置の Hed 行と、その子行をコピーします</summary>
        Public Function CopyData(ByVal index As Integer) As DsReport
            Dim ds As New DsReport
            ' index is a position in Hed.Rows, not a KeyNo. A position outside the rows throws
            ' instead of returning an empty DsReport.
            CopyRow(Hed(index), ds)
            Return ds
        End Function

        ''' <summary>
        ''' ImportRow copies each row's values and row state into ds. Tok rows are found through
        ''' TokCd, so if two copied Hed rows share a TokCd, their Tok rows are imported twice; Tok
        ''' has no primary key, so both copies stay.
        ''' </summary>
        Private Shared Sub CopyRow(ByVal row As HedRow, ByVal ds As DsReport)
            ds.Hed.ImportRow(row)
            For Each child As TokRow In row.GetTokRows
                ds.Tok.ImportRow(child)
            Next
            For Each child As BodyRow In row.GetBodyRows
                ds.Body.ImportRow(child)
            Next
        End Sub

        ''' <summary>テスト印刷用のダミーデータを作成します</summary>
        Public Shared Function CreateDumyData(ByVal count As Integer) As DsReport
            ' For each i, a Tok row is added first and then a Hed row pointing at it. With count 3
            ' the TokCd values are TEST001 to TEST003 and the KeyNo values are 1 to 3. A count of
            ' 0 or less returns empty tables. Body is never filled.
            Dim ds As New DsReport
            For i As Integer = 1 To count
                Dim tok As TokRow = ds.Tok.NewTokRow
                ' The "000" format pads to three digits, so 7 gives "007" and 1000 gives "1000".
                tok.TokCd = "TEST" & i.ToString("000")
                tok.TokNm1 = "株式会社　見本商事"
                tok.TokNm2 = "テスト印刷 " & i.ToString
                tok.TokBushoNm1 = "総務部"
                tok.TokBushoNm2 = "総務課"
                tok.TokYakuNm = "課長"
                tok.TokTanNm = "見本　太郎"
                tok.TokYubin = "100-0001"
                tok.TokAddr1 = "東京都千代田区千代田1丁目1番1号"
                tok.TokAddr2 = "見本ビル101"
                tok.FurikomiKozaInfo = "見本銀行　本店　普通　1234567"
                tok.TokKeisho = "様"
                ds.Tok.AddTokRow(tok)
                Dim hed As HedRow = ds.Hed.NewHedRow
                hed.KeyNo = i
                hed.TokCd = tok.TokCd
                hed.IsPrint = True
                ds.Hed.AddHedRow(hed)
            Next
            Return ds
        End Function

#Region "テーブル"
        ''' <summary>
        ''' GetRowType reports TRow as the row class, and each subclass's NewRowFromBuilder builds
        ''' that class, so every row in the table can be cast to TRow.
        ''' </summary>
        Public MustInherit Class TypedTable(Of TRow As DataRow)
            Inherits DataTable
            Implements IEnumerable(Of TRow)

            Protected Sub New(ByVal name As String)
                MyBase.New(name)
            End Sub

            Protected Overrides Function GetRowType() As Type
                Return GetType(TRow)
            End Function

            Protected Function AddColumn(ByVal name As String, ByVal type As Type) As DataColumn
                Return Columns.Add(name, type)
            End Function

            ''' <summary>
            ''' Rows.Count includes rows marked deleted until AcceptChanges removes them.
            ''' </summary>
            Public ReadOnly Property Count As Integer
                Get
                    Return Rows.Count
                End Get
            End Property

            ''' <summary>
            ''' The cast holds because every row of this table is created by NewRowFromBuilder as
            ''' TRow.
            ''' </summary>
            Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
                Get
                    Return CType(Rows(index), TRow)
                End Get
            End Property

            ''' <summary>
            ''' Enumeration also yields deleted rows, and reading a deleted row's values throws.
            ''' </summary>
            Public Function GetEnumerator() As IEnumerator(Of TRow) Implements IEnumerable(Of TRow).GetEnumerator
                Return Rows.Cast(Of TRow)().GetEnumerator()
            End Function

            ''' <summary>
            ''' The non-generic interface forwards to the generic enumerator so that both give the
            ''' same sequence.
            ''' </summary>
            Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
                Return GetEnumerator()
            End Function
        End Class

        Public Class HedDataTable
            Inherits TypedTable(Of HedRow)

            ''' <summary>
            ''' VB runs these initializers after the MyBase.New call, so the columns exist before
            ''' the constructor body sets PrimaryKey. The declaration order fixes the column
            ''' ordinals.
            ''' </summary>
            Public ReadOnly KeyNoColumn As DataColumn = AddColumn("KeyNo", GetType(Integer))
            Public ReadOnly TokCdColumn As DataColumn = AddColumn("TokCd", GetType(String))
            Public ReadOnly IsPrintColumn As DataColumn = AddColumn("IsPrint", GetType(Boolean))
            Public ReadOnly ErrorContentColumn As DataColumn = AddColumn("ErrorContent", GetType(String))
            Public ReadOnly WarningContentColumn As DataColumn = AddColumn("WarningContent", GetType(String))

            Public Sub New()
                MyBase.New("Hed")
                ' The key makes KeyNo unique and non-null, so adding a second row with the same
                ' KeyNo throws ConstraintException. It also lets Rows.Find work in FindByKeyNo.
                PrimaryKey = New DataColumn() {KeyNoColumn}
            End Sub

            Public Function NewHedRow() As HedRow
                Return CType(NewRow(), HedRow)
            End Function

            Public Sub AddHedRow(ByVal row As HedRow)
                Rows.Add(row)
            End Sub

            ''' <summary>
            ''' Returns Nothing when no row has the key.
            ''' </summary>
            Public Function FindByKeyNo(ByVal keyNo As Integer) As HedRow
                Return CType(Rows.Find(keyNo), HedRow)
            End Function

            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New HedRow(builder)
            End Function

            ''' <summary>
            ''' DataTable.Clone and Copy call CreateInstance, so the resulting tables keep their
            ''' typed class and row type.
            ''' </summary>
            Protected Overrides Function CreateInstance() As DataTable
                Return New HedDataTable
            End Function
        End Class

        Public Class TokDataTable
            Inherits TypedTable(Of TokRow)

            ''' <summary>
            ''' As a field initializer, TokCd becomes the first column, and the constructor body
            ''' adds the rest after it. Without a primary key, duplicate TokCd values are allowed.
            ''' </summary>
            Public ReadOnly TokCdColumn As DataColumn = AddColumn("TokCd", GetType(String))

            Public Sub New()
                MyBase.New("Tok")
                ' These names must match the strings used by the TokRow properties. If a name is
                ' renamed on only one side, that accessor throws ArgumentException for an unknown
                ' column.
                For Each name As String In New String() {"TokNm1", "TokNm2", "TokBushoNm1", "TokBushoNm2", "TokYakuNm", "TokTanNm", "TokYubin", "TokAddr1", "TokAddr2", "FurikomiKozaInfo", "TokKeisho"}
                    AddColumn(name, GetType(String))
                Next
            End Sub

            Public Function NewTokRow() As TokRow
                Return CType(NewRow(), TokRow)
            End Function

            Public Sub AddTokRow(ByVal row As TokRow)
                Rows.Add(row)
            End Sub

            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New TokRow(builder)
            End Function

            Protected Overrides Function CreateInstance() As DataTable
                Return New TokDataTable
            End Function
        End Class

        Public Class BodyDataTable
            Inherits TypedTable(Of BodyRow)

            ''' <summary>
            ''' KeyNo is Body's only column. It exists so that the Hed_Body relation can find a
            ''' card's lines.
            ''' </summary>
            Public ReadOnly KeyNoColumn As DataColumn = AddColumn("KeyNo", GetType(Integer))

            Public Sub New()
                MyBase.New("Body")
            End Sub

            Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
                Return New BodyRow(builder)
            End Function

            Protected Overrides Function CreateInstance() As DataTable
                Return New BodyDataTable
            End Function
        End Class
#End Region

#Region "行"
        Public MustInherit Class TypedRow
            Inherits DataRow

            Protected Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' A null value reads as String.Empty. A non-string value is converted with CStr, and
            ''' an unknown column name throws ArgumentException.
            ''' </summary>
            Protected Function GetText(ByVal name As String) As String
                Return If(IsNull(name), String.Empty, CStr(Me(name)))
            End Function
        End Class

        Public Class HedRow
            Inherits TypedRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property KeyNo As Integer
                Get
                    ' CInt throws InvalidCastException while KeyNo is still null, for example on a
                    ' new row before KeyNo is set.
                    Return CInt(Me("KeyNo"))
                End Get
                Set(ByVal value As Integer)
                    Me("KeyNo") = value
                End Set
            End Property

            Public Property TokCd As String
                Get
                    Return GetText("TokCd")
                End Get
                Set(ByVal value As String)
                    Me("TokCd") = value
                End Set
            End Property

            Public Property IsPrint As Boolean
                Get
                    ' CBool throws on a null value, so callers that may meet a null call
                    ' IsIsPrintNull first, as CopyPrintData does.
                    Return CBool(Me("IsPrint"))
                End Get
                Set(ByVal value As Boolean)
                    Me("IsPrint") = value
                End Set
            End Property

            Public Function IsIsPrintNull() As Boolean
                Return IsNull("IsPrint")
            End Function

            Public Property ErrorContent As String
                Get
                    Return GetText("ErrorContent")
                End Get
                Set(ByVal value As String)
                    Me("ErrorContent") = value
                End Set
            End Property

            Public Property WarningContent As String
                Get
                    Return GetText("WarningContent")
                End Get
                Set(ByVal value As String)
                    Me("WarningContent") = value
                End Set
            End Property

            Public Function GetTokRows() As TokRow()
                ' The relation names "Hed_Tok" and "Hed_Body" must match the names given in the
                ' DsReport constructor, or GetChildRows throws ArgumentException.
                Return CType(GetChildRows("Hed_Tok"), TokRow())
            End Function

            Public Function GetBodyRows() As BodyRow()
                Return CType(GetChildRows("Hed_Body"), BodyRow())
            End Function
        End Class

        Public Class TokRow
            Inherits TypedRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' This lets a caller test for a null TokCd, because the TokCd getter returns "" for
            ''' null and cannot tell null apart from an empty string.
            ''' </summary>
            Public Function IsTokCdNull() As Boolean
                Return IsNull("TokCd")
            End Function

            Public Property TokCd As String
                Get
                    Return GetText("TokCd")
                End Get
                Set(ByVal value As String)
                    Me("TokCd") = value
                End Set
            End Property

            Public Property TokNm1 As String
                Get
                    Return GetText("TokNm1")
                End Get
                Set(ByVal value As String)
                    Me("TokNm1") = value
                End Set
            End Property

            Public Property TokNm2 As String
                Get
                    Return GetText("TokNm2")
                End Get
                Set(ByVal value As String)
                    Me("TokNm2") = value
                End Set
            End Property

            Public Property TokBushoNm1 As String
                Get
                    Return GetText("TokBushoNm1")
                End Get
                Set(ByVal value As String)
                    Me("TokBushoNm1") = value
                End Set
            End Property

            Public Property TokBushoNm2 As String
                Get
                    Return GetText("TokBushoNm2")
                End Get
                Set(ByVal value As String)
                    Me("TokBushoNm2") = value
                End Set
            End Property

            Public Property TokYakuNm As String
                Get
                    Return GetText("TokYakuNm")
                End Get
                Set(ByVal value As String)
                    Me("TokYakuNm") = value
                End Set
            End Property

            Public Property TokTanNm As String
                Get
                    Return GetText("TokTanNm")
                End Get
                Set(ByVal value As String)
                    Me("TokTanNm") = value
                End Set
            End Property

            Public Property TokYubin As String
                Get
                    Return GetText("TokYubin")
                End Get
                Set(ByVal value As String)
                    Me("TokYubin") = value
                End Set
            End Property

            Public Property TokAddr1 As String
                Get
                    Return GetText("TokAddr1")
                End Get
                Set(ByVal value As String)
                    Me("TokAddr1") = value
                End Set
            End Property

            Public Property TokAddr2 As String
                Get
                    Return GetText("TokAddr2")
                End Get
                Set(ByVal value As String)
                    Me("TokAddr2") = value
                End Set
            End Property

            Public Property FurikomiKozaInfo As String
                Get
                    Return GetText("FurikomiKozaInfo")
                End Get
                Set(ByVal value As String)
                    Me("FurikomiKozaInfo") = value
                End Set
            End Property

            Public Property TokKeisho As String
                Get
                    Return GetText("TokKeisho")
                End Get
                Set(ByVal value As String)
                    Me("TokKeisho") = value
                End Set
            End Property
        End Class

        Public Class BodyRow
            Inherits TypedRow

            ''' <summary>
            ''' BodyRow adds no typed accessors, so Body values are reached only through the base
            ''' DataRow indexer.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
#End Region

    End Class
End Namespace
