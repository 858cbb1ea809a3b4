Namespace App
''' <summary>
''' Overlay window that Load shows when NaviGAP or Ruler is on; Ctrl+arrows move it and
''' Home/End change its opacity.
''' </summary>
Public Class Form4
    Inherits System.Windows.Forms.Form

    Public Sub New()
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        ShowInTaskbar = False
        TopMost = True
        StartPosition = FormStartPosition.Manual
        Size = New Size(120, 120)
        ' Set here, not in Load, so Home/End step from the saved opacity while the form is hidden.
        Opacity = My.Settings.f4op
    End Sub
End Class
End Namespace
