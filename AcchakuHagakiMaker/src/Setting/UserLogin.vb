' Keeps the web login e-mail address and password in one shared object that is saved to and loaded
' from an XML file, with the same lazy instance, overwrite-on-save and ignore-bad-XML rules as the
' user settings. Only the encrypted password is written; the plain form is worked out on demand
' through Tool.Cryptography with the application's setting key.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports LibCommon

Namespace Setting
    ''' <summary>ユーザー設定(出力)クラス</summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Public Class UserLogin
        ''' <summary>
        ''' The file sits in the parent of UserAppDataPath, beside User.xml, so it is shared across
        ''' product versions.
        ''' </summary>
        Private Shared ReadOnly XMLPATH As String = Path.Combine(Path.GetDirectoryName(Application.UserAppDataPath), "UserLogin.xml")

#Region " プロパティ "
        ''' <summary>インスタンス</summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared ReadOnly Property Instance() As UserLogin
            Get
                If _Instance Is Nothing Then
                    _Instance = New UserLogin
                End If
                Return _Instance
            End Get
        End Property
        Private Shared _Instance As UserLogin

#End Region


#Region " メソッド(出力) "
        ''' <summary>ログイン情報を出力します(保存する）</summary>
        ''' <remarks></remarks>
        Public Shared Sub Save()
            ' Overwrites any earlier file, and the XmlIgnore plain-text property is not written.
            Using fs As New FileStream(XMLPATH, FileMode.Create, FileAccess.Write)
                Dim ser As New XmlSerializer(GetType(UserLogin))
                ser.Serialize(fs, UserLogin.Instance)
                fs.Close()
            End Using
        End Sub
#End Region

#Region " メソッド(読込) "
        ''' <summary>設定ファイルを読込ます</summary>
        ''' <remarks></remarks>
        Public Shared Sub Load()
            If Not File.Exists(XMLPATH) Then
                Return
            End If

            Using fs As New FileStream(XMLPATH, FileMode.Open, FileAccess.Read)
                Try
                    Dim ser As New XmlSerializer(GetType(UserLogin))
                    Dim obj As Object = ser.Deserialize(fs)
                    _Instance = CType(obj, UserLogin)
                Catch ex As System.InvalidOperationException
                    ' A malformed file is ignored, and the previous instance, or the default one,
                    ' remains.
                    Return
                Finally
                    fs.Close()
                End Try
            End Using
        End Sub
#End Region

        ''' <summary>コンストラクタ</summary>
        ''' <remarks></remarks>
        Private Sub New()

        End Sub

#Region " Web認証設定 "
#Region "メールアドレス"
        ''' <summary>メールアドレス</summary>
        ''' <remarks></remarks>
        Public Property LoginMailAddress As String
#End Region

#Region "パスワード暗号化後"
        ''' <summary>パスワード暗号化後</summary>
        ''' <remarks>設定ファイルに出す</remarks>
        Public Property LoginPassword As String
#End Region

#Region "パスワード暗号化前"
        ''' <summary>パスワード暗号化前</summary>
        ''' <remarks>設定ファイルに出さない</remarks>
        <XmlIgnore()> _
        Public Property LoginPasswordCryptography() As String
            Get
                ' Any exception from decryption yields an empty string, so callers see the same
                ' result for a failed decryption and for an empty password.
                Dim paswd As String = String.Empty
                Try
                    ' 復号
                    paswd = Tool.Cryptography.Decrypt(Me.LoginPassword, AppConfig.PswdEncKey_Setting)
                Catch ex As Exception
                    ' 失敗した場合は空白のまま(復号できたり出来なかったりする)
                End Try
                Return paswd
            End Get
            Set(ByVal pasword As String)
                ' 暗号化
                pasword = Tool.Cryptography.Encrypt(pasword, AppConfig.PswdEncKey_Setting)

                ' Only the encrypted text is stored, in LoginPassword, which is the value Save
                ' writes.
                Me.LoginPassword = pasword
            End Set
        End Property
#End Region

#End Region

    End Class

End Namespace
