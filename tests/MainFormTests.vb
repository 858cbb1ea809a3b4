Imports System.Security.Cryptography

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainFormTests
    Inherits FormTest

    ''' <summary>
    ''' Calls the protected OnKeyDown, so the form's own key handling runs as if it had received the
    ''' key.
    ''' </summary>
    Private Sub Press(ByVal keys As Keys)
        Invoke(Form, "OnKeyDown", New KeyEventArgs(keys))
    End Sub

    Private Sub Tick()
        ' Raises the timer's Tick event through the protected OnTick, so a test steps the timer
        ' one tick at a time.
        Invoke(Form._refreshTimer, "OnTick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub LoadStopsAtTheProgramsOwnCheck()
        Form = New App.MainForm()
        ' Checked before Show, so the label still holds its designer text.
        Assert.Equal("Label13", Form._labelThirteen.Text)
        ' Without the preset hidden values, Load throws; WinForms routes the error to
        ' ThreadException, and ShowAndCatch returns it.
        Assert.IsType(Of CryptographicException)(ShowAndCatch(Form))
    End Sub

    <Fact>
    Public Sub LoadRestoresTheSettings()
        ' Menu flags are stored as the strings "True" and "False". Spin holds the zoom choice and
        ' ruler holds a Single; c1 maps to the navi-gap item and Form4, and c5 to Form2.
        My.Settings.Power = "30"
        My.Settings.Spin = "5"
        My.Settings.ruler = 3.5!
        My.Settings.c1 = "True"
        My.Settings.c5 = "True"
        Form = ShowBehindCheck()

        Assert.Equal("30", Form._powerComboBox.SelectedItem)
        Assert.Equal("5", Form._zoomComboBox.SelectedItem)
        Assert.Equal("3.5", Form._distanceTextBox.Text)
        Assert.True(Form._naviGapMenuItem.Checked)
        Assert.True(My.MyProject.Forms.Form2.Visible)
        Assert.True(My.MyProject.Forms.Form4.Visible)
        Assert.True(Form._refreshTimer.Enabled)
        ' Load puts 100 in box five whatever the settings hold.
        Assert.Equal("100", Form._textBoxFive.Text)
        Assert.True(Form.KeyPreview)
    End Sub

    <Fact>
    Public Sub KeysMoveTheOverlaysAndSetTheirOpacity()
        My.Settings.c1 = "True"
        My.Settings.c5 = "True"
        My.Settings.f4op = 0.97!
        Form = ShowBehindCheck()
        Dim overlay2 As Form = My.MyProject.Forms.Form2
        Dim overlay4 As Form = My.MyProject.Forms.Form4
        Dim start2 As Point = overlay2.Location
        Dim start4 As Point = overlay4.Location

        ' Shift moves Form2 and Control moves Form4, each by one pixel, and the step is saved in
        ' AdjustY2 or AdjustX4. Alt changes only AdjustX1 and moves neither overlay.
        Press(Keys.Up Or Keys.Shift)
        Assert.Equal(New Point(start2.X, start2.Y - 1), overlay2.Location)
        Assert.Equal(-1, My.Settings.AdjustY2)

        Press(Keys.Left Or Keys.Control)
        Assert.Equal(New Point(start4.X - 1, start4.Y), overlay4.Location)
        Assert.Equal(-1, My.Settings.AdjustX4)

        Press(Keys.Right Or Keys.Alt)
        Assert.Equal(1, My.Settings.AdjustX1)
        Assert.Equal(New Point(start2.X, start2.Y - 1), overlay2.Location)
        Assert.Equal(New Point(start4.X - 1, start4.Y), overlay4.Location)

        ' Home raises Form4's opacity by 0.01 and saves it to f4op. From 0.97, three presses reach
        ' only 0.99, so the value stops there; End lowers it by 0.01.
        Press(Keys.Home)
        Assert.Equal(0.98, overlay4.Opacity, 5)
        Assert.Equal(0.98, My.Settings.f4op, 5)
        Press(Keys.Home)
        Press(Keys.Home)
        Assert.Equal(0.99, overlay4.Opacity, 5)
        Press(Keys.End)
        Assert.Equal(0.98, overlay4.Opacity, 5)
        Assert.Equal(0.98, My.Settings.f4op, 5)

        ' With Form4 closed, End steps on from the saved opacity.
        Form._naviGapMenuItem.PerformClick()
        Press(Keys.End)
        Assert.Equal(0.97, My.Settings.f4op, 5)
    End Sub

    <Fact>
    Public Sub InputBoxesOneAndTwoTakeNumbersOnly()
        Form = ShowBehindCheck()
        Dim boxes() As TextBox = {Form._textBoxOne, Form._textBoxTwo, Form._textBoxThree}
        ' Only boxes one and two are tested; box three is in the array just as the target that
        ' Enter from box two should focus.
        For i As Integer = 0 To 1
            Dim box As TextBox = boxes(i)
            For Each refused As Char In "a/"
                Dim e As New KeyPressEventArgs(refused)
                Invoke(box, "OnKeyPress", e)
                Assert.True(e.Handled, "refused " & refused)
            Next
            For Each passed As Char In "7-."
                Dim e As New KeyPressEventArgs(passed)
                Invoke(box, "OnKeyPress", e)
                Assert.False(e.Handled, "passed " & passed)
            Next

            box.Text = "12.5"
            box.Select(0, 0)
            ' A click selects the whole text, all four characters of "12.5".
            Invoke(box, "OnClick", EventArgs.Empty)
            Assert.Equal(4, box.SelectionLength)

            Form.ActiveControl = box
            ' Enter, character 13, moves focus on to the next box.
            Invoke(box, "OnKeyPress", New KeyPressEventArgs(Chr(13)))
            Assert.Same(boxes(i + 1), Form.ActiveControl)
        Next
    End Sub

    <Fact>
    Public Sub TimerPlacesTheOverlaysAndRestoresTheCaption()
        Form = ShowBehindCheck()
        ' Stopped so that only the manual ticks below run.
        Form._refreshTimer.Stop()
        My.Settings.AdjustX1 = 3
        My.Settings.AdjustY1 = 4
        My.Settings.AdjustX2 = 10
        My.Settings.AdjustY2 = 20
        My.Settings.AdjustX4 = 30
        My.Settings.AdjustY4 = 40

        Tick()
        ' Each overlay sits at AdjustX1/AdjustY1 plus its own offsets: Form2 at (3+10, 4+20) and
        ' Form4 at (3+30, 4+40).
        Assert.Equal(New Point(13, 24), My.MyProject.Forms.Form2.Location)
        Assert.Equal(New Point(33, 44), My.MyProject.Forms.Form4.Location)

        Form._groupOne.Text = "Busy"
        Tick()
        Tick()
        Tick()
        Assert.Equal("Busy", Form._groupOne.Text)
        ' The changed caption survives three ticks, and the fourth puts back "Situation".
        Tick()
        Assert.Equal("Situation", Form._groupOne.Text)
    End Sub

    <Fact>
    Public Sub NaviGapAndRulerShowOrCloseForm4()
        My.Settings.c1 = "True"
        My.Settings.c2 = "False"
        Form = ShowBehindCheck()
        Dim overlay As Form = My.MyProject.Forms.Form4
        Assert.True(overlay.Visible)

        Form._naviGapMenuItem.PerformClick()
        Assert.False(overlay.Visible)
        Assert.Equal("False", My.Settings.c1)

        Form._rulerMenuItem.PerformClick()
        ' Form4 is read again through My.MyProject.Forms rather than through the earlier variable;
        ' the ruler item shows it owned by the main form and saves c2 as "True".
        Assert.True(My.MyProject.Forms.Form4.Visible)
        Assert.Same(Form, My.MyProject.Forms.Form4.Owner)
        Assert.Equal("True", My.Settings.c2)
    End Sub

    <Fact>
    Public Sub EncryptedTextComesBackOnlyWithTheSameKey()
        ' Both methods are shared, so no form is needed.
        Dim cipher As String = App.MainForm.EncryptText("42.5 degrees", "key one")
        Assert.NotEqual("42.5 degrees", cipher)
        Assert.Equal("42.5 degrees", App.MainForm.DecryptText(cipher, "key one"))

        Dim other As String = Nothing
        ' A wrong key may throw CryptographicException or return other text; either way the
        ' original must not come back.
        Try
            other = App.MainForm.DecryptText(cipher, "key two")
        Catch ex As CryptographicException
        End Try
        Assert.NotEqual("42.5 degrees", other)
    End Sub
End Class
