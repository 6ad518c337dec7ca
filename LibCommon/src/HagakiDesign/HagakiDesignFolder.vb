Imports System.Windows.Forms

Namespace HagakiDesign
    ''' <summary>
    ''' The folder beside the program that holds the layouts and their preview images.
    ''' </summary>
    Public Module HagakiDesignFolder
        Public ReadOnly HAGAKI_DESIGN_DIR As String = IO.Path.Combine(Application.StartupPath, "HagakiDesign")
    End Module
End Namespace
