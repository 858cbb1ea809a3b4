Namespace App
''' <summary>
''' Overlay window that Load shows when NaviSP is on; Shift+arrows move it.
''' </summary>
Public Class Form2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        ShowInTaskbar = False
        TopMost = True
        StartPosition = FormStartPosition.Manual
        Size = New Size(120, 120)
    End Sub
End Class
End Namespace
