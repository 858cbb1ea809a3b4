' Restores the window's state from My.Settings on Load, writes it back on FormClosing, and shows
' or closes Form2 and Form4 to match menu checks. Four startup values are stored as Base64 DES
' ciphertext and decrypted with the text of _labelThirteen as the key. EncryptText and DecryptText
' both build their Key and IV through DeriveKeyBytes, so the same key text gives the same
' transform in each direction. The two toggle handlers are attached only at the end of Load.
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Namespace App
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' End stops the process at once, so FormClosing does not run and OnWindowClosing neither saves
    ''' settings nor releases F9.
    ''' </summary>
    Private Sub ExitApplication()

        End

    End Sub
    ''' <summary>
    ''' Turns the text into UTF-8 bytes, encrypts them with DES through a CryptoStream into memory,
    ''' and returns Base64. Padding rounds up to whole 8-byte blocks, so 5 bytes of text become 8
    ''' bytes and 12 Base64 characters.
    ''' </summary>
    Public Shared Function EncryptText(ByVal DBtext As String, _
                                      ByVal SKey As String) As String
        Dim DB() As Byte
        Dim Rijn As New DESCryptoServiceProvider
        Dim key(), keyIV() As Byte
        Dim ICT As ICryptoTransform
        Dim mStream As New System.IO.MemoryStream()
        Dim EStream As CryptoStream
        ' convertie tekst naar byte array
        DB = System.Text.Encoding.UTF8.GetBytes(DBtext)
        ' converteer sleuteltekst naar byte array, en bepaal cryptografische sleutels
        key = System.Text.Encoding.UTF8.GetBytes(SKey)
        ' For DES both lengths are 8, so the Key and the IV come out as the same bytes.
        Rijn.Key = DeriveKeyBytes(key, Rijn.Key.Length)
        Rijn.IV = DeriveKeyBytes(key, Rijn.IV.Length)

        ICT = Rijn.CreateEncryptor

        EStream = New CryptoStream(mStream, ICT, CryptoStreamMode.Write)

        EStream.Write(DB, 0, DB.Length)
        ' The last padded block is written only here, so ToArray must come after this call.
        EStream.FlushFinalBlock()

        keyIV = mStream.ToArray

        EStream.Close()
        mStream.Close()

        Return Convert.ToBase64String(keyIV)

    End Function
    ''' <summary>
    ''' Reverses EncryptText: Base64 to bytes, DES decryption with the same derived Key and IV, then
    ''' UTF-8 text. Input that is not valid Base64 makes FromBase64String throw.
    ''' </summary>
    Public Shared Function DecryptText(ByVal sText As String, _
                                             ByVal SKey As String) As String

        Dim DB(), keyIV() As Byte
        Dim Rijn As New DESCryptoServiceProvider
        Dim key() As Byte
        Dim ICT As ICryptoTransform
        Dim DStream As CryptoStream

        key = System.Text.Encoding.UTF8.GetBytes(SKey)

        Rijn.Key = DeriveKeyBytes(key, Rijn.Key.Length)
        Rijn.IV = DeriveKeyBytes(key, Rijn.IV.Length)

        DB = Convert.FromBase64String(sText)
        Dim mStream As New System.IO.MemoryStream(DB)

        ICT = Rijn.CreateDecryptor

        DStream = New CryptoStream(mStream, ICT, CryptoStreamMode.Read)

        Dim sReader As New StreamReader(DStream, System.Text.Encoding.UTF8)

        DecryptText = sReader.ReadToEnd

        sReader.Close()
        DStream.Close()
        mStream.Close()

    End Function
    ''' <summary>
    ''' Fits key bytes into cLen bytes. A shorter key is copied and the rest stays zero. A longer
    ''' key is folded with XOR: with 10 bytes and cLen 8, bytes 8 and 9 are XORed into positions 0
    ''' and 1.
    ''' </summary>
    Private Shared Function DeriveKeyBytes(ByVal Buf() As Byte, _
                                    ByVal cLen As Integer) As Byte()
        Dim bRes(cLen - 1) As Byte
        Dim Z, iPos As Integer

        If Buf.Length <= cLen Then
            For Z = 0 To Buf.Length - 1
                bRes(Z) = Buf(Z)
            Next
        Else
            iPos = 0
            For Z = 0 To Buf.Length - 1
                bRes(iPos) = bRes(iPos) Xor Buf(Z)
                iPos += 1
                If iPos >= bRes.Length Then
                    iPos = 0
                End If
            Next
        End If

        Return bRes
    End Function

    Private Sub LoadSavedSettings()
        ' Zero in _baseOffset marks the values as not yet loaded, so decryption runs once. CInt
        ' and CSng throw if the decrypted text is not a number.
        If _baseOffset = 0 Then
            ' _labelThirteen.Text is the key, so it must already hold its text when this runs.
            _baseOffset = CInt(DecryptText("GH5U95+7utM=", _labelThirteen.Text))
            _captureIndex = CInt(DecryptText("se5e9L6zHRw=", _labelThirteen.Text))
            _exponent = CSng(DecryptText("DNYCDXR8+t0=", _labelThirteen.Text))
            _windowTitle = DecryptText("yivert4ZK/xo5mAjKAOmpA==", _labelThirteen.Text)
        End If
    End Sub


    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = Application.ProductVersion

        ' Nothing is passed for sender and e, so PositionOverlays runs here as a plain call.
        Call PositionOverlays(Nothing, Nothing)
        LoadSavedSettings()

        _powerComboBox.SelectedItem = My.Settings.Power
        _zoomComboBox.SelectedItem = "7"

        KeyPreview = True

        ' F9 is registered with no modifiers under _hotKeyId2, and the same id releases it on
        ' closing.
        RegisterHotKey(Handle, _hotKeyId2, 0, Keys.F9)
        _textBoxOne.Text = ""
        _textBoxTwo.Text = ""
        _textBoxThree.Text = ""
        _textBoxFour.Text = ""
        _textBoxFive.Text = CStr(100)


        _distanceTextBox.Text = CStr(My.Settings.ruler)
        _zoomFactor = 0.2777778F


        _powerComboBox.SelectedItem = My.Settings.Power
        _zoomComboBox.SelectedItem = My.Settings.Spin
        ' The flags are stored as strings written by CStr, such as "True", and CBool reads them
        ' back.
        _naviGapMenuItem.Checked = CBool(My.Settings.c1)
        _rulerMenuItem.Checked = CBool(My.Settings.c2)
        _gapBoxMenuItem.Checked = CBool(My.Settings.c3)
        _angle360MenuItem.Checked = CBool(My.Settings.c4)
        _naviSpMenuItem.Checked = CBool(My.Settings.c5)
        _rotationRadioOne.Checked = True
        _rotationRadioTwo.Checked = False
        _radioButton3.Checked = False


        If CBool(My.Settings.c5) Then
            Form2.Owner = Me
            Form2.Show()
            Me.Activate()
        Else
            Form2.Close()
        End If

        ShowOrCloseForm4()

        _refreshTimer.Start()


        ' These handlers are attached only after the menu checks have been set from settings.
        AddHandler _naviGapMenuItem.Click, New EventHandler(AddressOf OnNaviGapToggled)
        AddHandler _rulerMenuItem.Click, New EventHandler(AddressOf OnRulerToggled)

    End Sub

    ''' <summary>
    ''' Stores what Load restores (the application saves the settings at shutdown) and releases F9.
    ''' </summary>
    Private Sub OnWindowClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        My.Settings.Spin = _zoomComboBox.Text
        ' Text that does not parse is stored as zero.
        My.Settings.ruler = ParseNumberOrZero(_distanceTextBox.Text)
        My.Settings.c1 = CStr(_naviGapMenuItem.Checked)
        My.Settings.c2 = CStr(_rulerMenuItem.Checked)
        My.Settings.c3 = CStr(_gapBoxMenuItem.Checked)
        My.Settings.c4 = CStr(_angle360MenuItem.Checked)
        My.Settings.c5 = CStr(_naviSpMenuItem.Checked)
        UnregisterHotKey(Handle, _hotKeyId2)
    End Sub

    ''' <summary>
    ''' Form4 stands, owned by this window, while NaviGAP or Ruler is on; Load and both toggles
    ''' apply this rule.
    ''' </summary>
    Private Sub ShowOrCloseForm4()
        ' Reads the saved flags rather than the menu items, so callers must store the flags before
        ' calling.
        If CBool(My.Settings.c1) OrElse CBool(My.Settings.c2) Then
            Form4.Owner = Me
            Form4.Show()
            Me.Activate()
        Else
            Form4.Close()
        End If
    End Sub

    Private Sub OnNaviGapToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The setting is written first because ShowOrCloseForm4 reads it, not the menu check.
        My.Settings.c1 = CStr(_naviGapMenuItem.Checked)
        ShowOrCloseForm4()
    End Sub

    Private Sub OnRulerToggled(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.c2 = CStr(_rulerMenuItem.Checked)
        ShowOrCloseForm4()
    End Sub
End Class
End Namespace
