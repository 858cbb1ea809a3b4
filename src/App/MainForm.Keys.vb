' Keyboard handling for the main form: arrow keys with a modifier nudge a render window by one
' pixel and keep a matching offset in the saved settings, Home and End step Form4's opacity, and
' two entry boxes select their text on focus and reject most non-numeric characters. Each settings
' change is paired with the window move it describes, so the stored offset follows the window.
Namespace App
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Modifiers are tested in the order Shift, Control, Alt, so Shift+Control moves Form2 only.
    ''' Shift drives Form2 with AdjustX2/AdjustY2, Control drives Form4 with AdjustX4/AdjustY4, and
    ''' Alt changes only AdjustX1/AdjustY1 without moving any window here.
    ''' </summary>
    Private Sub HandleArrowKeys(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Up Then 'adjust render windows 
            If e.Shift Then
                My.Settings.AdjustY2 -= 1
                My.Forms.Form2.Location = New Point(My.Forms.Form2.Location.X, My.Forms.Form2.Location.Y - 1)
            ElseIf e.Control Then
                My.Settings.AdjustY4 -= 1
                My.Forms.Form4.Location = New Point(My.Forms.Form4.Location.X, My.Forms.Form4.Location.Y - 1)
            ElseIf e.Alt Then
                My.Settings.AdjustY1 -= 1
            End If
        End If

        If e.KeyCode = Keys.Down Then 'adjust render windows 
            If e.Shift Then
                My.Settings.AdjustY2 += 1
                My.Forms.Form2.Location = New Point(My.Forms.Form2.Location.X, My.Forms.Form2.Location.Y + 1)
            ElseIf e.Control Then
                My.Settings.AdjustY4 += 1
                My.Forms.Form4.Location = New Point(My.Forms.Form4.Location.X, My.Forms.Form4.Location.Y + 1)
            ElseIf e.Alt Then
                My.Settings.AdjustY1 += 1
            End If
        End If
        If e.KeyCode = Keys.Left Then 'adjust render windows 
            If e.Shift Then
                My.Settings.AdjustX2 -= 1
                My.Forms.Form2.Location = New Point(My.Forms.Form2.Location.X - 1, My.Forms.Form2.Location.Y)
            ElseIf e.Control Then
                My.Settings.AdjustX4 -= 1
                My.Forms.Form4.Location = New Point(My.Forms.Form4.Location.X - 1, My.Forms.Form4.Location.Y)
            ElseIf e.Alt Then
                My.Settings.AdjustX1 -= 1
            End If
        End If

        If e.KeyCode = Keys.Right Then 'adjust render windows 
            If e.Shift Then
                My.Settings.AdjustX2 += 1
                My.Forms.Form2.Location = New Point(My.Forms.Form2.Location.X + 1, My.Forms.Form2.Location.Y)
            ElseIf e.Control Then
                My.Settings.AdjustX4 += 1
                My.Forms.Form4.Location = New Point(My.Forms.Form4.Location.X + 1, My.Forms.Form4.Location.Y)
            ElseIf e.Alt Then
                My.Settings.AdjustX1 += 1
            End If
        End If

        If e.KeyCode = Keys.Home Then 'opacity for Form4
            ' Increments stop once opacity reaches 0.99. For example, 0.97 becomes 0.98 and then
            ' 0.99, and further Home presses do nothing.
            If My.Forms.Form4.Opacity >= 0.99 Then
                'nothing
            Else
                My.Forms.Form4.Opacity += 0.01
                ' Opacity is a Double while the setting is stored as a Single, so the value is
                ' narrowed before saving.
                My.Settings.f4op = CSng(My.Forms.Form4.Opacity)
            End If
        End If

        If e.KeyCode = Keys.End Then 'opacity for Form4
            ' WinForms clamps Opacity to the range 0 to 1, so the decrement cannot push it below
            ' zero.
            If My.Forms.Form4.Opacity <= 0.0 Then
                'nothing
            Else
                My.Forms.Form4.Opacity -= 0.01
                My.Settings.f4op = CSng(My.Forms.Form4.Opacity)
            End If
        End If

    End Sub

    Private Sub SelectTextBox1Contents(ByVal sender As Object, ByVal e As System.EventArgs) Handles _textBoxOne.Click, _textBoxOne.Enter
        _textBoxOne.SelectAll()
    End Sub

    Private Sub FilterTextBox1KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _textBoxOne.KeyPress

        If e.KeyChar = Chr(13) Then 'if is carriage return
            ' The arguments mean forward, tab stops only, nested controls included, and wrap
            ' around, so Enter acts like Tab.
            SelectNextControl(CType(sender, Control), True, True, True, True)
            e.Handled = True 'disables the original keypress
        End If

        ' And binds tighter than Or, so this blocks codes 32 to 44 (space to comma), '/' (47), and
        ' everything above '9' (57). Control characters such as Backspace, plus '-', '.' and
        ' digits, pass through. For example, '+' (43) beeps, while '-' (45) is accepted. Enter
        ' (13) is not caught here, so it moves focus without a beep.
        If e.KeyChar >= Chr(32) And e.KeyChar < Chr(45) Or e.KeyChar > Chr(57) Or e.KeyChar = Chr(47) Then
            Beep()
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Selecting on both Click and Enter means typed input replaces the whole value.
    ''' </summary>
    Private Sub SelectTextBox2Contents(ByVal sender As Object, ByVal e As System.EventArgs) Handles _textBoxTwo.Click, _textBoxTwo.Enter
        _textBoxTwo.SelectAll()
    End Sub

    Private Sub FilterTextBox2KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _textBoxTwo.KeyPress

        If e.KeyChar = Chr(13) Then 'if is carriage return
            SelectNextControl(CType(sender, Control), True, True, True, True)
            e.Handled = True 'disables the original keypress
        End If

        ' Same filter as _textBoxOne: only control characters, '-', '.' and digits get through.
        If e.KeyChar >= Chr(32) And e.KeyChar < Chr(45) Or e.KeyChar > Chr(57) Or e.KeyChar = Chr(47) Then
            Beep()
            e.Handled = True
        End If

    End Sub
End Class
End Namespace
