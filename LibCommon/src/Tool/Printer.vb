Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Tool
    ''' <summary>
    ''' プリンタ
    ''' </summary>
    Public Class Printer

        ''' <summary>
        ''' Shows the settings of settings.PrinterName over the window hWnd; what the user
        ''' confirms is written back into settings.
        ''' </summary>
        Public Shared Function ShowPrinterProperty(ByVal hWnd As IntPtr, ByVal settings As PrinterSettings) As Boolean
            Using dlg As New PageSetupDialog
                dlg.PrinterSettings = settings
                dlg.PageSettings = settings.DefaultPageSettings
                dlg.AllowPrinter = True
                dlg.EnableMetric = True
                Return dlg.ShowDialog(Control.FromHandle(hWnd)) = DialogResult.OK
            End Using
        End Function

    End Class
End Namespace
