Namespace My
    ''' <summary>
    ''' The start: My.Application opens MainForm and saves the settings at shutdown.
    ''' </summary>
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.SaveMySettingsOnExit = True
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.App.MainForm
        End Sub
    End Class
End Namespace
