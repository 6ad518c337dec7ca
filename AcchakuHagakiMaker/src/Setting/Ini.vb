' Reads the application's Shift-JIS settings file beside the executable into one shared instance
' that exposes two read-only values. Load must run before Instance is read, since Instance stays
' Nothing until then, and each call replaces the shared object.
Imports System.IO
Imports LibCommon

Namespace Setting

    Public Class Ini
        Private Shared ReadOnly IniFileName As String = Application.ProductName & ".ini"
        Private Shared ReadOnly IniFilePath As String = Path.Combine(Application.StartupPath, IniFileName)

        Public Shared ReadOnly Property Instance() As Ini
            Get
                Return _Instance
            End Get
        End Property
        Private Shared _Instance As Ini

        Public Shared Sub Load()
            ' Keys are looked up with their brackets, exactly as written below, and the first
            ' missing key throws FormatException naming the file and the key.
            Dim dic As Dictionary(Of String, String) = Tool.IniFile.LoadIni(IniFilePath, Constant.Enc.ShiftJis)
            ' The new object is published before the keys are checked, so if a check throws,
            ' Instance refers to an object whose remaining values are still at their defaults.
            _Instance = New Ini

            Dim key As String
            key = "[UseCustom]"

            If Not dic.ContainsKey(key) Then
                Throw New FormatException(String.Format("{0}ファイルに{1}が設定されていません。", IniFileName, key))
            Else
                ' Only the exact text 1 turns customization on; 0, blank, or any other value such
                ' as true leaves it off.
                If dic(key).ToString = "1" Then
                    _Instance._UseCustom = True
                Else
                    _Instance._UseCustom = False
                End If
            End If

            key = "[CustomLibraryName]"
            If Not dic.ContainsKey(key) Then
                Throw New FormatException(String.Format("{0}ファイルに{1}が設定されていません。", IniFileName, key))
            Else
                _Instance._CustomLibraryName = dic(key).ToString
            End If

        End Sub

        Private Sub New()

        End Sub

        ''' <summary>
        ''' カスタマイズを有効にするかどうか
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property UseCustom() As Boolean
            Get
                Return _UseCustom
            End Get
        End Property
        Private _UseCustom As Boolean


        ''' <summary>
        ''' カスタマイズライブラリ名
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property CustomLibraryName() As String
            Get
                Return _CustomLibraryName
            End Get
        End Property
        Private _CustomLibraryName As String

    End Class

End Namespace
