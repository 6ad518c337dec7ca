' Loads postcard layouts from XML files under the application's startup folder and looks one up by
' design code. Load always reads the default file first. When asked, and only if the custom file
' exists, it then appends that file's layouts, so default entries come before custom ones.
Imports System.Windows.Forms

Namespace HagakiDesign
<Serializable()> _
Public Class LayoutList

    Inherits List(Of LayoutItem)
    Private Shared ReadOnly XMLPATH_DEFAULT As String = IO.Path.Combine(Application.StartupPath, "HagakiDesign\DefaultDesign.xml")
    Private Shared ReadOnly XMLPATH_CUSTOM  As String = IO.Path.Combine(Application.StartupPath, "HagakiDesign\CustomDesign.xml")


    Public Sub Load(ByVal isCustom As Boolean)


        Dim xml_ser_def As New Xml.Serialization.XmlSerializer(GetType(LayoutList))
        ' The default file is required: if it is missing, FileStream throws and nothing is added
        ' to the list.
        Using strm_def As New IO.FileStream(XMLPATH_DEFAULT, IO.FileMode.Open, IO.FileAccess.Read)
            Dim sDef As LayoutList = CType(xml_ser_def.Deserialize(Xml.XmlReader.Create(strm_def)), LayoutList)
            ' Items are appended to whatever the list already holds, so calling Load twice puts
            ' every layout in the list twice.
            Me.AddRange(sDef.ToArray)
            strm_def.Close()
        End Using

        ' When the custom file is absent it is skipped without any error.
        If isCustom AndAlso IO.File.Exists(XMLPATH_CUSTOM) Then
            Using strm_def As New IO.FileStream(XMLPATH_CUSTOM, IO.FileMode.Open, IO.FileAccess.Read)
                Dim sDef As LayoutList = CType(xml_ser_def.Deserialize(Xml.XmlReader.Create(strm_def)), LayoutList)
                Me.AddRange(sDef.ToArray)
                strm_def.Close()
            End Using
        End If

    End Sub


    ''' <summary>
    ''' レイアウト情報取得
    ''' </summary>
    ''' <param name="iDesignCd">レイアウトCD </param>
    ''' <returns>レイアウト情報</returns>
    ''' <remarks></remarks>
    Public Function GetLayoutItem(ByVal iDesignCd As Integer) As LayoutItem

        For Each item As LayoutItem In Me
            ' Returns the first match, so a default layout takes precedence over a custom one with
            ' the same code; returns Nothing when no code matches.
            If item.DesignCd = iDesignCd Then
                Return item
            End If
        Next
        Return Nothing

    End Function

End Class
End Namespace
