
''' <summary>
''' Checks that Close writes back every setting Load reads: Spin, ruler, and c1 to c5, which follow
''' the navi-gap, ruler, gap-box, 360 and navi-sp menu items.
''' </summary>
Public Class SettingsRoundTripTests
    Inherits FormTest

    <Fact>
    Public Sub ClosingStoresWhatLoadRestores()
        ' c2 and c5 start as "True", so the "False" results can only come from Close.
        My.Settings.c2 = "True"
        My.Settings.c5 = "True"
        Form = ShowBehindCheck()
        Form._zoomComboBox.SelectedItem = "3"
        Form._distanceTextBox.Text = "4.5"
        Form._naviGapMenuItem.Checked = True
        Form._rulerMenuItem.Checked = False
        Form._gapBoxMenuItem.Checked = True
        Form._angle360MenuItem.Checked = True
        Form._naviSpMenuItem.Checked = False
        Form.Close()

        Assert.Equal("3", My.Settings.Spin)
        Assert.Equal(4.5!, My.Settings.ruler)
        Assert.Equal("True", My.Settings.c1)
        Assert.Equal("False", My.Settings.c2)
        Assert.Equal("True", My.Settings.c3)
        Assert.Equal("True", My.Settings.c4)
        Assert.Equal("False", My.Settings.c5)
    End Sub
End Class
