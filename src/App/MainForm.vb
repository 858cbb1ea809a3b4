Imports System.Math
Imports System.Runtime.InteropServices


Namespace App

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent has run, so any setup that touches
    ''' them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose runs even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose, not during finalization.
            If disposing AndAlso _components IsNot Nothing Then
                ' The container holds only the items created with it in InitializeComponent, the
                ' context menu and the refresh timer. The child controls are disposed by the base
                ' Form through its Controls collection.
                _components.Dispose()
            End If
        Finally
            ' The disposing flag is passed through unchanged, so the base class can tell an
            ' explicit Dispose from finalization.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private _components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._groupOne = New System.Windows.Forms.GroupBox()
        Me._labelOne = New System.Windows.Forms.Label()
        Me._textBoxOne = New System.Windows.Forms.TextBox()
        Me._labelTwo = New System.Windows.Forms.Label()
        Me._textBoxTwo = New System.Windows.Forms.TextBox()
        Me._labelThree = New System.Windows.Forms.Label()
        Me._textBoxThree = New System.Windows.Forms.TextBox()
        Me._labelFour = New System.Windows.Forms.Label()
        Me._textBoxFour = New System.Windows.Forms.TextBox()
        Me._labelFive = New System.Windows.Forms.Label()
        Me._textBoxFive = New System.Windows.Forms.TextBox()
        Me._unitsGroup = New System.Windows.Forms.GroupBox()
        Me._rotationRadioOne = New System.Windows.Forms.RadioButton()
        Me._rotationRadioTwo = New System.Windows.Forms.RadioButton()
        Me._radioButton3 = New System.Windows.Forms.RadioButton()
        Me._groupBox4 = New System.Windows.Forms.GroupBox()
        Me._labelSix = New System.Windows.Forms.Label()
        Me._labelSeven = New System.Windows.Forms.Label()
        Me._labelEight = New System.Windows.Forms.Label()
        Me._labelNine = New System.Windows.Forms.Label()
        Me._labelTen = New System.Windows.Forms.Label()
        Me._labelEleven = New System.Windows.Forms.Label()
        Me._labelTwelve = New System.Windows.Forms.Label()
        Me._labelFourteen = New System.Windows.Forms.Label()
        Me._labelFifteen = New System.Windows.Forms.Label()
        Me._labelThirteen = New System.Windows.Forms.Label()
        Me._pictureBox1 = New System.Windows.Forms.PictureBox()
        Me._contextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me._powerComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me._zoomComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me._menuSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me._rulerMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._distanceTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me._menuSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me._naviGapMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._naviSpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._gapBoxMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._angle360MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._menuSeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me._captureFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._scanQueueMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._fffMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._refreshTimer = New System.Windows.Forms.Timer(Me._components)
        Me._groupOne.SuspendLayout()
        Me._unitsGroup.SuspendLayout()
        Me._groupBox4.SuspendLayout()
        Me._contextMenu.SuspendLayout()
        CType(Me._pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_groupOne
        '
        Me._groupOne.Controls.Add(Me._labelOne)
        Me._groupOne.Controls.Add(Me._textBoxOne)
        Me._groupOne.Controls.Add(Me._labelTwo)
        Me._groupOne.Controls.Add(Me._textBoxTwo)
        Me._groupOne.Controls.Add(Me._labelThree)
        Me._groupOne.Controls.Add(Me._textBoxThree)
        Me._groupOne.Controls.Add(Me._labelFour)
        Me._groupOne.Controls.Add(Me._textBoxFour)
        Me._groupOne.Controls.Add(Me._labelFive)
        Me._groupOne.Controls.Add(Me._textBoxFive)
        Me._groupOne.Location = New System.Drawing.Point(12, 12)
        Me._groupOne.Name = "_groupOne"
        Me._groupOne.Size = New System.Drawing.Size(270, 160)
        Me._groupOne.TabIndex = 0
        Me._groupOne.TabStop = False
        Me._groupOne.Text = "Situation"
        '
        '_labelOne
        '
        Me._labelOne.AutoSize = True
        Me._labelOne.Location = New System.Drawing.Point(6, 26)
        Me._labelOne.Name = "_labelOne"
        Me._labelOne.Size = New System.Drawing.Size(90, 12)
        Me._labelOne.TabIndex = 6
        Me._labelOne.Text = "First input"
        '
        '_textBoxOne
        '
        Me._textBoxOne.Location = New System.Drawing.Point(110, 22)
        Me._textBoxOne.Name = "_textBoxOne"
        Me._textBoxOne.Size = New System.Drawing.Size(150, 19)
        Me._textBoxOne.TabIndex = 1
        '
        '_labelTwo
        '
        Me._labelTwo.AutoSize = True
        Me._labelTwo.Location = New System.Drawing.Point(6, 52)
        Me._labelTwo.Name = "_labelTwo"
        Me._labelTwo.Size = New System.Drawing.Size(90, 12)
        Me._labelTwo.TabIndex = 7
        Me._labelTwo.Text = "Base angle"
        '
        '_textBoxTwo
        '
        Me._textBoxTwo.Location = New System.Drawing.Point(110, 48)
        Me._textBoxTwo.Name = "_textBoxTwo"
        Me._textBoxTwo.Size = New System.Drawing.Size(150, 19)
        Me._textBoxTwo.TabIndex = 2
        '
        '_labelThree
        '
        Me._labelThree.AutoSize = True
        Me._labelThree.Location = New System.Drawing.Point(6, 78)
        Me._labelThree.Name = "_labelThree"
        Me._labelThree.Size = New System.Drawing.Size(90, 12)
        Me._labelThree.TabIndex = 8
        Me._labelThree.Text = "Start value"
        '
        '_textBoxThree
        '
        Me._textBoxThree.Location = New System.Drawing.Point(110, 74)
        Me._textBoxThree.Name = "_textBoxThree"
        Me._textBoxThree.Size = New System.Drawing.Size(150, 19)
        Me._textBoxThree.TabIndex = 3
        '
        '_labelFour
        '
        Me._labelFour.AutoSize = True
        Me._labelFour.Location = New System.Drawing.Point(6, 104)
        Me._labelFour.Name = "_labelFour"
        Me._labelFour.Size = New System.Drawing.Size(90, 12)
        Me._labelFour.TabIndex = 9
        Me._labelFour.Text = "Fourth input"
        '
        '_textBoxFour
        '
        Me._textBoxFour.Location = New System.Drawing.Point(110, 100)
        Me._textBoxFour.Name = "_textBoxFour"
        Me._textBoxFour.Size = New System.Drawing.Size(150, 19)
        Me._textBoxFour.TabIndex = 4
        '
        '_labelFive
        '
        Me._labelFive.AutoSize = True
        Me._labelFive.Location = New System.Drawing.Point(6, 130)
        Me._labelFive.Name = "_labelFive"
        Me._labelFive.Size = New System.Drawing.Size(90, 12)
        Me._labelFive.TabIndex = 10
        Me._labelFive.Text = "Level %"
        '
        '_textBoxFive
        '
        Me._textBoxFive.Location = New System.Drawing.Point(110, 126)
        Me._textBoxFive.Name = "_textBoxFive"
        Me._textBoxFive.Size = New System.Drawing.Size(150, 19)
        Me._textBoxFive.TabIndex = 5
        '
        '_unitsGroup
        '
        Me._unitsGroup.Controls.Add(Me._rotationRadioOne)
        Me._unitsGroup.Controls.Add(Me._rotationRadioTwo)
        Me._unitsGroup.Controls.Add(Me._radioButton3)
        Me._unitsGroup.Location = New System.Drawing.Point(12, 178)
        Me._unitsGroup.Name = "_unitsGroup"
        Me._unitsGroup.Size = New System.Drawing.Size(270, 44)
        Me._unitsGroup.TabIndex = 1
        Me._unitsGroup.TabStop = False
        '
        '_rotationRadioOne
        '
        Me._rotationRadioOne.AutoSize = True
        Me._rotationRadioOne.Location = New System.Drawing.Point(12, 18)
        Me._rotationRadioOne.Name = "_rotationRadioOne"
        Me._rotationRadioOne.Size = New System.Drawing.Size(40, 16)
        Me._rotationRadioOne.TabIndex = 0
        Me._rotationRadioOne.Text = "1"
        Me._rotationRadioOne.UseVisualStyleBackColor = True
        '
        '_rotationRadioTwo
        '
        Me._rotationRadioTwo.AutoSize = True
        Me._rotationRadioTwo.Location = New System.Drawing.Point(92, 18)
        Me._rotationRadioTwo.Name = "_rotationRadioTwo"
        Me._rotationRadioTwo.Size = New System.Drawing.Size(40, 16)
        Me._rotationRadioTwo.TabIndex = 1
        Me._rotationRadioTwo.Text = "2"
        Me._rotationRadioTwo.UseVisualStyleBackColor = True
        '
        '_radioButton3
        '
        Me._radioButton3.AutoSize = True
        Me._radioButton3.Location = New System.Drawing.Point(172, 18)
        Me._radioButton3.Name = "_radioButton3"
        Me._radioButton3.Size = New System.Drawing.Size(40, 16)
        Me._radioButton3.TabIndex = 2
        Me._radioButton3.Text = "3"
        Me._radioButton3.UseVisualStyleBackColor = True
        '
        '_groupBox4
        '
        Me._groupBox4.Controls.Add(Me._labelSix)
        Me._groupBox4.Controls.Add(Me._labelSeven)
        Me._groupBox4.Controls.Add(Me._labelEight)
        Me._groupBox4.Controls.Add(Me._labelNine)
        Me._groupBox4.Controls.Add(Me._labelTen)
        Me._groupBox4.Controls.Add(Me._labelEleven)
        Me._groupBox4.Controls.Add(Me._labelTwelve)
        Me._groupBox4.Controls.Add(Me._labelFourteen)
        Me._groupBox4.Controls.Add(Me._labelFifteen)
        Me._groupBox4.Location = New System.Drawing.Point(12, 228)
        Me._groupBox4.Name = "_groupBox4"
        Me._groupBox4.Size = New System.Drawing.Size(270, 190)
        Me._groupBox4.TabIndex = 2
        Me._groupBox4.TabStop = False
        Me._groupBox4.Text = "Results"
        '
        '_labelSix
        '
        Me._labelSix.Location = New System.Drawing.Point(6, 18)
        Me._labelSix.Name = "_labelSix"
        Me._labelSix.Size = New System.Drawing.Size(258, 16)
        Me._labelSix.TabIndex = 0
        '
        '_labelSeven
        '
        Me._labelSeven.Location = New System.Drawing.Point(6, 36)
        Me._labelSeven.Name = "_labelSeven"
        Me._labelSeven.Size = New System.Drawing.Size(258, 16)
        Me._labelSeven.TabIndex = 1
        '
        '_labelEight
        '
        Me._labelEight.Location = New System.Drawing.Point(6, 54)
        Me._labelEight.Name = "_labelEight"
        Me._labelEight.Size = New System.Drawing.Size(258, 16)
        Me._labelEight.TabIndex = 2
        '
        '_labelNine
        '
        Me._labelNine.Location = New System.Drawing.Point(6, 72)
        Me._labelNine.Name = "_labelNine"
        Me._labelNine.Size = New System.Drawing.Size(258, 16)
        Me._labelNine.TabIndex = 3
        '
        '_labelTen
        '
        Me._labelTen.Location = New System.Drawing.Point(6, 90)
        Me._labelTen.Name = "_labelTen"
        Me._labelTen.Size = New System.Drawing.Size(258, 16)
        Me._labelTen.TabIndex = 4
        '
        '_labelEleven
        '
        Me._labelEleven.Location = New System.Drawing.Point(6, 108)
        Me._labelEleven.Name = "_labelEleven"
        Me._labelEleven.Size = New System.Drawing.Size(258, 16)
        Me._labelEleven.TabIndex = 5
        '
        '_labelTwelve
        '
        Me._labelTwelve.Location = New System.Drawing.Point(6, 126)
        Me._labelTwelve.Name = "_labelTwelve"
        Me._labelTwelve.Size = New System.Drawing.Size(258, 16)
        Me._labelTwelve.TabIndex = 6
        '
        '_labelFourteen
        '
        Me._labelFourteen.Location = New System.Drawing.Point(6, 144)
        Me._labelFourteen.Name = "_labelFourteen"
        Me._labelFourteen.Size = New System.Drawing.Size(258, 16)
        Me._labelFourteen.TabIndex = 7
        '
        '_labelFifteen
        '
        Me._labelFifteen.Location = New System.Drawing.Point(6, 162)
        Me._labelFifteen.Name = "_labelFifteen"
        Me._labelFifteen.Size = New System.Drawing.Size(258, 16)
        Me._labelFifteen.TabIndex = 8
        '
        '_labelThirteen
        '
        Me._labelThirteen.AutoSize = True
        Me._labelThirteen.Location = New System.Drawing.Point(12, 424)
        Me._labelThirteen.Name = "_labelThirteen"
        Me._labelThirteen.Size = New System.Drawing.Size(48, 12)
        Me._labelThirteen.TabIndex = 3
        Me._labelThirteen.Text = "Label13"
        '
        '_pictureBox1
        '
        Me._pictureBox1.Location = New System.Drawing.Point(200, 424)
        Me._pictureBox1.Name = "_pictureBox1"
        Me._pictureBox1.Size = New System.Drawing.Size(82, 20)
        Me._pictureBox1.TabStop = False
        '
        '_contextMenu
        '
        Me._contextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._powerComboBox, Me._zoomComboBox, Me._menuSeparatorOne, Me._rulerMenuItem, Me._distanceTextBox, Me._menuSeparatorTwo, Me._naviGapMenuItem, Me._naviSpMenuItem, Me._gapBoxMenuItem, Me._angle360MenuItem, Me._menuSeparatorThree, Me._captureFolderMenuItem, Me._scanQueueMenuItem, Me._fffMenuItem})
        Me._contextMenu.Name = "_contextMenu"
        Me._contextMenu.Size = New System.Drawing.Size(181, 300)
        '
        '_powerComboBox
        '
        Me._powerComboBox.Items.AddRange(New Object() {"25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me._powerComboBox.Name = "_powerComboBox"
        Me._powerComboBox.Size = New System.Drawing.Size(121, 20)
        '
        '_zoomComboBox
        '
        Me._zoomComboBox.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me._zoomComboBox.Name = "_zoomComboBox"
        Me._zoomComboBox.Size = New System.Drawing.Size(121, 20)
        '
        '_menuSeparatorOne
        '
        Me._menuSeparatorOne.Name = "_menuSeparatorOne"
        Me._menuSeparatorOne.Size = New System.Drawing.Size(177, 6)
        '
        '_rulerMenuItem
        '
        Me._rulerMenuItem.CheckOnClick = True
        Me._rulerMenuItem.Name = "_rulerMenuItem"
        Me._rulerMenuItem.Size = New System.Drawing.Size(180, 22)
        Me._rulerMenuItem.Text = "Ruler"
        '
        '_distanceTextBox
        '
        Me._distanceTextBox.Name = "_distanceTextBox"
        Me._distanceTextBox.Size = New System.Drawing.Size(100, 19)
        '
        '_menuSeparatorTwo
        '
        Me._menuSeparatorTwo.Name = "_menuSeparatorTwo"
        Me._menuSeparatorTwo.Size = New System.Drawing.Size(177, 6)
        '
        '_naviGapMenuItem
        '
        Me._naviGapMenuItem.CheckOnClick = True
        Me._naviGapMenuItem.Name = "_naviGapMenuItem"
        Me._naviGapMenuItem.Size = New System.Drawing.Size(180, 22)
        Me._naviGapMenuItem.Text = "NaviGAP"
        '
        '_naviSpMenuItem
        '
        Me._naviSpMenuItem.CheckOnClick = True
        Me._naviSpMenuItem.Name = "_naviSpMenuItem"
        Me._naviSpMenuItem.Size = New System.Drawing.Size(180, 22)
        Me._naviSpMenuItem.Text = "NaviSP"
        '
        '_gapBoxMenuItem
        '
        Me._gapBoxMenuItem.CheckOnClick = True
        Me._gapBoxMenuItem.Name = "_gapBoxMenuItem"
        Me._gapBoxMenuItem.Size = New System.Drawing.Size(180, 22)
        Me._gapBoxMenuItem.Text = "GAPBox"
        '
        '_angle360MenuItem
        '
        Me._angle360MenuItem.CheckOnClick = True
        Me._angle360MenuItem.Name = "_angle360MenuItem"
        Me._angle360MenuItem.Size = New System.Drawing.Size(180, 22)
        Me._angle360MenuItem.Text = "Angle 360"
        '
        '_menuSeparatorThree
        '
        Me._menuSeparatorThree.Name = "_menuSeparatorThree"
        Me._menuSeparatorThree.Size = New System.Drawing.Size(177, 6)
        '
        '_captureFolderMenuItem
        '
        Me._captureFolderMenuItem.Name = "_captureFolderMenuItem"
        Me._captureFolderMenuItem.Size = New System.Drawing.Size(180, 22)
        Me._captureFolderMenuItem.Text = "Capture folder"
        '
        '_scanQueueMenuItem
        '
        Me._scanQueueMenuItem.Name = "_scanQueueMenuItem"
        Me._scanQueueMenuItem.Size = New System.Drawing.Size(180, 22)
        Me._scanQueueMenuItem.Text = "ScanQ"
        '
        '_fffMenuItem
        '
        Me._fffMenuItem.Name = "_fffMenuItem"
        Me._fffMenuItem.Size = New System.Drawing.Size(180, 22)
        Me._fffMenuItem.Text = "fff"
        '
        '_refreshTimer
        '
        Me._refreshTimer.Interval = 100
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 452)
        Me.ContextMenuStrip = Me._contextMenu
        Me.Controls.Add(Me._pictureBox1)
        Me.Controls.Add(Me._labelThirteen)
        Me.Controls.Add(Me._groupBox4)
        Me.Controls.Add(Me._unitsGroup)
        Me.Controls.Add(Me._groupOne)
        Me.Name = "MainForm"
        Me.Text = "MainForm"
        Me._groupOne.ResumeLayout(False)
        Me._groupOne.PerformLayout()
        Me._unitsGroup.ResumeLayout(False)
        Me._unitsGroup.PerformLayout()
        Me._groupBox4.ResumeLayout(False)
        Me._groupBox4.PerformLayout()
        Me._contextMenu.ResumeLayout(False)
        Me._contextMenu.PerformLayout()
        CType(Me._pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these fields. Assigning a new
    ''' object to a field moves the handlers to it, and Friend makes the controls reachable from
    ''' other code in the same assembly.
    ''' </summary>
    Friend WithEvents _menuSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _pictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The items are the strings "25" to "40", so a selected value arrives as text and must be
    ''' parsed before any arithmetic.
    ''' </summary>
    Friend WithEvents _powerComboBox As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' CheckOnClick flips Checked on every click, so the item acts as an on/off toggle without any
    ''' handler code.
    ''' </summary>
    Friend WithEvents _gapBoxMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _groupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The three radio buttons share _unitsGroup as their container, so WinForms unchecks the other
    ''' two when one is checked. None is checked at start.
    ''' </summary>
    Friend WithEvents _radioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents _rotationRadioTwo As System.Windows.Forms.RadioButton
    Friend WithEvents _rotationRadioOne As System.Windows.Forms.RadioButton
    Friend WithEvents _angle360MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _unitsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _labelSeven As System.Windows.Forms.Label
    Friend WithEvents _labelNine As System.Windows.Forms.Label
    Friend WithEvents _labelTwelve As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning this menu to the form's ContextMenuStrip makes a right click anywhere on the form
    ''' open it. It is owned by _components, so Dispose releases it.
    ''' </summary>
    Friend WithEvents _contextMenu As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' The zoom items are the strings "1" to "9", in the same string form as the power items.
    ''' </summary>
    Friend WithEvents _zoomComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents _menuSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _rulerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _distanceTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents _menuSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _naviGapMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _naviSpMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These three items have no CheckOnClick, so they only raise Click and hold no state.
    ''' </summary>
    Friend WithEvents _captureFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _scanQueueMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _fffMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _labelEight As System.Windows.Forms.Label
    ''' <summary>
    ''' The interval is 100 ms, so at most ten ticks per second. Enabled is never set in
    ''' InitializeComponent, so the timer stays stopped until code starts it. Ticks run on the UI
    ''' thread.
    ''' </summary>
    Friend WithEvents _refreshTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' _labelSix to _labelFifteen keep AutoSize off, with a fixed 258 by 16 size, stacked 18 px
    ''' apart from y 18. Longer text is clipped. _labelFourteen sits at 144 and _labelFifteen at
    ''' 162.
    ''' </summary>
    Friend WithEvents _labelFourteen As System.Windows.Forms.Label
    ''' <summary>
    ''' This label is outside the Results group, at (12, 424), on the same row as _pictureBox1 at
    ''' (200, 424).
    ''' </summary>
    Friend WithEvents _labelThirteen As System.Windows.Forms.Label
    Friend WithEvents _labelTwo As System.Windows.Forms.Label
    Friend WithEvents _labelSix As System.Windows.Forms.Label
    Friend WithEvents _labelTen As System.Windows.Forms.Label
    Friend WithEvents _textBoxFive As System.Windows.Forms.TextBox
    Friend WithEvents _labelOne As System.Windows.Forms.Label
    Friend WithEvents _labelFour As System.Windows.Forms.Label
    Friend WithEvents _labelThree As System.Windows.Forms.Label
    Friend WithEvents _labelEleven As System.Windows.Forms.Label
    Friend WithEvents _labelFive As System.Windows.Forms.Label
    Friend WithEvents _textBoxFour As System.Windows.Forms.TextBox
    Friend WithEvents _textBoxTwo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Inside this group the text boxes take tab indices 1 to 5 from top to bottom. Labels never
    ''' take focus, so Tab walks down the five boxes.
    ''' </summary>
    Friend WithEvents _groupOne As System.Windows.Forms.GroupBox
    Friend WithEvents _textBoxOne As System.Windows.Forms.TextBox
    Friend WithEvents _textBoxThree As System.Windows.Forms.TextBox
    Friend WithEvents _labelFifteen As System.Windows.Forms.Label

#Region " Call functions for win32"
    ''' <summary>
    ''' A nonzero return means the hotkey was registered. The id must be unique for this window, and
    ''' pressing the key posts WM_HOTKEY to hWnd.
    ''' </summary>
    <System.Runtime.InteropServices.DllImportAttribute("user32")> Private Shared Function RegisterHotKey(ByVal hWnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Integer
    End Function

    ''' <summary>
    ''' Use the same hWnd and id that were passed to RegisterHotKey. The registration belongs to
    ''' that window handle.
    ''' </summary>
    <System.Runtime.InteropServices.DllImportAttribute("user32")> Private Shared Function UnregisterHotKey(ByVal hWnd As IntPtr, ByVal id As Integer) As Integer
    End Function
#End Region

#Region "Win32 Api Functions"
    ''' <summary>
    ''' Returns IntPtr.Zero when no window matches. Passing Nothing for either argument matches any
    ''' class or any title.
    ''' </summary>
    Private Declare Auto Function FindWindow Lib "USER32.DLL" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    ''' <summary>
    ''' Returns the previous parent, or IntPtr.Zero on failure. After this call the child's location
    ''' is relative to the new parent's client area.
    ''' </summary>
    Private Declare Auto Function SetParent Lib "USER32.DLL" (ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
    ''' <summary>
    ''' Fills the rectangle in screen coordinates, including the window frame.
    ''' </summary>
    Private Declare Auto Function GetWindowRect Lib "user32.dll" (ByVal hwnd As IntPtr, ByRef lpRect As WindowBounds) As Boolean

    ''' <summary>
    ''' Client coordinates always start at 0,0, so right and bottom are the client width and height.
    ''' </summary>
    Private Declare Auto Function GetClientRect Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpRect As ClientBounds) As Boolean

    ''' <summary>
    ''' Sequential layout keeps the four Integers in the Win32 RECT order of left, top, right,
    ''' bottom, as the ByRef marshaling expects. The width is Right minus Left, so Left 100 and
    ''' Right 394 give 294.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> Private Structure WindowBounds
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

    ''' <summary>
    ''' The layout is identical to WindowBounds, but it is a separate type so each Declare takes its
    ''' own parameter type.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> Private Structure ClientBounds
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

#End Region

#Region "variable and constants"
    Private _markerX As Integer
    Private _markerY As Integer
    Private _endX As Integer
    Private _tickCount As Integer
    ''' <summary>
    ''' These Friend Single fields can be read and written from elsewhere in the assembly. Single
    ''' keeps only about seven significant digits.
    ''' </summary>
    Friend FirstInput As Single
    Friend BaseAngle As Single
    Friend _currentValue As Single
    Friend StartValue As Single
    Friend FourthInput As Single
    Friend InitialAngle As Single
    Friend InitialScale As Single
    Friend Percentage As Single
    Friend _zoomFactor As Single
    Private _lastCursorX As Single
    Private _lastCursorY As Single
    Private _angleStep As Single
    Private _referenceValue4 As Single
    Private _scaleFactor As Single
    Private _baseAngle As Single
    Private _lineThickness As Single
    Private _lastAngle As Single
    Friend ModeName As String
    Private _baseOffset As Integer
    Private _captureIndex As Integer
    Private _exponent As Single
    ''' <summary>
    ''' The explicit False matches the Boolean default.
    ''' </summary>
    Private _isRulerVisible As Boolean = False
    Private _dragStartX As Integer
    Private _dragStartY As Integer
    Friend _clientWidth As Integer
    Friend _clientHeight As Integer
    ''' <summary>
    ''' Integer matches the id parameter of RegisterHotKey and UnregisterHotKey.
    ''' </summary>
    Private _hotKeyId As Integer
    Private _lastHotKey As Integer
    Private _windowTitle As String

    ''' <summary>
    ''' A VB array bound is the last index, not the count, so (12) holds 13 elements, 0 to 12. The
    ''' same applies to the (9), (4), (11) and (3) arrays below, which hold 10, 5, 12 and 4.
    ''' </summary>
    Private _angleBuffer(12) As Single
    ''' <summary>
    ''' Each of these arrays holds 13 elements, 0 to 12, like _angleBuffer.
    ''' </summary>
    Private _slopeTable(12) As Single
    Private _rateTable(12) As Single
    Private _lengthBuffer(12) As Single
    ''' <summary>
    ''' These hold 10 elements, 0 to 9. _indexLast (9) is their last valid index, but the 13-element
    ''' arrays above go on to 12.
    ''' </summary>
    Private _interpolated(9) As Single
    Private _curveA(9) As Single
    Private _curveB(9) As Single
    Private _curveC(9) As Single
    Private _curveD(9) As Single

    ''' <summary>
    ''' These hold 5 elements, 0 to 4, so FifthIndex (4) is the last valid index.
    ''' </summary>
    Private _thirdModelAngles(4) As Single
    Private _fourthModelAngles(4) As Single
    Private _levelsC(4) As Single
    Private _levelsD(4) As Single
    Private _levelsE(4) As Single
    Private _levelsF(4) As Single

    ''' <summary>
    ''' These hold 12 elements, 0 to 11, so _indexTwelfth (11) is the last valid index.
    ''' </summary>
    Private _gradientX(11) As Single
    Private _gradientY(11) As Single
    Private _currentLevel As Single

    ''' <summary>
    ''' These hold 4 elements, 0 to 3, so FourthIndex (3) is the last valid index.
    ''' </summary>
    Private _cornerPoints(3) As Single

    Private _intermediateX As Single
    Private _gapDistance As Single
    ''' <summary>
    ''' This is the same Double value as Math.PI. Assigning it to the Single fields rounds it.
    ''' </summary>
    Private Const Pi As Double = 3.1415926535897931
    ''' <summary>
    ''' The indices are zero-based, so each name is one above its value. For example,
    ''' _angleBuffer(SeventhIndex) reads element 6, which is the seventh.
    ''' </summary>
    Private FirstIndex As Integer = 0
    Private SecondIndex As Integer = 1
    Private ThirdIndex As Integer = 2
    Private FourthIndex As Integer = 3
    Private FifthIndex As Integer = 4
    Private SixthIndex As Integer = 5
    Private SeventhIndex As Integer = 6
    ''' <summary>
    ''' The prefix changes from here on, but the values keep counting up by one: 7, 8, 9, 10, 11.
    ''' </summary>
    Private _indexEighth As Integer = 7
    Private _indexNinth As Integer = 8
    Private _indexLast As Integer = 9
    Private _indexEleventh As Integer = 10
    Private _indexTwelfth As Integer = 11
    ''' <summary>
    ''' These index fields are ordinary variables, not Const, so code can reassign them. The 13 to
    ''' 15 values are past the last index of every array declared here, and using them on those
    ''' arrays throws IndexOutOfRangeException.
    ''' </summary>
    Private _stepTwelve As Integer = 12
    Private _stepThirteen As Integer = 13
    Private _stepFourteen As Integer = 14
    Private _stepFifteen As Integer = 15

    ''' <summary>
    ''' The percentage steps run from 100 down to 10 in steps of 5, giving 19 values.
    ''' </summary>
    Private _defaultValue As Integer = 100
    ''' <summary>
    ''' Each value is 5 below the one before it, from 100 down to 10.
    ''' </summary>
    Private _breakpoint1 As Integer = 95
    Private _breakpoint2 As Integer = 90
    Private _breakpoint3 As Integer = 85
    Private _breakpoint4 As Integer = 80
    Private _breakpoint5 As Integer = 75
    Private _breakpoint6 As Integer = 70
    Private _breakpoint7 As Integer = 65
    Private _breakpoint8 As Integer = 60
    ''' <summary>
    ''' The _percentNN names cover the odd multiples of five (55, 45, 35, 25, 15), and _breakpointN
    ''' covers the rest. So the N in a name is not a step count: _breakpoint9 is 50, while the ninth
    ''' step below 100 would be 100 minus 45, which is 55.
    ''' </summary>
    Private _percent55 As Integer = 55
    Private _breakpoint9 As Integer = 50
    Private _percent45 As Integer = 45
    Private _breakpoint10 As Integer = 40
    Private _percent35 As Integer = 35
    Private _breakpoint11 As Integer = 30
    Private _percent25 As Integer = 25
    Private _breakpoint12 As Integer = 20
    Private _percent15 As Integer = 15
    ''' <summary>
    ''' This is the smallest value in the sequence.
    ''' </summary>
    Private _breakpoint13 As Integer = 10

#Region "Win32 variables"
    ''' <summary>
    ''' The modifier values are bit flags that combine with Or. For example, Control Or Shift gives
    ''' 6.
    ''' </summary>
    Private Const ModifierAlt As Byte = 1
    Private Const ModifierControl As Byte = 2
    ''' <summary>
    ''' &amp;H4 is hexadecimal 4. Alt Or Control Or Shift gives 7, and the Byte constants widen to
    ''' Integer when passed as fsModifiers.
    ''' </summary>
    Private Const ModifierShift As Byte = &H4
    Private _hotKeyId2 As Integer
    ''' <summary>
    ''' IntPtr matches the platform pointer width, 4 bytes in a 32-bit process and 8 in a 64-bit
    ''' one.
    ''' </summary>
    Private _hotKeyHandle As IntPtr
#End Region

    ''' <summary>
    ''' Point is a structure, so assigning it copies X and Y. It stays at (0, 0) until it is set.
    ''' </summary>
    Private _dragStartPoint As System.Drawing.Point
#End Region

End Class

End Namespace
