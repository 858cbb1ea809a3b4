' Turns the typed inputs into an "x / gap" pair per model and shows each pair in its own label.
' OnInputChanged parses the boxes into form fields, derives the first section's angle and scale
' terms, then runs each model and formats the _intermediateX and _gapDistance it leaves behind.
' RunFifthModel and RunSimulation build per-entry tables and walk a section loop: an inverse
' piecewise-linear lookup maps the current level to a position, a forward lookup reads a gap back
' at that position, and the gap yields a new angle and corrected level for the next section. The
' helpers share state only through form fields such as _gapDistance, so the order of calls
' matters.
Imports System.Math

Namespace App
Partial Public Class MainForm
    Inherits Form

    'for texian 特性数据数组

    'for texian 机构弯度数组

    Private Sub RunFifthModel()
        ' Each _angleBuffer entry is a polynomial in FourthInput whose powers are the index
        ' constants ThirdIndex, FourthIndex, FifthIndex and above. Entries nearer _indexLast carry
        ' more high-order terms. Every entry is rewritten here before anything reads it, so
        ' nothing an earlier model left in the array reaches this model.
        _angleBuffer(FirstIndex) = 88.364 - 1.0747 * FourthInput - 0.017376 * Math.Pow(FourthInput, ThirdIndex)
        _angleBuffer(SecondIndex) = 82.057 - 1.1044 * FourthInput - 0.019165 * Math.Pow(FourthInput, ThirdIndex)
        _angleBuffer(ThirdIndex) = 75.362 - 1.1363 * FourthInput - 0.021383 * Math.Pow(FourthInput, ThirdIndex)
        _angleBuffer(FourthIndex) = 68.236 - 1.1722 * FourthInput - 0.024217 * Math.Pow(FourthInput, ThirdIndex)
        _angleBuffer(FifthIndex) = 60.624 - 1.2139 * FourthInput - 0.028051 * Math.Pow(FourthInput, ThirdIndex)
        _angleBuffer(SixthIndex) = 52.477 - 1.2363 * FourthInput - 0.038201 * Math.Pow(FourthInput, ThirdIndex) - 0.0016302 * Math.Pow(FourthInput, FourthIndex)
        _angleBuffer(SeventhIndex) = 43.692 - 1.2821 * FourthInput - 0.049933 * Math.Pow(FourthInput, ThirdIndex) - 0.0026817 * Math.Pow(FourthInput, FourthIndex)
        _angleBuffer(_indexEighth) = 34.161 - 1.3193 * FourthInput - 0.062147 * Math.Pow(FourthInput, ThirdIndex) - 0.0066991 * Math.Pow(FourthInput, FourthIndex) - 0.00048474 * Math.Pow(FourthInput, FifthIndex)
        _angleBuffer(_indexNinth) = 23.805 - 1.372 * FourthInput - 0.10084 * Math.Pow(FourthInput, ThirdIndex) - 0.015598 * Math.Pow(FourthInput, FourthIndex) - 0.0012406 * Math.Pow(FourthInput, FifthIndex)
        _angleBuffer(_indexLast) = 12.545 - 1.5059 * FourthInput - 0.3143 * Math.Pow(FourthInput, ThirdIndex) - 0.074836 * Math.Pow(FourthInput, FourthIndex) - 0.006323 * Math.Pow(FourthInput, FifthIndex)
        ' _slopeTable is built from FourthInput in the same way. The _currentLevel shift further
        ' down is applied only after all three base tables are filled, because it reads these
        ' values back.
        _slopeTable(FirstIndex) = 0.81497 - 0.02368 * FourthInput - 0.00018304 * Math.Pow(FourthInput, ThirdIndex)
        _slopeTable(SecondIndex) = 0.75669 - 0.023895 * FourthInput - 0.00011161 * Math.Pow(FourthInput, ThirdIndex)
        _slopeTable(ThirdIndex) = 0.69626 - 0.024359 * FourthInput - 0.00027232 * Math.Pow(FourthInput, ThirdIndex)
        _slopeTable(FourthIndex) = 0.6294 - 0.024654 * FourthInput - 0.00024107 * Math.Pow(FourthInput, ThirdIndex)
        _slopeTable(FifthIndex) = 0.55994 - 0.025236 * FourthInput - 0.00030357 * Math.Pow(FourthInput, ThirdIndex)
        _slopeTable(SixthIndex) = 0.48454 - 0.02543 * FourthInput - 0.00037946 * Math.Pow(FourthInput, ThirdIndex)
        _slopeTable(SeventhIndex) = 0.40363 - 0.026139 * FourthInput - 0.00045536 * Math.Pow(FourthInput, ThirdIndex)
        _slopeTable(_indexEighth) = 0.31677 - 0.027041 * FourthInput - 0.00065625 * Math.Pow(FourthInput, ThirdIndex)
        _slopeTable(_indexNinth) = 0.21969 - 0.027336 * FourthInput - 0.00069643 * Math.Pow(FourthInput, ThirdIndex)
        _slopeTable(_indexLast) = 0.114 - 0.030042 * FourthInput - 0.0042604 * Math.Pow(FourthInput, ThirdIndex) - 0.0010521 * Math.Pow(FourthInput, FourthIndex) - 0.000091146 * Math.Pow(FourthInput, FifthIndex)
        ' _rateTable is later scaled by rateFactor and added to _angleBuffer in proportion to
        ' angleTerm. Its entries therefore set how far each curve point moves per unit of
        ' angleTerm.
        _rateTable(FirstIndex) = 0.71897 - 0.021288 * FourthInput - 0.00016518 * Math.Pow(FourthInput, ThirdIndex)
        _rateTable(SecondIndex) = 0.67246 - 0.021686 * FourthInput - 0.00014286 * Math.Pow(FourthInput, ThirdIndex)
        _rateTable(ThirdIndex) = 0.62286 - 0.022187 * FourthInput - 0.00020089 * Math.Pow(FourthInput, ThirdIndex)
        _rateTable(FourthIndex) = 0.56877 - 0.022327 * FourthInput - 0.00019196 * Math.Pow(FourthInput, ThirdIndex)
        _rateTable(FifthIndex) = 0.51074 - 0.022971 * FourthInput - 0.00021429 * Math.Pow(FourthInput, ThirdIndex)
        _rateTable(SixthIndex) = 0.44754 - 0.023636 * FourthInput - 0.00030357 * Math.Pow(FourthInput, ThirdIndex)
        _rateTable(SeventhIndex) = 0.37734 - 0.024639 * FourthInput - 0.00041964 * Math.Pow(FourthInput, ThirdIndex)
        _rateTable(_indexEighth) = 0.29851 - 0.025771 * FourthInput - 0.00053571 * Math.Pow(FourthInput, ThirdIndex)
        _rateTable(_indexNinth) = 0.21006 - 0.025857 * FourthInput - 0.00046429 * Math.Pow(FourthInput, ThirdIndex)
        _rateTable(_indexLast) = 0.113 - 0.027542 * FourthInput - 0.0028021 * Math.Pow(FourthInput, ThirdIndex) - 0.00061458 * Math.Pow(FourthInput, FourthIndex) - 0.000049479 * Math.Pow(FourthInput, FifthIndex)
        'for the degression
        _curveA(FirstIndex) = 0.62163 + 0.0028766 * FourthInput + 0.00017089 * Math.Pow(FourthInput, ThirdIndex)
        ' _curveA through _curveD are the four per-entry correction rows that the band test below
        ' either picks whole or blends in pairs, according to where _currentLevel sits among the
        ' breakpoints.
        _curveA(SecondIndex) = 0.59279 + 0.0027496 * FourthInput + 0.00015369 * Math.Pow(FourthInput, ThirdIndex)
        _curveA(ThirdIndex) = 0.55879 + 0.0028841 * FourthInput + 0.00022577 * Math.Pow(FourthInput, ThirdIndex)
        _curveA(FourthIndex) = 0.52072 + 0.0030546 * FourthInput + 0.0002833 * Math.Pow(FourthInput, ThirdIndex)
        _curveA(FifthIndex) = 0.47671 + 0.0030262 * FourthInput + 0.0003768 * Math.Pow(FourthInput, ThirdIndex)
        _curveA(SixthIndex) = 0.42683 + 0.0022069 * FourthInput + 0.00045192 * Math.Pow(FourthInput, ThirdIndex) + 0.000037895 * Math.Pow(FourthInput, FourthIndex)
        _curveA(SeventhIndex) = 0.36896 + 0.0021458 * FourthInput + 0.0005452 * Math.Pow(FourthInput, ThirdIndex) + 0.00004556 * Math.Pow(FourthInput, FourthIndex)
        _curveA(_indexEighth) = 0.30027 + 0.0014015 * FourthInput + 0.00015258 * Math.Pow(FourthInput, ThirdIndex) + 0.00011489 * Math.Pow(FourthInput, FourthIndex) + 0.000051849 * Math.Pow(FourthInput, FifthIndex) + 0.0000048543 * Math.Pow(FourthInput, SixthIndex)
        _curveA(_indexNinth) = 0.21634 + 0.0010491 * FourthInput + 0.0016532 * Math.Pow(FourthInput, ThirdIndex) + 0.00048953 * Math.Pow(FourthInput, FourthIndex) + 0.000046559 * Math.Pow(FourthInput, FifthIndex)
        _curveA(_indexLast) = 0.12 + 0.0014905 * FourthInput + 0.002019 * Math.Pow(FourthInput, ThirdIndex) + 0.00045595 * Math.Pow(FourthInput, FourthIndex) + 0.000034524 * Math.Pow(FourthInput, FifthIndex)
        _curveB(FirstIndex) = 0.64006 + 0.003003 * FourthInput + 0.00019223 * Math.Pow(FourthInput, ThirdIndex)
        _curveB(SecondIndex) = 0.60903 + 0.0030154 * FourthInput + 0.00023014 * Math.Pow(FourthInput, ThirdIndex)
        _curveB(ThirdIndex) = 0.57386 + 0.002996 * FourthInput + 0.00023366 * Math.Pow(FourthInput, ThirdIndex)
        _curveB(FourthIndex) = 0.53355 + 0.0030352 * FourthInput + 0.00028682 * Math.Pow(FourthInput, ThirdIndex)
        _curveB(FifthIndex) = 0.48794 + 0.0025033 * FourthInput + 0.00041656 * Math.Pow(FourthInput, ThirdIndex) + 0.000028574 * Math.Pow(FourthInput, FourthIndex)
        _curveB(SixthIndex) = 0.43481 + 0.0021077 * FourthInput + 0.00055477 * Math.Pow(FourthInput, ThirdIndex) + 0.000052886 * Math.Pow(FourthInput, FourthIndex)
        _curveB(SeventhIndex) = 0.37395 + 0.0021649 * FourthInput + 0.0007222 * Math.Pow(FourthInput, ThirdIndex) + 0.000065811 * Math.Pow(FourthInput, FourthIndex)
        _curveB(_indexEighth) = 0.30357 + 0.00068443 * FourthInput + 0.00071719 * Math.Pow(FourthInput, ThirdIndex) + 0.00028685 * Math.Pow(FourthInput, FourthIndex) + 0.000032292 * Math.Pow(FourthInput, FifthIndex)
        _curveB(_indexNinth) = 0.2176 + 0.00030333 * FourthInput + 0.0020954 * Math.Pow(FourthInput, ThirdIndex) + 0.0007111 * Math.Pow(FourthInput, FourthIndex) + 0.000069105 * Math.Pow(FourthInput, FifthIndex)
        _curveB(_indexLast) = 0.12 + 0.00155 * FourthInput + 0.0026917 * Math.Pow(FourthInput, ThirdIndex) + 0.0007 * Math.Pow(FourthInput, FourthIndex) + 0.000058333 * Math.Pow(FourthInput, FifthIndex)
        _curveC(FirstIndex) = 0.66009 + 0.0032585 * FourthInput + 0.00021834 * Math.Pow(FourthInput, ThirdIndex)
        _curveC(SecondIndex) = 0.62707 + 0.0031309 * FourthInput + 0.00022936 * Math.Pow(FourthInput, ThirdIndex)
        _curveC(ThirdIndex) = 0.58955 + 0.0030913 * FourthInput + 0.00026462 * Math.Pow(FourthInput, ThirdIndex)
        _curveC(FourthIndex) = 0.5471 + 0.0031803 * FourthInput + 0.00032082 * Math.Pow(FourthInput, ThirdIndex)
        _curveC(FifthIndex) = 0.49896 + 0.0023976 * FourthInput + 0.00047311 * Math.Pow(FourthInput, ThirdIndex) + 0.000040416 * Math.Pow(FourthInput, FourthIndex)
        _curveC(SixthIndex) = 0.44362 + 0.0023895 * FourthInput + 0.00061607 * Math.Pow(FourthInput, ThirdIndex) + 0.000053878 * Math.Pow(FourthInput, FourthIndex)
        _curveC(SeventhIndex) = 0.37997 + 0.0023093 * FourthInput + 0.00089624 * Math.Pow(FourthInput, ThirdIndex) + 0.000086283 * Math.Pow(FourthInput, FourthIndex)
        _curveC(_indexEighth) = 0.30771 + 0.0022155 * FourthInput + 0.00059066 * Math.Pow(FourthInput, ThirdIndex) - 0.000043432 * Math.Pow(FourthInput, FourthIndex) + 0.00003775 * Math.Pow(FourthInput, FifthIndex) + 0.000020908 * Math.Pow(FourthInput, SixthIndex) + 0.0000021132 * Math.Pow(FourthInput, SeventhIndex)
        _curveC(_indexNinth) = 0.22121 + 0.0013485 * FourthInput + 0.0016916 * Math.Pow(FourthInput, ThirdIndex) + 0.00043821 * Math.Pow(FourthInput, FourthIndex) + 0.000039096 * Math.Pow(FourthInput, FifthIndex)
        _curveC(_indexLast) = 0.121 + 0.0024833 * FourthInput + 0.002825 * Math.Pow(FourthInput, ThirdIndex) + 0.00064167 * Math.Pow(FourthInput, FourthIndex) + 0.00005 * Math.Pow(FourthInput, FifthIndex)
        _curveD(FirstIndex) = 0.68202 + 0.0033474 * FourthInput + 0.00023843 * Math.Pow(FourthInput, ThirdIndex)
        _curveD(SecondIndex) = 0.64612 + 0.0034039 * FourthInput + 0.0003005 * Math.Pow(FourthInput, ThirdIndex)
        _curveD(ThirdIndex) = 0.60583 + 0.0027548 * FourthInput + 0.00042569 * Math.Pow(FourthInput, ThirdIndex) + 0.000035783 * Math.Pow(FourthInput, FourthIndex)
        _curveD(FourthIndex) = 0.56117 + 0.0028685 * FourthInput + 0.00045091 * Math.Pow(FourthInput, ThirdIndex) + 0.000028839 * Math.Pow(FourthInput, FourthIndex)
        _curveD(FifthIndex) = 0.51048 + 0.0027481 * FourthInput + 0.00053456 * Math.Pow(FourthInput, ThirdIndex) + 0.000039087 * Math.Pow(FourthInput, FourthIndex)
        _curveD(SixthIndex) = 0.45241 + 0.0026481 * FourthInput + 0.00075945 * Math.Pow(FourthInput, ThirdIndex) + 0.000065487 * Math.Pow(FourthInput, FourthIndex)
        _curveD(SeventhIndex) = 0.38683 + 0.0015072 * FourthInput + 0.00081611 * Math.Pow(FourthInput, ThirdIndex) + 0.00020378 * Math.Pow(FourthInput, FourthIndex) + 0.000018481 * Math.Pow(FourthInput, FifthIndex)
        _curveD(_indexEighth) = 0.31152 + 0.0012678 * FourthInput + 0.0012166 * Math.Pow(FourthInput, ThirdIndex) + 0.00032952 * Math.Pow(FourthInput, FourthIndex) + 0.000030506 * Math.Pow(FourthInput, FifthIndex)
        _curveD(_indexNinth) = 0.22344 + 0.0013815 * FourthInput + 0.0020829 * Math.Pow(FourthInput, ThirdIndex) + 0.00056566 * Math.Pow(FourthInput, FourthIndex) + 0.00005021 * Math.Pow(FourthInput, FifthIndex)
        _curveD(_indexLast) = 0.121 + 0.00315 * FourthInput + 0.0038667 * Math.Pow(FourthInput, ThirdIndex) + 0.0009125 * Math.Pow(FourthInput, FourthIndex) + 0.000070833 * Math.Pow(FourthInput, FifthIndex)

        ' The slope and rate tables move linearly with the offset (_defaultValue − _currentLevel),
        ' and the weights shrink toward _indexLast. Example: a _currentLevel 3 below _defaultValue
        ' lowers _slopeTable(FirstIndex) by 3 × 0.006 = 0.018 and _slopeTable(_indexLast) by
        ' 0.003. A level above _defaultValue raises the entries instead, and an equal level leaves
        ' them unchanged.
        _slopeTable(FirstIndex) = _slopeTable(FirstIndex) - (_defaultValue - _currentLevel) * 0.006
        _slopeTable(SecondIndex) = _slopeTable(SecondIndex) - (_defaultValue - _currentLevel) * 0.006
        _slopeTable(ThirdIndex) = _slopeTable(ThirdIndex) - (_defaultValue - _currentLevel) * 0.006
        _slopeTable(FourthIndex) = _slopeTable(FourthIndex) - (_defaultValue - _currentLevel) * 0.005
        _slopeTable(FifthIndex) = _slopeTable(FifthIndex) - (_defaultValue - _currentLevel) * 0.005
        _slopeTable(SixthIndex) = _slopeTable(SixthIndex) - (_defaultValue - _currentLevel) * 0.004
        _slopeTable(SeventhIndex) = _slopeTable(SeventhIndex) - (_defaultValue - _currentLevel) * 0.004
        _slopeTable(_indexEighth) = _slopeTable(_indexEighth) - (_defaultValue - _currentLevel) * 0.003
        _slopeTable(_indexNinth) = _slopeTable(_indexNinth) - (_defaultValue - _currentLevel) * 0.002
        _slopeTable(_indexLast) = _slopeTable(_indexLast) - (_defaultValue - _currentLevel) * 0.001
        _rateTable(FirstIndex) = _rateTable(FirstIndex) - (_defaultValue - _currentLevel) * 0.005
        _rateTable(SecondIndex) = _rateTable(SecondIndex) - (_defaultValue - _currentLevel) * 0.005
        _rateTable(ThirdIndex) = _rateTable(ThirdIndex) - (_defaultValue - _currentLevel) * 0.005
        _rateTable(FourthIndex) = _rateTable(FourthIndex) - (_defaultValue - _currentLevel) * 0.004
        _rateTable(FifthIndex) = _rateTable(FifthIndex) - (_defaultValue - _currentLevel) * 0.004
        _rateTable(SixthIndex) = _rateTable(SixthIndex) - (_defaultValue - _currentLevel) * 0.004
        _rateTable(SeventhIndex) = _rateTable(SeventhIndex) - (_defaultValue - _currentLevel) * 0.003
        _rateTable(_indexEighth) = _rateTable(_indexEighth) - (_defaultValue - _currentLevel) * 0.003
        _rateTable(_indexNinth) = _rateTable(_indexNinth) - (_defaultValue - _currentLevel) * 0.002
        _rateTable(_indexLast) = _rateTable(_indexLast) - (_defaultValue - _currentLevel) * 0.001

        Dim angle As Single

        ' The angle correction uses the same offset, but each entry's rate depends on the band. At
        ' _defaultValue the offset is zero, so the empty branch only skips work that would add
        ' nothing. The ElseIf chain expects _breakpoint1 ≥ _breakpoint3 ≥ _breakpoint5 ≥
        ' _breakpoint7; with any other order the lower bands are never reached.
        If _currentLevel = _defaultValue Then

        ElseIf _currentLevel >= _breakpoint1 Then
            For i As Integer = FirstIndex To _indexLast
                _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _curveA(i)
            Next
        ElseIf _currentLevel >= _breakpoint3 Then '  ff>ej>=fh
            For i As Integer = FirstIndex To _indexLast
                ' Blends linearly from _curveB at _breakpoint3 toward _curveA, and the 0.1 factor
                ' makes it equal _curveA exactly 10 above _breakpoint3. Example: 4 above, with
                ' _curveB(i) = 0.64 and _curveA(i) = 0.60, gives 0.64 + 4 × (−0.04) × 0.1 = 0.624.
                ' The entry then moves by the offset times 0.624.
                _interpolated(i) = _curveB(i) + (_currentLevel - _breakpoint3) * (_curveA(i) - _curveB(i)) * 0.1 '内插法求当前随流量变化的附加弯度
                _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _interpolated(i)
            Next
        ElseIf _currentLevel >= _breakpoint5 Then
            For i As Integer = FirstIndex To _indexLast
                ' Same blend one band lower, running from _curveC at _breakpoint5 toward _curveB.
                _interpolated(i) = _curveC(i) + (_currentLevel - _breakpoint5) * (_curveB(i) - _curveC(i)) * 0.1 '内插法求当前随流量变化的附加弯度
                _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _interpolated(i)
            Next
        ElseIf _currentLevel >= _breakpoint7 Then
            For i As Integer = FirstIndex To _indexLast
                ' Same blend in the lowest blended band, running from _curveD at _breakpoint7
                ' toward _curveC.
                _interpolated(i) = _curveD(i) + (_currentLevel - _breakpoint7) * (_curveC(i) - _curveD(i)) * 0.1 '内插法求当前随流量变化的附加弯度
                _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _interpolated(i)
            Next
        Else
            ' Below _breakpoint7, _curveD is used unblended, just as _curveA is above
            ' _breakpoint1. The rate is therefore flat outside the outer breakpoints.
            For i As Integer = FirstIndex To _indexLast
                _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _curveD(i)
            Next
        End If

        Dim level As Single
        Dim scaleTerm As Single
        Dim angleTerm As Single
        ' Each run starts from StartValue and from the InitialScale and InitialAngle that
        ' OnInputChanged sets, so those fields must hold current values before this method is
        ' called.
        level = StartValue
        scaleTerm = InitialScale
        angleTerm = InitialAngle
        Dim rateFactor As Single
        Dim slopeFactor As Single
        Dim curve() As Single
        Dim rates() As Single
        Dim slopes() As Single
        ' These are working copies sized like the tables and refilled each section. Scaling them
        ' never alters _rateTable or _slopeTable, so every section scales from the same base
        ' values.
        ReDim curve(_indexLast), rates(_indexLast), slopes(_indexLast)
        Dim section As Integer
        ' Every pass except the last produces a new angleTerm, scaleTerm and level for the next
        ' pass. The _intermediateX and _gapDistance from the last pass are what OnInputChanged
        ' displays.
        For section = FirstIndex To SecondIndex
            ' Both factors fall linearly as angleTerm grows. Example: an angleTerm of 30 gives
            ' rateFactor 0.986 − 0.0017778 × 30 ≈ 0.933.
            rateFactor = 0.986 - 0.0017778 * angleTerm
            slopeFactor = SecondIndex - 0.0011111 * angleTerm
            For i As Integer = FirstIndex To _indexLast
                rates(i) = _rateTable(i) * rateFactor
                slopes(i) = _slopeTable(i) * slopeFactor
            Next
            For i As Integer = FirstIndex To _indexLast
                ' Each curve point is its base value from _angleBuffer plus its scaled rate times
                ' angleTerm, so a change in angleTerm shifts every point by a different amount.
                curve(i) = _angleBuffer(i) + rates(i) * angleTerm
            Next
            For i As Integer = FirstIndex To _indexNinth
                ' The gradient for each segment is the drop from one entry to the entry
                ' SecondIndex further on, divided by the segment width that the 0.1 factor
                ' implies. Both lookups below need these gradients to interpolate within a
                ' segment.
                _gradientX(i) = (curve(i) - curve(i + SecondIndex)) * 0.1
                _gradientY(i) = (slopes(i) - slopes(i + SecondIndex)) * 0.1
            Next
            ' The last segment runs down to zero, so its gradient is the last value itself over
            ' the same width. InverseLookupLarge and ForwardLookupLarge treat it as a line through
            ' zero below _breakpoint13.
            _gradientX(_indexLast) = curve(_indexLast) * 0.1
            _gradientY(_indexLast) = slopes(_indexLast) * 0.1
            ' The inverse lookup finds where the current level falls on the curve. The forward
            ' lookup reads the slope profile at that same position, and scaleTerm turns the
            ' reading into _gapDistance. ComputeCorrection reads _gapDistance, so these two steps
            ' must come before it.
            _intermediateX = InverseLookupLarge(level, curve, _gradientX)
            _gapDistance = ForwardLookupLarge(_intermediateX, slopes, _gradientY) * scaleTerm

            '换算相对气流角
            If section <> SecondIndex Then '不是最后一个截面
                ' When the menu item is unchecked, the arctangent is added to BaseAngle and
                ' angleTerm comes from the cosine projection. When it is checked, the arctangent
                ' is subtracted and the two projections swap roles, mirroring the setup in
                ' OnInputChanged.
                If Not _angle360MenuItem.Checked Then
                    angle = BaseAngle + ArcTangentDegrees(_gapDistance, level)
                    angleTerm = ProjectX(angle)
                    scaleTerm = ProjectY(angle)
                Else
                    angle = BaseAngle - ArcTangentDegrees(_gapDistance, level)
                    angleTerm = ProjectY(angle)
                    scaleTerm = ProjectX(angle)
                End If

                ' The corrected level is used only by the following section. The last pass skips
                ' this step because no section follows it.
                level = ComputeCorrection(level)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the same section loop as RunFifthModel over the entries FirstIndex to FifthIndex, using
    ''' the Small lookups, in one of four variants chosen by mode. It reads _angleBuffer, _rateTable
    ''' and _slopeTable as they already are and does not rebuild them. A mode other than 99, 0, 1 or
    ''' 2 matches no Case and leaves every field untouched.
    ''' </summary>
    Private Sub RunSimulation(ByVal mode As Integer)
        Dim section As Integer
        Dim curve() As Single
        Dim scaleTerm As Single
        Dim rateFactor As Single
        Dim slopeFactor As Single
        Dim angle As Single
        Dim level As Single
        level = StartValue
        Dim angleTerm As Single
        Dim rates() As Single
        Dim slopes() As Single
        scaleTerm = InitialScale
        angleTerm = InitialAngle
        ReDim curve(_indexLast), rates(_indexLast), slopes(_indexLast)
        Select Case mode
            Case 99
                ' Mode 99 leaves the slopes unscaled and builds curve only on the first pass. The
                ' second section therefore looks up its level on the first section's curve, even
                ' though angleTerm has changed by then.
                For section = FirstIndex To SecondIndex
                    ' In these variants rateFactor starts from SecondIndex rather than 0.986 and
                    ' falls twice as fast with angleTerm as slopeFactor does (0.0022222 against
                    ' 0.0011111).
                    rateFactor = SecondIndex - 0.0022222 * angleTerm
                    For i As Integer = FirstIndex To FifthIndex
                        rates(i) = _rateTable(i) * rateFactor
                        slopes(i) = _slopeTable(i)
                    Next
                    If section = FirstIndex Then
                        For i As Integer = FirstIndex To FifthIndex
                            curve(i) = _angleBuffer(i) + rates(i) * angleTerm
                        Next
                    End If

                    For i As Integer = FirstIndex To FourthIndex
                        ' A factor of 0.2 means the entries are taken as 5 apart on the lookup
                        ' axis, not 10 as in RunFifthModel.
                        _gradientX(i) = (curve(i) - curve(i + SecondIndex)) * 0.2
                        _gradientY(i) = (slopes(i) - slopes(i + SecondIndex)) * 0.2
                    Next
                    ' This is the same inverse-then-forward pair as in RunFifthModel, but over
                    ' four segments ending at _breakpoint1 through _breakpoint4.
                    _intermediateX = InverseLookupSmall(level, curve, _gradientX)
                    _gapDistance = ForwardLookupSmall(_intermediateX, slopes, _gradientY) * scaleTerm
                    '换算相对气流角
                    If section <> SecondIndex Then '不是最后一个截面
                        If Not _angle360MenuItem.Checked Then
                            angle = BaseAngle + ArcTangentDegrees(_gapDistance, level)
                            angleTerm = ProjectX(angle)
                            scaleTerm = ProjectY(angle)
                        Else
                            angle = BaseAngle - ArcTangentDegrees(_gapDistance, level)
                            angleTerm = ProjectY(angle)
                            scaleTerm = ProjectX(angle)
                        End If
                        level = ComputeCorrection(level)
                    End If
                Next
            Case 0
                ' Mode 0 scales both rates and slopes by angleTerm on every pass and rebuilds
                ' curve in each section.
                For section = FirstIndex To SecondIndex
                    rateFactor = SecondIndex - 0.0022222 * angleTerm
                    slopeFactor = SecondIndex - 0.0011111 * angleTerm
                    For i As Integer = FirstIndex To FifthIndex
                        rates(i) = _rateTable(i) * rateFactor
                        slopes(i) = _slopeTable(i) * slopeFactor
                    Next
                    For i As Integer = FirstIndex To FifthIndex
                        curve(i) = _angleBuffer(i) + rates(i) * angleTerm
                    Next
                    For i As Integer = FirstIndex To FourthIndex
                        _gradientX(i) = (curve(i) - curve(i + SecondIndex)) * 0.2
                        _gradientY(i) = (slopes(i) - slopes(i + SecondIndex)) * 0.2
                    Next
                    _intermediateX = InverseLookupSmall(level, curve, _gradientX)
                    _gapDistance = ForwardLookupSmall(_intermediateX, slopes, _gradientY) * scaleTerm
                    '换算相对气流角
                    If section <> SecondIndex Then '不是最后一个截面
                        If Not _angle360MenuItem.Checked Then
                            angle = BaseAngle + ArcTangentDegrees(_gapDistance, level)
                            angleTerm = ProjectX(angle)
                            scaleTerm = ProjectY(angle)
                        Else
                            angle = BaseAngle - ArcTangentDegrees(_gapDistance, level)
                            angleTerm = ProjectY(angle)
                            scaleTerm = ProjectX(angle)
                        End If
                        level = ComputeCorrection(level)
                    End If
                Next
            Case 1
                For section = FirstIndex To SecondIndex
                    rateFactor = SecondIndex - 0.0022222 * angleTerm
                    ' Mode 1 scales the slopes by angleTerm only when angleTerm is at least
                    ' FirstIndex. Below that, the slopes get the flat factor SecondIndex, while
                    ' the rates are still scaled.
                    If angleTerm >= FirstIndex Then
                        slopeFactor = SecondIndex - 0.0011111 * angleTerm
                    Else
                        slopeFactor = SecondIndex
                    End If
                    For i As Integer = FirstIndex To FifthIndex
                        rates(i) = _rateTable(i) * rateFactor
                        slopes(i) = _slopeTable(i) * slopeFactor
                    Next
                    For i As Integer = FirstIndex To FifthIndex
                        curve(i) = _angleBuffer(i) + rates(i) * angleTerm
                    Next
                    For i As Integer = FirstIndex To FourthIndex
                        _gradientX(i) = (curve(i) - curve(i + SecondIndex)) * 0.2
                        _gradientY(i) = (slopes(i) - slopes(i + SecondIndex)) * 0.2
                    Next
                    _intermediateX = InverseLookupSmall(level, curve, _gradientX)
                    _gapDistance = ForwardLookupSmall(_intermediateX, slopes, _gradientY) * scaleTerm
                    '换算相对气流角
                    If section <> SecondIndex Then '不是最后一个截面
                        If Not _angle360MenuItem.Checked Then
                            angle = BaseAngle + ArcTangentDegrees(_gapDistance, level)
                            angleTerm = ProjectX(angle)
                            scaleTerm = ProjectY(angle)
                        Else
                            angle = BaseAngle - ArcTangentDegrees(_gapDistance, level)
                            angleTerm = ProjectY(angle)
                            scaleTerm = ProjectX(angle)
                        End If
                        level = ComputeCorrection(level)
                    End If
                Next
            Case 2
                ' Mode 2 matches mode 99 except that curve is rebuilt on every pass, so the second
                ' section uses the updated angleTerm.
                For section = FirstIndex To SecondIndex
                    rateFactor = SecondIndex - 0.0022222 * angleTerm
                    For i As Integer = FirstIndex To FifthIndex
                        rates(i) = _rateTable(i) * rateFactor
                        slopes(i) = _slopeTable(i)
                    Next
                    For i As Integer = FirstIndex To FifthIndex
                        curve(i) = _angleBuffer(i) + rates(i) * angleTerm
                    Next
                    For i As Integer = FirstIndex To FourthIndex
                        _gradientX(i) = (curve(i) - curve(i + SecondIndex)) * 0.2
                        _gradientY(i) = (slopes(i) - slopes(i + SecondIndex)) * 0.2
                    Next
                    _intermediateX = InverseLookupSmall(level, curve, _gradientX)
                    _gapDistance = ForwardLookupSmall(_intermediateX, slopes, _gradientY) * scaleTerm
                    '换算相对气流角
                    If section <> SecondIndex Then '不是最后一个截面
                        If Not _angle360MenuItem.Checked Then
                            angle = BaseAngle + ArcTangentDegrees(_gapDistance, level)
                            angleTerm = ProjectX(angle)
                            scaleTerm = ProjectY(angle)
                        Else
                            angle = BaseAngle - ArcTangentDegrees(_gapDistance, level)
                            angleTerm = ProjectY(angle)
                            scaleTerm = ProjectX(angle)
                        End If
                        level = ComputeCorrection(level)
                    End If
                Next
        End Select
    End Sub

    Private Function ProjectX(ByVal angle As Single) As Single
        ' Converts degrees to radians and scales the cosine by FirstInput. Example: an angle of 60
        ' with FirstInput 100 gives 50, and ProjectY gives about 86.6 for the same input.
        Return Cos(angle / 180 * PI) * FirstInput
    End Function

    Private Function ProjectY(ByVal angle As Single) As Single
        Return Sin(angle / 180 * PI) * FirstInput
    End Function

    Private Function ArcTangentDegrees(ByVal opposite As Single, ByVal adjacent As Single) As Single
        ' The result is in degrees and lies between −90 and 90, because Atan sees only the ratio;
        ' a negative adjacent flips the sign rather than changing the quadrant. An adjacent of 0
        ' makes the Single division infinite and the result ±90, and 0 over 0 gives NaN.
        Return Atan(opposite / adjacent) * (180 / PI)
    End Function

    ''' <summary>
    ''' Derives the next section's level from the current one and from _gapDistance, which must
    ''' already hold this section's value. It builds a second length from the level and the gap's
    ''' angle against it, then combines that length with the gap as (a^n + b^n − n·a·b·cos
    ''' C)^_exponent, where n is ThirdIndex. The result is subtracted from StartValue rather than
    ''' from the incoming value.
    ''' </summary>
    Private Function ComputeCorrection(ByVal value As Single) As Single
        Dim gap As Single, offsetTerm As Single, angleDelta As Single
        Dim scaled As Single
        scaled = ThirdIndex * (value) ^ ThirdIndex
        gap = Abs(_gapDistance)
        ' ArcTangentDegrees returns degrees, so the value is turned back into radians before Cos;
        ' angleDelta makes the same round trip on the return line.
        offsetTerm = (scaled * (SecondIndex - Cos(ArcTangentDegrees(_gapDistance, value) / 180 * PI))) ^ _exponent
        angleDelta = _baseOffset - (_captureIndex - Abs(ArcTangentDegrees(_gapDistance, value))) * _exponent
        ' If the bracketed sum is negative and _exponent is fractional, the power yields NaN, and
        ' that NaN becomes the next section's level.
        Return StartValue - (((gap) ^ ThirdIndex + (offsetTerm) ^ ThirdIndex - ThirdIndex * gap * offsetTerm * Cos(angleDelta / 180 * PI)) ^ _exponent)
    End Function

#Region "特性图"
    ''' <summary>
    ''' Picks one slope by the band that value falls in (at or above _breakpoint1, _breakpoint2 or
    ''' _breakpoint3, or below) and returns value minus offset over that slope. Example: a value in
    ''' the _breakpoint2 band, with offset 3 and slopes(SecondIndex) 1.5, gives value − 2. A NaN
    ''' value matches no Case, and the function returns 0.
    ''' </summary>
    Private Function LookupLowRange(ByVal value As Single, ByVal offset As Single, ByVal slopes() As Single) As Single
        Select Case value
            Case Is >= _breakpoint1
                Return value - offset / slopes(FirstIndex)
            Case Is >= _breakpoint2
                Return value - offset / slopes(SecondIndex)
            Case Is >= _breakpoint3
                Return value - offset / slopes(ThirdIndex)
            Case Is < _breakpoint3
                Return value - offset / slopes(FourthIndex)
        End Select
    End Function

    ''' <summary>
    ''' Applies the same rule over six bands, from _breakpoint9 down past _breakpoint13. The two
    ''' lowest bands take _indexEleventh and _indexTwelfth rather than the next entries in sequence.
    ''' </summary>
    Private Function LookupHighRange(ByVal value As Single, ByVal offset As Single, ByVal slopes() As Single) As Single
        Select Case value
            Case Is >= _breakpoint9
                Return value - offset / slopes(FirstIndex)
            Case Is >= _breakpoint10
                Return value - offset / slopes(SecondIndex)
            Case Is >= _breakpoint11
                Return value - offset / slopes(ThirdIndex)
            Case Is >= _breakpoint12
                Return value - offset / slopes(FourthIndex)
            Case Is >= _breakpoint13
                Return value - offset / slopes(_indexEleventh)
            Case Is < _breakpoint13
                Return value - offset / slopes(_indexTwelfth)
        End Select
    End Function

    ''' <summary>
    ''' Inverts a descending piecewise-linear curve. It takes the first segment whose lower point is
    ''' at or below value, then measures back from that point along the segment's gradient to the
    ''' segment's breakpoint. Example: with points(SecondIndex) = 40, slopes(FirstIndex) = 2 and
    ''' value 44, the result is _breakpoint1 + 2. A value above points(FirstIndex) is not clamped
    ''' and extrapolates past the top segment.
    ''' </summary>
    Private Function InverseLookupSmall(ByVal value As Single, ByVal points() As Single, ByVal slopes() As Single) As Single
        Select Case value
            Case Is >= (points(SecondIndex))
                Return (value - (points(SecondIndex))) / slopes(FirstIndex) + _breakpoint1
            Case Is >= (points(ThirdIndex))
                Return (value - (points(ThirdIndex))) / slopes(SecondIndex) + _breakpoint2
            Case Is >= (points(FourthIndex))
                Return (value - (points(FourthIndex))) / slopes(ThirdIndex) + _breakpoint3
            Case Is < (points(FourthIndex))
                ' Below points(FourthIndex), the last segment is extended from its lower end,
                ' points(FifthIndex) at _breakpoint4. A value below points(FifthIndex) therefore
                ' maps below _breakpoint4.
                Return (value - (points(FifthIndex))) / slopes(FourthIndex) + _breakpoint4
        End Select
    End Function

    ''' <summary>
    ''' Performs the same inversion over the full table, with segment ends at _breakpoint2, 4, 6 and
    ''' 8 and then 9 through 13. These breakpoints must stay paired with those in
    ''' ForwardLookupLarge, so that a position found here reads the slope profile at the matching
    ''' place.
    ''' </summary>
    Private Function InverseLookupLarge(ByVal value As Single, ByVal points() As Single, ByVal slopes() As Single) As Single
        Select Case value
            Case Is >= (points(SecondIndex))
                Return (value - (points(SecondIndex))) / slopes(FirstIndex) + _breakpoint2
            Case Is >= (points(ThirdIndex))
                Return (value - (points(ThirdIndex))) / slopes(SecondIndex) + _breakpoint4
            Case Is >= (points(FourthIndex))
                Return (value - (points(FourthIndex))) / slopes(ThirdIndex) + _breakpoint6
            Case Is >= (points(FifthIndex))
                Return (value - (points(FifthIndex))) / slopes(FourthIndex) + _breakpoint8
            Case Is >= (points(SixthIndex))
                Return (value - (points(SixthIndex))) / slopes(FifthIndex) + _breakpoint9
            Case Is >= (points(SeventhIndex))
                Return (value - (points(SeventhIndex))) / slopes(SixthIndex) + _breakpoint10
            Case Is >= (points(_indexEighth))
                Return (value - (points(_indexEighth))) / slopes(SeventhIndex) + _breakpoint11
            Case Is >= (points(_indexNinth))
                Return (value - (points(_indexNinth))) / slopes(_indexEighth) + _breakpoint12
            Case Is >= (points(_indexLast))
                Return (value - (points(_indexLast))) / slopes(_indexNinth) + _breakpoint13
            Case Is < (points(_indexLast))
                ' Below the last entry the curve is a line through zero, so the position is value
                ' divided by the last gradient. Example: curve(_indexLast) = 12 gives a gradient
                ' of 1.2 in RunFifthModel, and a value of 6 maps to 5.
                Return value / slopes(_indexLast)
        End Select
    End Function

    ''' <summary>
    ''' Evaluates a piecewise-linear profile at position value. It clamps to points(FirstIndex) at
    ''' or above _defaultValue and to points(FifthIndex) at or below _breakpoint4. In between, it
    ''' starts from the segment's lower point and adds the distance above the segment's breakpoint
    ''' times its gradient. Example: _breakpoint2 + 3, with slopes(SecondIndex) 0.4 and
    ''' points(ThirdIndex) 1.0, gives 2.2.
    ''' </summary>
    Private Function ForwardLookupSmall(ByVal value As Single, ByVal points() As Single, ByVal slopes() As Single) As Single
        Select Case value
            Case Is >= _defaultValue
                Return (points(FirstIndex))
            Case Is >= _breakpoint1
                Return (value - _breakpoint1) * slopes(FirstIndex) + (points(SecondIndex))
            Case Is >= _breakpoint2
                Return (value - _breakpoint2) * slopes(SecondIndex) + (points(ThirdIndex))
            Case Is >= _breakpoint3
                Return (value - _breakpoint3) * slopes(ThirdIndex) + (points(FourthIndex))
            Case Is > _breakpoint4
                Return (value - _breakpoint4) * slopes(FourthIndex) + (points(FifthIndex))
            Case Is <= _breakpoint4
                Return (points(FifthIndex))
        End Select
    End Function

    ''' <summary>
    ''' Performs the same evaluation over the full table. Below _breakpoint13 it follows the line
    ''' through zero that matches the last case of InverseLookupLarge, and unlike the small version
    ''' it has no lower clamp.
    ''' </summary>
    Private Function ForwardLookupLarge(ByVal value As Single, ByVal points() As Single, ByVal slopes() As Single) As Single
        Select Case value
            Case Is >= _defaultValue
                Return (points(FirstIndex))
            Case Is >= _breakpoint2
                Return (value - _breakpoint2) * slopes(FirstIndex) + (points(SecondIndex))
            Case Is >= _breakpoint4
                Return (value - _breakpoint4) * slopes(SecondIndex) + (points(ThirdIndex))
            Case Is >= _breakpoint6
                Return (value - _breakpoint6) * slopes(ThirdIndex) + (points(FourthIndex))
            Case Is >= _breakpoint8
                Return (value - _breakpoint8) * slopes(FourthIndex) + (points(FifthIndex))
            Case Is >= _breakpoint9
                Return (value - _breakpoint9) * slopes(FifthIndex) + (points(SixthIndex))
            Case Is >= _breakpoint10
                Return (value - _breakpoint10) * slopes(SixthIndex) + (points(SeventhIndex))
            Case Is >= _breakpoint11
                Return (value - _breakpoint11) * slopes(SeventhIndex) + (points(_indexEighth))
            Case Is >= _breakpoint12
                Return (value - _breakpoint12) * slopes(_indexEighth) + (points(_indexNinth))
            Case Is >= _breakpoint13
                Return (value - _breakpoint13) * slopes(_indexNinth) + (points(_indexLast))
            Case Is < _breakpoint13
                Return (value) * slopes(_indexLast)
        End Select
    End Function
#End Region

    ''' <summary>
    ''' Any text that IsNumeric rejects, an empty box included, becomes 0, so the models still run
    ''' while a box is half typed. A zero StartValue then reaches ArcTangentDegrees as its divisor.
    ''' </summary>
    Private Function ParseNumberOrZero(ByVal text As String) As Single
        If IsNumeric(text) = True Then
            Return CSng(text)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Reads the five input boxes and the Power box, runs the five models in turn and writes each
    ''' one's result into its own Results label.
    ''' </summary>
    Private Sub OnInputChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _textBoxOne.TextChanged, _textBoxTwo.TextChanged, _textBoxThree.TextChanged, _textBoxFour.TextChanged, _textBoxFive.TextChanged, _powerComboBox.SelectedIndexChanged
        ' The Power choice is copied into My.Settings on every change to any input, before the
        ' other boxes are parsed.
        My.Settings.Power = _powerComboBox.Text
        ' The models read these fields directly rather than receiving them as arguments, so every
        ' field must be set before the first model runs.
        FirstInput = ParseNumberOrZero(_textBoxOne.Text)
        BaseAngle = ParseNumberOrZero(_textBoxTwo.Text)
        StartValue = ParseNumberOrZero(_textBoxThree.Text)
        FourthInput = ParseNumberOrZero(_textBoxFour.Text)
        _currentLevel = ParseNumberOrZero(_textBoxFive.Text)
        ' The first section's terms, set as the section loop sets them for the next section.
        If Not _angle360MenuItem.Checked Then
            InitialAngle = ProjectX(BaseAngle)
            InitialScale = ProjectY(BaseAngle)
        Else
            InitialAngle = ProjectY(BaseAngle)
            InitialScale = ProjectX(BaseAngle)
        End If

        ' Each model leaves its result in the shared _intermediateX and _gapDistance. Each label
        ' is therefore written straight after its own model, before the next model overwrites
        ' those fields.
        RunFirstModel()
        _labelSix.Text = Format(_intermediateX, "0.00") & " / " & Format(_gapDistance, "0.00")
        RunSecondModel()
        _labelSeven.Text = Format(_intermediateX, "0.00") & " / " & Format(_gapDistance, "0.00")
        FillThirdModelAngles()
        RunThirdModel()
        _labelEight.Text = Format(_intermediateX, "0.00") & " / " & Format(_gapDistance, "0.00")
        FillFourthModelAngles()
        RunFourthModel()
        _labelNine.Text = Format(_intermediateX, "0.00") & " / " & Format(_gapDistance, "0.00")
        ' RunFifthModel rebuilds each array it reads from FourthInput and _currentLevel before
        ' reading it, so its label does not depend on what earlier models left in those arrays.
        RunFifthModel()
        _labelTen.Text = Format(_intermediateX, "0.00") & " / " & Format(_gapDistance, "0.00")
    End Sub


    ''' <summary>
    ''' Re-applies the overlay positions on every tick. On every fifth tick it also resets
    ''' _groupOne's caption to "Situation" and sets _tickCount back to 0, so the counter cycles 1 to
    ''' 5.
    ''' </summary>
    Private Sub OnTick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _refreshTimer.Tick
        PositionOverlays(Nothing, Nothing)
        _tickCount += 1
        If _tickCount = 5 Then
            _groupOne.Text = "Situation"
            _tickCount = 0
        End If
    End Sub

    ''' <summary>
    ''' Puts the overlays where the stored offsets say: AdjustX1/AdjustY1 moves both, the X2/Y2 and
    ''' X4/Y4 pairs move Form2 and Form4 alone.
    ''' </summary>
    Private Sub PositionOverlays(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each coordinate is the shared offset plus the form's own offset. Example: AdjustX1 100
        ' and AdjustX2 20 place Form2 at x 120. Reading My.Forms.Form2 creates the default
        ' instance if none exists yet.
        My.Forms.Form2.Location = New Point(My.Settings.AdjustX1 + My.Settings.AdjustX2, My.Settings.AdjustY1 + My.Settings.AdjustY2)
        My.Forms.Form4.Location = New Point(My.Settings.AdjustX1 + My.Settings.AdjustX4, My.Settings.AdjustY1 + My.Settings.AdjustY4)
    End Sub

End Class

End Namespace
