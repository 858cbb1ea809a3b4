Imports AppCore

Public Class SettingsRoundTripTests
    Inherits FormTest

    <Fact>
    Public Sub ClosingStoresWhatLoadRestores()
        AppHost.Settings.c2 = "True"
        AppHost.Settings.c5 = "True"
        Form = ShowBehindCheck()
        Form._zoomComboBox.SelectedItem = "3"
        Form._distanceTextBox.Text = "4.5"
        Form._naviGapMenuItem.Checked = True
        Form._rulerMenuItem.Checked = False
        Form._gapBoxMenuItem.Checked = True
        Form._angle360MenuItem.Checked = True
        Form._naviSpMenuItem.Checked = False
        Form.Close()

        Assert.Equal("3", AppHost.Settings.Spin)
        Assert.Equal(4.5!, AppHost.Settings.ruler)
        Assert.Equal("True", AppHost.Settings.c1)
        Assert.Equal("False", AppHost.Settings.c2)
        Assert.Equal("True", AppHost.Settings.c3)
        Assert.Equal("True", AppHost.Settings.c4)
        Assert.Equal("False", AppHost.Settings.c5)
    End Sub
End Class
