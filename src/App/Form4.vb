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
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Opacity = AppHost.Settings.f4op
    End Sub
End Class
End Namespace
