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
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _menuSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents _modeComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents _gapBoxMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _groupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents _radioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents _rotationRadioTwo As System.Windows.Forms.RadioButton
    Friend WithEvents _rotationRadioOne As System.Windows.Forms.RadioButton
    Friend WithEvents _angle360MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _unitsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _labelSeven As System.Windows.Forms.Label
    Friend WithEvents _labelNine As System.Windows.Forms.Label
    Friend WithEvents _labelTwelve As System.Windows.Forms.Label
    Friend WithEvents _rulerContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _zoomComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents _menuSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _rulerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _distanceTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents _menuSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _naviGapMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _naviSpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _captureFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _scanQueueMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _fffMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _labelEight As System.Windows.Forms.Label
    Friend WithEvents _refreshTimer As System.Windows.Forms.Timer
    Friend WithEvents _labelFourteen As System.Windows.Forms.Label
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

#End Region

#Region "variable and constants"
    Private _markerX As Integer
    Private _markerY As Integer
    Private _endX As Integer
    Private _endY As Integer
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
    Private _isRulerVisible As Boolean = False
    Private _dragStartX As Integer
    Private _dragStartY As Integer
    Friend _clientWidth As Integer
    Friend _clientHeight As Integer
    Private _hotKeyId As Integer
    Private _lastHotKey As Integer
    Private _windowTitle As String

    ''' <summary>
    ''' A VB array bound is the last index, not the count, so (12) holds 13 elements, 0 to 12. The
    ''' same applies to the (9), (4), (11) and (3) arrays below, which hold 10, 5, 12 and 4.
    ''' </summary>
    Private _angleBuffer(12) As Single
    Private _slopeTable(12) As Single
    Private _rateTable(12) As Single
    Private _lengthBuffer(12) As Single
    Private _interpolated(9) As Single
    Private _curveA(9) As Single
    Private _curveB(9) As Single
    Private _curveC(9) As Single
    Private _curveD(9) As Single

    Private _levelsA(4) As Single
    Private Results(4) As Single
    Private _levelsC(4) As Single
    Private _levelsD(4) As Single
    Private _levelsE(4) As Single
    Private _levelsF(4) As Single

    Private _gradientX(11) As Single
    Private _gradientY(11) As Single
    Private _currentLevel As Single

    Private _cornerPoints(3) As Single

    Private _intermediateX As Single
    Private _gapDistance As Single
    ''' <summary>
    ''' This is the same Double value as Math.PI. Assigning it to the Single fields rounds it.
    ''' </summary>
    Private Const Pi As Double = 3.1415926535897931
    Private FirstIndex As Integer = 0
    Private SecondIndex As Integer = 1
    Private ThirdIndex As Integer = 2
    Private FourthIndex As Integer = 3
    Private FifthIndex As Integer = 4
    Private SixthIndex As Integer = 5
    Private SeventhIndex As Integer = 6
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
    Private _breakpoint1 As Integer = 95
    Private _breakpoint2 As Integer = 90
    Private _breakpoint3 As Integer = 85
    Private _breakpoint4 As Integer = 80
    Private _breakpoint5 As Integer = 75
    Private _breakpoint6 As Integer = 70
    Private _breakpoint7 As Integer = 65
    Private _breakpoint8 As Integer = 60
    Private _percent55 As Integer = 55
    Private _breakpoint9 As Integer = 50
    Private _percent45 As Integer = 45
    Private _breakpoint10 As Integer = 40
    Private _percent35 As Integer = 35
    Private _breakpoint11 As Integer = 30
    Private _percent25 As Integer = 25
    Private _breakpoint12 As Integer = 20
    Private _percent15 As Integer = 15
    Private _breakpoint13 As Integer = 10

#Region "Win32 variables"
    ''' <summary>
    ''' The modifier values are bit flags that combine with Or. For example, Control Or Shift gives
    ''' 6.
    ''' </summary>
    Private Const ModifierAlt As Byte = 1
    Private Const ModifierControl As Byte = 2
    Private Const ModifierShift As Byte = &H4
    Private _hotKeyId2 As Integer
    Private _hotKeyHandle As IntPtr
#End Region

    Private _dragStartPoint As System.Drawing.Point
#End Region

End Class

End Namespace
