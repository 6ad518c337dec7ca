' Base class for typed constant sets. Each subclass creates a fixed group of instances, and each
' instance has a code, a name and an optional alias. Equals, GetHashCode and the = and <>
' operators decide identity by the code alone, and Equals also requires the same runtime type. For
' XML, only the code is written. On reading, the code is looked up in the subclass's own list from
' GetItems, and that item's name and alias are copied in, so the list must already be filled
' before any deserialization.
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Xml.Schema

Namespace Constant
<Serializable()> _
Public MustInherit Class ConstantItem

    Implements System.Xml.Serialization.IXmlSerializable
    ''' <summary>
    ''' The code that identifies the constant; equality, hashing and the XML form all depend on it
    ''' alone.
    ''' </summary>
    Protected _iCd As Integer
    Protected _sName As String = String.Empty
    Protected _sAliasName As String = String.Empty

    Public Property Cd() As Integer
        Get
            Return _iCd
        End Get
        Set(ByVal value As Integer)
            _iCd = value
        End Set
    End Property


    Public Property Name() As String
        Get
            Return _sName
        End Get
        Set(ByVal value As String)
            _sName = value
        End Set
    End Property

    Public Property AliasName() As String
        Get
            Return _sAliasName
        End Get
        Set(ByVal value As String)
            _sAliasName = value
        End Set
    End Property

    'for XmlSerializer
    Protected Sub New()

    End Sub

    Public Sub New(ByVal cd As Integer, ByVal name As String)

        _iCd = cd
        _sName = name
    End Sub

    Public Sub New(ByVal cd As Integer, ByVal name As String, ByVal aliasname As String)

        Me.New(cd, name)
        _sAliasName = aliasname

    End Sub

    Public Overrides Function ToString() As String

        Return String.Format("Cd={0},Nmae={1},AliasName={2}", _iCd, _sName, _sAliasName)

    End Function

    ''' <summary>
    ''' 一致チェック
    ''' </summary>
    ''' <param name="obj">チェック値</param>
    ''' <returns>True一致</returns>
    ''' <remarks></remarks>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean

        If obj Is Nothing Then
            Return False
        End If

        ' Requires an exact runtime type match, so a subclass instance never equals an instance of
        ' a sibling subclass that has the same code.
        If Me.GetType IsNot obj.GetType Then
            Return False
        End If

        ' Only the code is compared, so two items with Cd 2 and different names or aliases count
        ' as equal.
        Return CType(obj, ConstantItem).Cd = Me.Cd

    End Function

    ''' <summary>
    ''' ハッシュ済み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetHashCode() As Integer
        ' Returns the code itself, which stays consistent with Equals comparing only Cd.
        Return Cd
    End Function

    Public Shared Operator =(ByVal left As ConstantItem, _
                             ByVal right As ConstantItem) As Boolean

        If left Is Nothing OrElse right Is Nothing Then
            ' When either side is Nothing, the result is True only if both are Nothing.
            Return (left Is Nothing And right Is Nothing)
        End If

        ' Unlike Equals, there is no type check here, so items of different subclasses with the
        ' same code compare as equal.
        Return (left.Cd = right.Cd)

    End Operator


    Public Shared Operator <>(ByVal left As ConstantItem, _
                              ByVal right As ConstantItem) As Boolean

        If left Is Nothing OrElse right Is Nothing Then
            Return Not (left Is Nothing And right Is Nothing)
        End If

        Return (left.Cd <> right.Cd)

    End Operator


    ''' <summary>
    ''' XmlSerializer
    ''' </summary>
    Public Function GetSchema() As XmlSchema Implements IXmlSerializable.GetSchema

        Return Nothing

    End Function

    ''' <summary>
    ''' Reads the element text written by WriteXml and restores the name and alias from the matching
    ''' predefined item.
    ''' </summary>
    Public Sub ReadXml(ByVal reader As XmlReader) Implements IXmlSerializable.ReadXml

        Dim iCd As Integer

        ' A self-closing element has no end tag of its own, so the read ends at its start tag.
        Dim isEmptyElement As Boolean = reader.IsEmptyElement
        ''ReadStartElement相当のメソッド実行
        reader.Read()
        If isEmptyElement Then Return

        If reader.HasValue Then
            ' Integer.Parse throws on text that is not an integer. A code that matches no item in
            ' GetItems leaves all three fields as they were.
            iCd = Integer.Parse(reader.ReadString)

            Dim Con As ConstantItem

            ' For example, element text "3" read into a DirectionType finds the item with Cd 3 and
            ' copies its code, name and alias.
            For Each item As Object In Me.GetItems
                Con = CType(item, ConstantItem)
                If Con.Cd = iCd Then
                    _iCd = Con.Cd
                    _sName = Con.Name
                    _sAliasName = Con.AliasName
                    Exit For
                End If
            Next
        End If

        ''ReadEndElement相当のメソッド実行
        reader.ReadEndElement()

    End Sub

    ''' <summary>
    ''' Subclasses return their shared list of predefined instances, which ReadXml searches by code.
    ''' </summary>
    Protected MustOverride Function GetItems() As IList


    ''' <summary>
    ''' Writes only the code as the element text; the name and alias are recovered from GetItems
    ''' when the XML is read back.
    ''' </summary>
    Public Sub WriteXml(ByVal writer As XmlWriter) Implements IXmlSerializable.WriteXml

        ''XMLに書き込むメソッド実行
        writer.WriteValue(_iCd)

    End Sub

End Class
End Namespace
