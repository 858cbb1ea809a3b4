Namespace App
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Fills the angle, slope, rate and two curve tables for the current Power, then fills the
    ''' curve slots that have no fit of their own, then shifts angle and slope for _currentLevel,
    ''' and only then calls RunSimulation. Each step reads what the one before it wrote, so the
    ''' order matters.
    ''' </summary>
    Private Sub RunFirstModel()
        ' Only Power values 25 through 40 have a Case, and each Case matches that exact value.
        ' There is no Case Else, so any other value fills nothing. The tables then keep whatever
        ' they held before this call, and the averaging and level shift below still run on those
        ' old values.
        Select Case My.Settings.Power
            ' Every Case has the same layout: five angle fits, five slope fits, five rate fits,
            ' and three fits each for _curveA and _curveB at FirstIndex, ThirdIndex and
            ' FifthIndex. Each Case holds its own coefficients, and nothing is shared or blended
            ' between neighbouring Power values, so editing one Case does not change any other.
            Case 40
                ' Each fit is a constant plus terms in FourthInput. The linear term has no
                ' exponent. The higher terms use ThirdIndex, FourthIndex, FifthIndex and onward as
                ' exponents, so these constants decide both which slot is written and the power of
                ' every term. Changing one of them changes every fit at once. In VB ^ binds
                ' tighter than *, so each term is the coefficient times FourthInput raised to that
                ' power. Worked number: at FourthInput = 1 every power is 1 whatever its exponent,
                ' and this line gives 294.92 - 0.67967 - 0.0071052 - 0.00010587 - 0.0000014821 ≈
                ' 294.233.
                _angleBuffer(FirstIndex) = 294.92 - 0.67967 * FourthInput - 0.0071052 * FourthInput ^ ThirdIndex - 0.00010587 * FourthInput ^ FourthIndex - 0.0000014821 * FourthInput ^ FifthIndex
                ' This slot follows the same pattern as the FirstIndex fit, with its own constant
                ' and coefficients. Worked number at FourthInput = 1: 278.32 - 0.82719 - 0.010056
                ' - 0.00019733 - 0.0000035053 ≈ 277.483, about 16.75 below the ≈ 294.233 of the
                ' FirstIndex fit. Every term after the constant is subtracted. For any positive
                ' FourthInput each power is positive whatever its exponent, so the result always
                ' stays below the constant 278.32.
                _angleBuffer(SecondIndex) = 278.32 - 0.82719 * FourthInput - 0.010056 * FourthInput ^ ThirdIndex - 0.00019733 * FourthInput ^ FourthIndex - 0.0000035053 * FourthInput ^ FifthIndex
                ' At FourthInput = 1 this gives 261.83 - 0.9905 - 0.014154 - 0.00034755 -
                ' 0.000006915 ≈ 260.825. At that input the first three angle slots of this Case
                ' therefore come out near 294.2, 277.5 and 260.8, each about 16.7 below the one
                ' before. An edit to one constant that breaks that even spacing shows up at once
                ' in this check.
                _angleBuffer(ThirdIndex) = 261.83 - 0.9905 * FourthInput - 0.014154 * FourthInput ^ ThirdIndex - 0.00034755 * FourthInput ^ FourthIndex - 0.000006915 * FourthInput ^ FifthIndex
                ' The FourthIndex and FifthIndex angle fits have an extra SixthIndex term that the
                ' first three slots lack. Coefficients cannot be copied between slots position by
                ' position.
                _angleBuffer(FourthIndex) = 245.6 - 1.1744 * FourthInput - 0.018085 * FourthInput ^ ThirdIndex - 0.00044661 * FourthInput ^ FourthIndex - 0.000019745 * FourthInput ^ FifthIndex - 0.00000048469 * FourthInput ^ SixthIndex
                ' Worked number at FourthInput = 1: 229.8 - 1.3618 - 0.022513 - 0.00069558 -
                ' 0.000044373 - 0.0000012277 ≈ 228.415. The linear coefficients of this Case's
                ' angle fits grow from slot to slot (0.67967, 0.82719, 0.9905, 1.1744, 1.3618).
                ' For a positive FourthInput, the linear part of the drop below the constant is
                ' therefore larger in each later slot.
                _angleBuffer(FifthIndex) = 229.8 - 1.3618 * FourthInput - 0.022513 * FourthInput ^ ThirdIndex - 0.00069558 * FourthInput ^ FourthIndex - 0.000044373 * FourthInput ^ FifthIndex - 0.0000012277 * FourthInput ^ SixthIndex

                ' Unlike the angle fits, the two highest-order slope terms here are added, not
                ' subtracted. At FourthInput = 1 this line gives 1.5372 - 0.014043 - 0.00007658 +
                ' 0.00000012708 + 0.0000000049134 ≈ 1.52308.
                _slopeTable(FirstIndex) = 1.5372 - 0.014043 * FourthInput - 0.00007658 * FourthInput ^ ThirdIndex + 0.00000012708 * FourthInput ^ FourthIndex + 0.0000000049134 * FourthInput ^ FifthIndex
                ' Only the FifthIndex term is added here, and the FourthIndex term is subtracted,
                ' unlike the FirstIndex slope fit above. At FourthInput = 1: 1.2909 - 0.014489 -
                ' 0.00012917 - 0.00000091459 + 0.000000086329 ≈ 1.27628. The SecondIndex slope fit
                ' adds its FifthIndex term in Cases 40 to 37 only. From Case 36 down that term is
                ' subtracted.
                _slopeTable(SecondIndex) = 1.2909 - 0.014489 * FourthInput - 0.00012917 * FourthInput ^ ThirdIndex - 0.00000091459 * FourthInput ^ FourthIndex + 0.000000086329 * FourthInput ^ FifthIndex
                ' From this slot on, every slope term in this Case is subtracted. For a positive
                ' FourthInput each result therefore stays below its constant (1.0856, 0.91905,
                ' 0.78056). After the Select, the level shift subtracts (_defaultValue -
                ' _currentLevel) × 0.0015 from positions 0 to 4 of this table, on top of these
                ' fitted values.
                _slopeTable(ThirdIndex) = 1.0856 - 0.014668 * FourthInput - 0.000055044 * FourthInput ^ ThirdIndex - 0.0000035265 * FourthInput ^ FourthIndex - 0.00000024608 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.91905 - 0.015085 * FourthInput - 0.00013213 * FourthInput ^ ThirdIndex - 0.0000035692 * FourthInput ^ FourthIndex - 0.000000098609 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.78056 - 0.01529 * FourthInput - 0.00015168 * FourthInput ^ ThirdIndex - 0.0000055728 * FourthInput ^ FourthIndex - 0.00000018668 * FourthInput ^ FifthIndex

                ' The rate table is filled for each Power, but the level shift below never touches
                ' it, so it keeps these fitted values.
                _rateTable(FirstIndex) = 1.112 - 0.010783 * FourthInput - 0.000050897 * FourthInput ^ ThirdIndex - 0.0000021126 * FourthInput ^ FourthIndex - 0.000000057468 * FourthInput ^ FifthIndex
                ' At FourthInput = 1 this rate fit gives 0.94036 - 0.011364 - 0.000083522 -
                ' 0.0000016422 - 0.0000000020182 ≈ 0.92891. Every term after the constant in this
                ' Case's rate fits is subtracted. For a positive FourthInput, each of the five
                ' rate results is therefore below its constant, and those constants fall from
                ' 1.112 to 0.58404 across the slots.
                _rateTable(SecondIndex) = 0.94036 - 0.011364 * FourthInput - 0.000083522 * FourthInput ^ ThirdIndex - 0.0000016422 * FourthInput ^ FourthIndex - 0.0000000020182 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.79864 - 0.011633 * FourthInput - 0.00008332 * FourthInput ^ ThirdIndex - 0.000002975 * FourthInput ^ FourthIndex - 0.00000011077 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.68121 - 0.011819 * FourthInput - 0.00010439 * FourthInput ^ ThirdIndex - 0.0000042672 * FourthInput ^ FourthIndex - 0.000000125 * FourthInput ^ FifthIndex
                ' Neither the averaging nor the level shift after the Select touches _rateTable.
                ' Whatever this line yields is the value left in that slot when RunSimulation is
                ' called, and editing a rate coefficient changes no other table.
                _rateTable(FifthIndex) = 0.58404 - 0.011957 * FourthInput - 0.00012018 * FourthInput ^ ThirdIndex - 0.0000065951 * FourthInput ^ FourthIndex - 0.00000021138 * FourthInput ^ FifthIndex

                ' Only FirstIndex, ThirdIndex and FifthIndex of _curveA and _curveB are fitted.
                ' SecondIndex and FourthIndex are set after the Select as midpoints of their
                ' neighbours, so anything written to those two slots here would be overwritten.
                _curveA(FirstIndex) = 0.79542 + 0.00061186 * FourthInput + 0.000021158 * FourthInput ^ ThirdIndex + 0.0000002485 * FourthInput ^ FourthIndex - 0.000000010254 * FourthInput ^ FifthIndex
                ' Every term of this fit is added, so a positive FourthInput can only lift the
                ' result above the constant. At FourthInput = 1: 0.8057 + 0.0015528 + 0.000056818
                ' + 0.0000023992 + 0.000000062734 ≈ 0.807312. After the Select this value is read
                ' twice: as the right neighbour when _curveA(SecondIndex) is averaged and as the
                ' left neighbour when _curveA(FourthIndex) is averaged.
                _curveA(ThirdIndex) = 0.8057 + 0.0015528 * FourthInput + 0.000056818 * FourthInput ^ ThirdIndex + 0.0000023992 * FourthInput ^ FourthIndex + 0.000000062734 * FourthInput ^ FifthIndex
                ' The FifthIndex curve fits go up to a SeventhIndex term, two terms more than the
                ' other curve slots.
                _curveA(FifthIndex) = 0.81281 + 0.0031406 * FourthInput + 0.000098683 * FourthInput ^ ThirdIndex + 0.0000028295 * FourthInput ^ FourthIndex + 0.0000006003 * FourthInput ^ FifthIndex + 0.000000049182 * FourthInput ^ SixthIndex + 0.0000000012003 * FourthInput ^ SeventhIndex

                ' The _curveB fits keep the _curveA layout. In every Case, though, each _curveB
                ' constant is between about 0.037 and 0.041 higher than the _curveA constant of
                ' the same slot. At FourthInput = 1 this line gives 0.8361 + 0.00063938 +
                ' 0.000022069 + 0.00000060287 + 0.0000000043782 ≈ 0.836762, against ≈ 0.796053 for
                ' _curveA(FirstIndex) in this Case. The middle level branch blends across that
                ' gap.
                _curveB(FirstIndex) = 0.8361 + 0.00063938 * FourthInput + 0.000022069 * FourthInput ^ ThirdIndex + 0.00000060287 * FourthInput ^ FourthIndex + 0.0000000043782 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.84582 + 0.0016422 * FourthInput + 0.000066444 * FourthInput ^ ThirdIndex + 0.0000030734 * FourthInput ^ FourthIndex + 0.00000007821 * FourthInput ^ FifthIndex
                ' Worked number at FourthInput = 1: 0.85146 + 0.0032073 + 0.00014592 +
                ' 0.0000079323 + 0.00000060033 + 0.000000027474 + 0.0000000004642 ≈ 0.854822.
                ' SeventhIndex reaches only a few places: most FifthIndex curve fits, the
                ' FifthIndex angle fits from Case 37 down, the FourthIndex angle fits of Cases 32
                ' and 26, and the FifthIndex rate fit of Case 25. Changing it affects only those
                ' terms.
                _curveB(FifthIndex) = 0.85146 + 0.0032073 * FourthInput + 0.00014592 * FourthInput ^ ThirdIndex + 0.0000079323 * FourthInput ^ FourthIndex + 0.00000060033 * FourthInput ^ FifthIndex + 0.000000027474 * FourthInput ^ SixthIndex + 0.00000000046420 * FourthInput ^ SeventhIndex
            ' Case 39 uses the same exponents as Case 40 in every fit. The signs also match,
            ' except in the FirstIndex slope fit, whose FourthIndex term is subtracted here but
            ' added in Case 40. Comparing the two Cases coefficient by coefficient is therefore a
            ' direct way to spot a mistyped value.
            Case 39
                ' At FourthInput = 1 this gives 293 - 0.68569 - 0.0072298 - 0.00010913 -
                ' 0.0000015353 ≈ 292.307, about 1.93 below the ≈ 294.233 that Case 40 gives at the
                ' same input. Moving Power by one therefore moves the FirstIndex angle by a step
                ' of that size, with no value in between.
                _angleBuffer(FirstIndex) = 293 - 0.68569 * FourthInput - 0.0072298 * FourthInput ^ ThirdIndex - 0.00010913 * FourthInput ^ FourthIndex - 0.0000015353 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 276.43 - 0.83425 * FourthInput - 0.010238 * FourthInput ^ ThirdIndex - 0.00020284 * FourthInput ^ FourthIndex - 0.0000035991 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 259.96 - 0.99845 * FourthInput - 0.014399 * FourthInput ^ ThirdIndex - 0.00035879 * FourthInput ^ FourthIndex - 0.0000072078 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 243.77 - 1.1837 * FourthInput - 0.018386 * FourthInput ^ ThirdIndex - 0.00045954 * FourthInput ^ FourthIndex - 0.000020503 * FourthInput ^ FifthIndex - 0.00000050462 * FourthInput ^ SixthIndex
                _angleBuffer(FifthIndex) = 228 - 1.3721 * FourthInput - 0.022444 * FourthInput ^ ThirdIndex - 0.00070381 * FourthInput ^ FourthIndex - 0.000048714 * FourthInput ^ FifthIndex - 0.0000013909 * FourthInput ^ SixthIndex

                ' From this Case down to Case 28, the FirstIndex slope fit subtracts its
                ' FourthIndex term and adds only its FifthIndex term. Cases 27, 26 and 25 subtract
                ' both. At FourthInput = 1: 1.5274 - 0.0141 - 0.000087786 - 0.000000010452 +
                ' 0.000000025734 ≈ 1.513212, about 0.0099 below Case 40's ≈ 1.52308.
                _slopeTable(FirstIndex) = 1.5274 - 0.0141 * FourthInput - 0.000087786 * FourthInput ^ ThirdIndex - 0.000000010452 * FourthInput ^ FourthIndex + 0.000000025734 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.2821 - 0.014486 * FourthInput - 0.000122 * FourthInput ^ ThirdIndex - 0.0000012133 * FourthInput ^ FourthIndex + 0.000000058238 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 1.0785 - 0.01479 * FourthInput - 0.000070114 * FourthInput ^ ThirdIndex - 0.0000031358 * FourthInput ^ FourthIndex - 0.00000019618 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.91246 - 0.015097 * FourthInput - 0.00012907 * FourthInput ^ ThirdIndex - 0.0000037446 * FourthInput ^ FourthIndex - 0.00000010707 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.77476 - 0.015273 * FourthInput - 0.00015247 * FourthInput ^ ThirdIndex - 0.0000059055 * FourthInput ^ FourthIndex - 0.00000019032 * FourthInput ^ FifthIndex

                ' The FirstIndex rate constants step down by about 0.0064 per Case, from 1.112 in
                ' Case 40 to 1.0162 in Case 25. At FourthInput = 1 this line gives 1.1056 -
                ' 0.010889 - 0.000055393 - 0.000001898 - 0.000000047224 ≈ 1.094654.
                _rateTable(FirstIndex) = 1.1056 - 0.010889 * FourthInput - 0.000055393 * FourthInput ^ ThirdIndex - 0.000001898 * FourthInput ^ FourthIndex - 0.000000047224 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.93494 - 0.011419 * FourthInput - 0.000080999 * FourthInput ^ ThirdIndex - 0.000001771 * FourthInput ^ FourthIndex - 0.000000021253 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.7941 - 0.011692 * FourthInput - 0.000086886 * FourthInput ^ ThirdIndex - 0.0000029396 * FourthInput ^ FourthIndex - 0.00000010262 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.67701 - 0.01187 * FourthInput - 0.00010556 * FourthInput ^ ThirdIndex - 0.0000043923 * FourthInput ^ FourthIndex - 0.00000012793 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.58062 - 0.012019 * FourthInput - 0.00012439 * FourthInput ^ ThirdIndex - 0.0000066504 * FourthInput ^ FourthIndex - 0.0000002081 * FourthInput ^ FifthIndex

                ' As in Case 40, this fit subtracts its FifthIndex term. From Case 38 down that
                ' term is added. The coefficient is tiny, so at FourthInput = 1 the sign barely
                ' matters: 0.79446 + 0.00061846 + 0.000021923 + 0.00000050173 - 0.00000000014844 ≈
                ' 0.795101.
                _curveA(FirstIndex) = 0.79446 + 0.00061846 * FourthInput + 0.000021923 * FourthInput ^ ThirdIndex + 0.00000050173 * FourthInput ^ FourthIndex - 0.00000000014844 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.80431 + 0.0015829 * FourthInput + 0.000061469 * FourthInput ^ ThirdIndex + 0.0000025166 * FourthInput ^ FourthIndex + 0.00000006264 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.81084 + 0.0031688 * FourthInput + 0.00011274 * FourthInput ^ ThirdIndex + 0.0000034615 * FourthInput ^ FourthIndex + 0.00000056718 * FourthInput ^ FifthIndex + 0.000000046781 * FourthInput ^ SixthIndex + 0.0000000011660 * FourthInput ^ SeventhIndex

                ' At FourthInput = 1 this gives 0.83502 + 0.00064717 + 0.000022682 + 0.00000068757
                ' + 0.0000000073842 ≈ 0.835691. Suppose the middle level branch runs at position
                ' FirstIndex with these two curves, 6 units above _breakpoint3. The blended factor
                ' would then be 0.835691 + 6 × (0.795101 - 0.835691) × 0.1 ≈ 0.835691 - 0.024354 ≈
                ' 0.811337.
                _curveB(FirstIndex) = 0.83502 + 0.00064717 * FourthInput + 0.000022682 * FourthInput ^ ThirdIndex + 0.00000068757 * FourthInput ^ FourthIndex + 0.0000000073842 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.84444 + 0.0016684 * FourthInput + 0.000069077 * FourthInput ^ ThirdIndex + 0.0000031636 * FourthInput ^ FourthIndex + 0.000000079272 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.84967 + 0.0032424 * FourthInput + 0.00015016 * FourthInput ^ ThirdIndex + 0.0000081446 * FourthInput ^ FourthIndex + 0.00000061392 * FourthInput ^ FifthIndex + 0.000000028933 * FourthInput ^ SixthIndex + 0.00000000051380 * FourthInput ^ SeventhIndex
            ' From this Case down, every term of every _curveA and _curveB fit is added. In Cases
            ' 38 to 25, a positive FourthInput therefore always puts each curve result above its
            ' constant. The only subtracted curve terms are the FifthIndex terms of
            ' _curveA(FirstIndex) in Cases 40 and 39.
            Case 38
                _angleBuffer(FirstIndex) = 291.08 - 0.6918 * FourthInput - 0.0073577 * FourthInput ^ ThirdIndex - 0.00011259 * FourthInput ^ FourthIndex - 0.0000015961 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 274.52 - 0.84138 * FourthInput - 0.010425 * FourthInput ^ ThirdIndex - 0.0002089 * FourthInput ^ FourthIndex - 0.0000037129 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 258.08 - 1.0065 * FourthInput - 0.014652 * FourthInput ^ ThirdIndex - 0.00037106 * FourthInput ^ FourthIndex - 0.0000075363 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 241.92 - 1.1931 * FourthInput - 0.018679 * FourthInput ^ ThirdIndex - 0.00047319 * FourthInput ^ FourthIndex - 0.000021447 * FourthInput ^ FifthIndex - 0.00000053074 * FourthInput ^ SixthIndex
                _angleBuffer(FifthIndex) = 226.18 - 1.3826 * FourthInput - 0.022492 * FourthInput ^ ThirdIndex - 0.00071706 * FourthInput ^ FourthIndex - 0.000052558 * FourthInput ^ FifthIndex - 0.0000015298 * FourthInput ^ SixthIndex

                ' Each slope constant is far larger than its other terms near FourthInput = 1, so
                ' the slope results stay close to their constants. Here 1.5175 - 0.014155 -
                ' 0.000097373 - 0.00000013852 + 0.000000042932 ≈ 1.503248, about 0.0100 below Case
                ' 39's ≈ 1.513212 at the same input.
                _slopeTable(FirstIndex) = 1.5175 - 0.014155 * FourthInput - 0.000097373 * FourthInput ^ ThirdIndex - 0.00000013852 * FourthInput ^ FourthIndex + 0.000000042932 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.2732 - 0.014493 * FourthInput - 0.00011585 * FourthInput ^ ThirdIndex - 0.0000014768 * FourthInput ^ FourthIndex + 0.000000033234 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 1.0713 - 0.014904 * FourthInput - 0.000083924 * FourthInput ^ ThirdIndex - 0.0000028123 * FourthInput ^ FourthIndex - 0.00000015202 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.90587 - 0.015116 * FourthInput - 0.00012697 * FourthInput ^ ThirdIndex - 0.0000039236 * FourthInput ^ FourthIndex - 0.00000011466 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.76894 - 0.015262 * FourthInput - 0.00015334 * FourthInput ^ ThirdIndex - 0.000006277 * FourthInput ^ FourthIndex - 0.00000019669 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0991 - 0.01099 * FourthInput - 0.000059622 * FourthInput ^ ThirdIndex - 0.00000171 * FourthInput ^ FourthIndex - 0.000000038141 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.92952 - 0.011475 * FourthInput - 0.000079059 * FourthInput ^ ThirdIndex - 0.0000018864 * FourthInput ^ FourthIndex - 0.000000037985 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.78952 - 0.011752 * FourthInput - 0.000090282 * FourthInput ^ ThirdIndex - 0.000002922 * FourthInput ^ FourthIndex - 0.000000095784 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.67284 - 0.011922 * FourthInput - 0.0001071 * FourthInput ^ ThirdIndex - 0.0000045328 * FourthInput ^ FourthIndex - 0.00000013113 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.57719 - 0.012072 * FourthInput - 0.00012825 * FourthInput ^ ThirdIndex - 0.0000068222 * FourthInput ^ FourthIndex - 0.00000021047 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.79346 + 0.00062599 * FourthInput + 0.000022657 * FourthInput ^ ThirdIndex + 0.00000072237 * FourthInput ^ FourthIndex + 0.0000000087743 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.80289 + 0.0016118 * FourthInput + 0.000065904 * FourthInput ^ ThirdIndex + 0.0000026455 * FourthInput ^ FourthIndex + 0.000000063232 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.80886 + 0.0031949 * FourthInput + 0.00012567 * FourthInput ^ ThirdIndex + 0.0000041279 * FourthInput ^ FourthIndex + 0.00000054517 * FourthInput ^ FifthIndex + 0.000000044782 * FourthInput ^ SixthIndex + 0.0000000011344 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.83389 + 0.0006555 * FourthInput + 0.000023306 * FourthInput ^ ThirdIndex + 0.00000076352 * FourthInput ^ FourthIndex + 0.000000010073 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.84301 + 0.0016938 * FourthInput + 0.000071743 * FourthInput ^ ThirdIndex + 0.000003268 * FourthInput ^ FourthIndex + 0.000000080824 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.84783 + 0.0032784 * FourthInput + 0.0001542 * FourthInput ^ ThirdIndex + 0.0000083523 * FourthInput ^ FourthIndex + 0.00000063438 * FourthInput ^ FifthIndex + 0.000000030961 * FourthInput ^ SixthIndex + 0.00000000057569 * FourthInput ^ SeventhIndex
            ' Case 37 is the last Case, going down, whose SecondIndex slope fit adds its
            ' FifthIndex term. The FirstIndex angle constant steps from 291.08 in Case 38 to
            ' 289.13 here, 1.95 lower, in line with the steps of roughly 1.9 to 2.1 between
            ' neighbouring Cases.
            Case 37
                _angleBuffer(FirstIndex) = 289.13 - 0.69801 * FourthInput - 0.0074899 * FourthInput ^ ThirdIndex - 0.00011624 * FourthInput ^ FourthIndex - 0.0000016613 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 272.6 - 0.84862 * FourthInput - 0.010618 * FourthInput ^ ThirdIndex - 0.00021547 * FourthInput ^ FourthIndex - 0.0000038445 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 256.19 - 1.0146 * FourthInput - 0.014914 * FourthInput ^ ThirdIndex - 0.00038441 * FourthInput ^ FourthIndex - 0.0000079009 * FourthInput ^ FifthIndex
                ' Like every FourthIndex angle fit except those of Cases 32 and 26, this one stops
                ' at a SixthIndex term. At FourthInput = 1: 240.06 - 1.2027 - 0.018963 -
                ' 0.00048749 - 0.000022576 - 0.00000056316 ≈ 238.838.
                _angleBuffer(FourthIndex) = 240.06 - 1.2027 * FourthInput - 0.018963 * FourthInput ^ ThirdIndex - 0.00048749 * FourthInput ^ FourthIndex - 0.000022576 * FourthInput ^ FifthIndex - 0.00000056316 * FourthInput ^ SixthIndex
                ' From this Case down to Power 33, the FifthIndex angle fit has a SeventhIndex
                ' term, one more than in the Cases for 38 to 40.
                _angleBuffer(FifthIndex) = 224.41 - 1.4089 * FourthInput - 0.025953 * FourthInput ^ ThirdIndex - 0.00046059 * FourthInput ^ FourthIndex - 0.000024834 * FourthInput ^ FifthIndex - 0.0000025301 * FourthInput ^ SixthIndex - 0.000000072981 * FourthInput ^ SeventhIndex

                ' At FourthInput = 1 this gives 1.5075 - 0.01421 - 0.00010535 - 0.00000025654 +
                ' 0.000000056545 ≈ 1.493184, about 0.0101 below Case 38's ≈ 1.503248. Only the
                ' FifthIndex term is added, as in the FirstIndex slope fits of Cases 39 to 28.
                _slopeTable(FirstIndex) = 1.5075 - 0.01421 * FourthInput - 0.00010535 * FourthInput ^ ThirdIndex - 0.00000025654 * FourthInput ^ FourthIndex + 0.000000056545 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.2644 - 0.014509 * FourthInput - 0.00011071 * FourthInput ^ ThirdIndex - 0.0000017053 * FourthInput ^ FourthIndex + 0.000000011289 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 1.0641 - 0.015009 * FourthInput - 0.000096477 * FourthInput ^ ThirdIndex - 0.0000025554 * FourthInput ^ FourthIndex - 0.00000011359 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.89927 - 0.015142 * FourthInput - 0.00012585 * FourthInput ^ ThirdIndex - 0.0000041061 * FourthInput ^ FourthIndex - 0.00000012135 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.76311 - 0.015256 * FourthInput - 0.0001543 * FourthInput ^ ThirdIndex - 0.0000066873 * FourthInput ^ FourthIndex - 0.0000002058 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0927 - 0.011086 * FourthInput - 0.000063582 * FourthInput ^ ThirdIndex - 0.0000015486 * FourthInput ^ FourthIndex - 0.00000003022 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.92408 - 0.011531 * FourthInput - 0.000077704 * FourthInput ^ ThirdIndex - 0.0000019884 * FourthInput ^ FourthIndex - 0.000000052211 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.78492 - 0.011813 * FourthInput - 0.000093508 * FourthInput ^ ThirdIndex - 0.0000029221 * FourthInput ^ FourthIndex - 0.000000090252 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.66869 - 0.011974 * FourthInput - 0.00010901 * FourthInput ^ ThirdIndex - 0.0000046887 * FourthInput ^ FourthIndex - 0.00000013459 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.57374 - 0.012117 * FourthInput - 0.00013174 * FourthInput ^ ThirdIndex - 0.0000071104 * FourthInput ^ FourthIndex - 0.00000021848 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.79242 + 0.00063444 * FourthInput + 0.000023358 * FourthInput ^ ThirdIndex + 0.00000091042 * FourthInput ^ FourthIndex + 0.000000016517 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.80144 + 0.0016395 * FourthInput + 0.000070123 * FourthInput ^ ThirdIndex + 0.0000027858 * FourthInput ^ FourthIndex + 0.000000064507 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.80686 + 0.0032191 * FourthInput + 0.00013746 * FourthInput ^ ThirdIndex + 0.0000048281 * FourthInput ^ FourthIndex + 0.00000053428 * FourthInput ^ FifthIndex + 0.000000043186 * FourthInput ^ SixthIndex + 0.0000000011054 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.83272 + 0.00066438 * FourthInput + 0.000023941 * FourthInput ^ ThirdIndex + 0.00000083064 * FourthInput ^ FourthIndex + 0.000000012440 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.84154 + 0.0017187 * FourthInput + 0.000074444 * FourthInput ^ ThirdIndex + 0.0000033863 * FourthInput ^ FourthIndex + 0.000000082857 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.84593 + 0.0033152 * FourthInput + 0.00015804 * FourthInput ^ ThirdIndex + 0.0000085554 * FourthInput ^ FourthIndex + 0.0000006617 * FourthInput ^ FifthIndex + 0.00000003356 * FourthInput ^ SixthIndex + 0.00000000064986 * FourthInput ^ SeventhIndex
            ' Case 36 is the first Case, going down, whose SecondIndex slope fit subtracts its
            ' FifthIndex term. In every other fit it keeps the same exponents and signs as Case
            ' 37.
            Case 36
                _angleBuffer(FirstIndex) = 287.18 - 0.70431 * FourthInput - 0.0076257 * FourthInput ^ ThirdIndex - 0.00012008 * FourthInput ^ FourthIndex - 0.0000017325 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 270.66 - 0.85596 * FourthInput - 0.010815 * FourthInput ^ ThirdIndex - 0.00022254 * FourthInput ^ FourthIndex - 0.0000039948 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 254.29 - 1.0228 * FourthInput - 0.015185 * FourthInput ^ ThirdIndex - 0.00039881 * FourthInput ^ FourthIndex - 0.0000083015 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 238.19 - 1.2124 * FourthInput - 0.019241 * FourthInput ^ ThirdIndex - 0.00050254 * FourthInput ^ FourthIndex - 0.000023888 * FourthInput ^ FifthIndex - 0.00000060164 * FourthInput ^ SixthIndex
                _angleBuffer(FifthIndex) = 222.58 - 1.4208 * FourthInput - 0.026363 * FourthInput ^ ThirdIndex - 0.00046086 * FourthInput ^ FourthIndex - 0.000026111 * FourthInput ^ FifthIndex - 0.0000027158 * FourthInput ^ SixthIndex - 0.000000078366 * FourthInput ^ SeventhIndex

                _slopeTable(FirstIndex) = 1.4975 - 0.014265 * FourthInput - 0.00011173 * FourthInput ^ ThirdIndex - 0.00000036481 * FourthInput ^ FourthIndex + 0.000000066562 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.2557 - 0.014534 * FourthInput - 0.00010658 * FourthInput ^ ThirdIndex - 0.0000018986 * FourthInput ^ FourthIndex - 0.0000000075829 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 1.0568 - 0.015106 * FourthInput - 0.00010777 * FourthInput ^ ThirdIndex - 0.0000023653 * FourthInput ^ FourthIndex - 0.000000080901 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.89268 - 0.015175 * FourthInput - 0.00012568 * FourthInput ^ ThirdIndex - 0.000004292 * FourthInput ^ FourthIndex - 0.00000012715 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.75725 - 0.015257 * FourthInput - 0.00015535 * FourthInput ^ ThirdIndex - 0.0000071365 * FourthInput ^ FourthIndex - 0.00000021763 * FourthInput ^ FifthIndex

                ' At FourthInput = 1 this gives 1.0863 - 0.011178 - 0.000067273 - 0.0000014136 -
                ' 0.000000023459 ≈ 1.075053. This is the value left in that rate slot when
                ' RunSimulation runs for Power 36, since nothing after the Select rewrites
                ' _rateTable.
                _rateTable(FirstIndex) = 1.0863 - 0.011178 * FourthInput - 0.000067273 * FourthInput ^ ThirdIndex - 0.0000014136 * FourthInput ^ FourthIndex - 0.000000023459 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.91864 - 0.011589 * FourthInput - 0.000076932 * FourthInput ^ ThirdIndex - 0.0000020771 * FourthInput ^ FourthIndex - 0.000000063934 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.78027 - 0.011875 * FourthInput - 0.000096564 * FourthInput ^ ThirdIndex - 0.0000029398 * FourthInput ^ FourthIndex - 0.000000086029 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.66457 - 0.012027 * FourthInput - 0.0001113 * FourthInput ^ ThirdIndex - 0.00000486 * FourthInput ^ FourthIndex - 0.00000013832 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.57028 - 0.012153 * FourthInput - 0.00013487 * FourthInput ^ ThirdIndex - 0.0000075151 * FourthInput ^ FourthIndex - 0.00000023214 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.79134 + 0.00064382 * FourthInput + 0.000024029 * FourthInput ^ ThirdIndex + 0.0000010658 * FourthInput ^ FourthIndex + 0.000000023073 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.79996 + 0.001666 * FourthInput + 0.000074127 * FourthInput ^ ThirdIndex + 0.0000029376 * FourthInput ^ FourthIndex + 0.000000066463 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.80485 + 0.0032414 * FourthInput + 0.00014813 * FourthInput ^ ThirdIndex + 0.000005562 * FourthInput ^ FourthIndex + 0.00000053446 * FourthInput ^ FifthIndex + 0.000000041993 * FourthInput ^ SixthIndex + 0.0000000010792 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.83152 + 0.00067379 * FourthInput + 0.000024587 * FourthInput ^ ThirdIndex + 0.000000889 * FourthInput ^ FourthIndex + 0.00000001449 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.84003 + 0.0017429 * FourthInput + 0.000077179 * FourthInput ^ ThirdIndex + 0.0000035187 * FourthInput ^ FourthIndex + 0.000000085378 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.84398 + 0.0033529 * FourthInput + 0.00016169 * FourthInput ^ ThirdIndex + 0.0000087535 * FourthInput ^ FourthIndex + 0.00000069588 * FourthInput ^ FifthIndex + 0.000000036731 * FourthInput ^ SixthIndex + 0.00000000073637 * FourthInput ^ SeventhIndex
            ' Case 35 has the same exponents and signs as Case 36 in every fit, so the two differ
            ' only in their coefficients. Its FirstIndex angle constant, 285.21, is 1.97 below
            ' Case 36's 287.18.
            Case 35
                _angleBuffer(FirstIndex) = 285.21 - 0.7107 * FourthInput - 0.007766 * FourthInput ^ ThirdIndex - 0.00012414 * FourthInput ^ FourthIndex - 0.0000018081 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 268.72 - 0.86338 * FourthInput - 0.011019 * FourthInput ^ ThirdIndex - 0.00023013 * FourthInput ^ FourthIndex - 0.0000041618 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 252.37 - 1.0311 * FourthInput - 0.015464 * FourthInput ^ ThirdIndex - 0.00041427 * FourthInput ^ FourthIndex - 0.0000087375 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 236.31 - 1.2222 * FourthInput - 0.019511 * FourthInput ^ ThirdIndex - 0.00051831 * FourthInput ^ FourthIndex - 0.000025382 * FourthInput ^ FifthIndex - 0.00000064623 * FourthInput ^ SixthIndex
                _angleBuffer(FifthIndex) = 220.74 - 1.4329 * FourthInput - 0.026787 * FourthInput ^ ThirdIndex - 0.00046225 * FourthInput ^ FourthIndex - 0.000027521 * FourthInput ^ FifthIndex - 0.0000029116 * FourthInput ^ SixthIndex - 0.000000084017 * FourthInput ^ SeventhIndex

                _slopeTable(FirstIndex) = 1.4874 - 0.014319 * FourthInput - 0.00011649 * FourthInput ^ ThirdIndex - 0.00000046343 * FourthInput ^ FourthIndex + 0.00000007297 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.2469 - 0.014569 * FourthInput - 0.00010347 * FourthInput ^ ThirdIndex - 0.0000020568 * FourthInput ^ FourthIndex - 0.0000000233800 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 1.0495 - 0.015194 * FourthInput - 0.00011781 * FourthInput ^ ThirdIndex - 0.0000022419 * FourthInput ^ FourthIndex - 0.000000053950 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.88607 - 0.015215 * FourthInput - 0.00012649 * FourthInput ^ ThirdIndex - 0.0000044814 * FourthInput ^ FourthIndex - 0.00000013207 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.75138 - 0.015263 * FourthInput - 0.00015648 * FourthInput ^ ThirdIndex - 0.0000076245 * FourthInput ^ FourthIndex - 0.00000023220 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0799 - 0.011264 * FourthInput - 0.000070696 * FourthInput ^ ThirdIndex - 0.0000013052 * FourthInput ^ FourthIndex - 0.000000017859 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.91319 - 0.011647 * FourthInput - 0.000076743 * FourthInput ^ ThirdIndex - 0.0000021524 * FourthInput ^ FourthIndex - 0.000000073152 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.77559 - 0.011938 * FourthInput - 0.000099449 * FourthInput ^ ThirdIndex - 0.0000029753 * FourthInput ^ FourthIndex - 0.000000083116 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.66047 - 0.012081 * FourthInput - 0.00011396 * FourthInput ^ ThirdIndex - 0.0000050466 * FourthInput ^ FourthIndex - 0.0000001423 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.5668 - 0.012181 * FourthInput - 0.00013764 * FourthInput ^ ThirdIndex - 0.0000080362 * FourthInput ^ FourthIndex - 0.00000025145 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.79022 + 0.00065413 * FourthInput + 0.000024668 * FourthInput ^ ThirdIndex + 0.0000011886 * FourthInput ^ FourthIndex + 0.000000028441 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.79846 + 0.0016913 * FourthInput + 0.000077915 * FourthInput ^ ThirdIndex + 0.0000031008 * FourthInput ^ FourthIndex + 0.000000069102 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.80283 + 0.0032616 * FourthInput + 0.00015766 * FourthInput ^ ThirdIndex + 0.0000063297 * FourthInput ^ FourthIndex + 0.00000054576 * FourthInput ^ FifthIndex + 0.000000041204 * FourthInput ^ SixthIndex + 0.0000000010557 * FourthInput ^ SeventhIndex

                ' At FourthInput = 1 this gives 0.83027 + 0.00068375 + 0.000025244 + 0.00000093858
                ' + 0.000000016223 ≈ 0.830980. After the Select, _curveB(SecondIndex) becomes the
                ' mean of this value and the ThirdIndex result below.
                _curveB(FirstIndex) = 0.83027 + 0.00068375 * FourthInput + 0.000025244 * FourthInput ^ ThirdIndex + 0.00000093858 * FourthInput ^ FourthIndex + 0.000000016223 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.83847 + 0.0017665 * FourthInput + 0.000079948 * FourthInput ^ ThirdIndex + 0.0000036652 * FourthInput ^ FourthIndex + 0.000000088382 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.84197 + 0.0033914 * FourthInput + 0.00016514 * FourthInput ^ ThirdIndex + 0.0000089474 * FourthInput ^ FourthIndex + 0.00000073693 * FourthInput ^ FifthIndex + 0.000000040471 * FourthInput ^ SixthIndex + 0.00000000083510 * FourthInput ^ SeventhIndex
            ' Case 34 matches Case 35 term for term, with the same exponents and signs. Its
            ' FirstIndex angle constant, 283.22, is 1.99 below Case 35's 285.21.
            Case 34
                _angleBuffer(FirstIndex) = 283.22 - 0.71718 * FourthInput - 0.00791 * FourthInput ^ ThirdIndex - 0.00012837 * FourthInput ^ FourthIndex - 0.0000018896 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 266.75 - 0.8709 * FourthInput - 0.011228 * FourthInput ^ ThirdIndex - 0.00023823 * FourthInput ^ FourthIndex - 0.0000043465 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 250.43 - 1.0395 * FourthInput - 0.015753 * FourthInput ^ ThirdIndex - 0.00043079 * FourthInput ^ FourthIndex - 0.0000092098 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 234.41 - 1.2321 * FourthInput - 0.019774 * FourthInput ^ ThirdIndex - 0.00053475 * FourthInput ^ FourthIndex - 0.00002706 * FourthInput ^ FifthIndex - 0.00000069705 * FourthInput ^ SixthIndex
                _angleBuffer(FifthIndex) = 218.88 - 1.4452 * FourthInput - 0.027218 * FourthInput ^ ThirdIndex - 0.00046111 * FourthInput ^ FourthIndex - 0.000029012 * FourthInput ^ FifthIndex - 0.0000031364 * FourthInput ^ SixthIndex - 0.000000090629 * FourthInput ^ SeventhIndex

                _slopeTable(FirstIndex) = 1.4772 - 0.014372 * FourthInput - 0.00011964 * FourthInput ^ ThirdIndex - 0.00000055203 * FourthInput ^ FourthIndex + 0.000000075794 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.2382 - 0.014613 * FourthInput - 0.00010137 * FourthInput ^ ThirdIndex - 0.0000021798 * FourthInput ^ FourthIndex - 0.000000036105 * FourthInput ^ FifthIndex
                ' At FourthInput = 1 this gives 1.0422 - 0.015274 - 0.00012658 - 0.0000021853 -
                ' 0.000000032732 ≈ 1.026797. After the Select, a level 2 units below the default
                ' would lower it by another 0.003.
                _slopeTable(ThirdIndex) = 1.0422 - 0.015274 * FourthInput - 0.00012658 * FourthInput ^ ThirdIndex - 0.0000021853 * FourthInput ^ FourthIndex - 0.000000032732 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.87947 - 0.015262 * FourthInput - 0.00012827 * FourthInput ^ ThirdIndex - 0.0000046743 * FourthInput ^ FourthIndex - 0.0000001361 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.74549 - 0.015275 * FourthInput - 0.0001577 * FourthInput ^ ThirdIndex - 0.0000081514 * FourthInput ^ FourthIndex - 0.00000024950 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0735 - 0.011345 * FourthInput - 0.000073851 * FourthInput ^ ThirdIndex - 0.0000012233 * FourthInput ^ FourthIndex - 0.000000013418 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.90774 - 0.011707 * FourthInput - 0.000077138 * FourthInput ^ ThirdIndex - 0.0000022144 * FourthInput ^ FourthIndex - 0.000000079866 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.77088 - 0.012003 * FourthInput - 0.00010217 * FourthInput ^ ThirdIndex - 0.0000030285 * FourthInput ^ FourthIndex - 0.000000081511 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.6564 - 0.012135 * FourthInput - 0.000117 * FourthInput ^ ThirdIndex - 0.0000052487 * FourthInput ^ FourthIndex - 0.00000014654 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.5633 - 0.0122 * FourthInput - 0.00014005 * FourthInput ^ ThirdIndex - 0.0000086737 * FourthInput ^ FourthIndex - 0.00000027639 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.78906 + 0.00066535 * FourthInput + 0.000025275 * FourthInput ^ ThirdIndex + 0.0000012788 * FourthInput ^ FourthIndex + 0.000000032631 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.79693 + 0.0017154 * FourthInput + 0.000081486 * FourthInput ^ ThirdIndex + 0.0000032756 * FourthInput ^ FourthIndex + 0.000000072427 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.80079 + 0.0032799 * FourthInput + 0.00016606 * FourthInput ^ ThirdIndex + 0.0000071314 * FourthInput ^ FourthIndex + 0.00000056817 * FourthInput ^ FifthIndex + 0.000000040817 * FourthInput ^ SixthIndex + 0.0000000010349 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.82898 + 0.00069424 * FourthInput + 0.000025912 * FourthInput ^ ThirdIndex + 0.00000097936 * FourthInput ^ FourthIndex + 0.000000017633 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.83686 + 0.0017894 * FourthInput + 0.000082752 * FourthInput ^ ThirdIndex + 0.0000038256 * FourthInput ^ FourthIndex + 0.000000091869 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.83991 + 0.0034308 * FourthInput + 0.0001684 * FourthInput ^ ThirdIndex + 0.0000091361 * FourthInput ^ FourthIndex + 0.00000078483 * FourthInput ^ FifthIndex + 0.000000044783 * FourthInput ^ SixthIndex + 0.00000000094623 * FourthInput ^ SeventhIndex
            ' Case 33 keeps the same exponents and signs as Case 34. Going down, it is the last
            ' Case in an unbroken run, from 40 to here, whose FourthIndex angle fit ends at
            ' SixthIndex. Case 32 lengthens that fit, and Cases 31 to 27 shorten it again.
            Case 33
                _angleBuffer(FirstIndex) = 281.22 - 0.72376 * FourthInput - 0.0080582 * FourthInput ^ ThirdIndex - 0.00013279 * FourthInput ^ FourthIndex - 0.0000019762 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 264.78 - 0.87852 * FourthInput - 0.011442 * FourthInput ^ ThirdIndex - 0.00024684 * FourthInput ^ FourthIndex - 0.0000045504 * FourthInput ^ FifthIndex
                ' At FourthInput = 1 this gives 248.49 - 1.0479 - 0.01605 - 0.00044836 -
                ' 0.0000097174 ≈ 247.426. Like every ThirdIndex angle fit except Case 25's, it
                ' stops at a FifthIndex term.
                _angleBuffer(ThirdIndex) = 248.49 - 1.0479 * FourthInput - 0.01605 * FourthInput ^ ThirdIndex - 0.00044836 * FourthInput ^ FourthIndex - 0.0000097174 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 232.5 - 1.2422 * FourthInput - 0.02003 * FourthInput ^ ThirdIndex - 0.0005519 * FourthInput ^ FourthIndex - 0.000028922 * FourthInput ^ FifthIndex - 0.00000075406 * FourthInput ^ SixthIndex
                _angleBuffer(FifthIndex) = 217.02 - 1.458 * FourthInput - 0.02765 * FourthInput ^ ThirdIndex - 0.0004537 * FourthInput ^ FourthIndex - 0.000030521 * FourthInput ^ FifthIndex - 0.0000034097 * FourthInput ^ SixthIndex - 0.000000098936 * FourthInput ^ SeventhIndex

                _slopeTable(FirstIndex) = 1.467 - 0.014425 * FourthInput - 0.00012119 * FourthInput ^ ThirdIndex - 0.00000063083 * FourthInput ^ FourthIndex + 0.000000075019 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.2295 - 0.014666 * FourthInput - 0.00010028 * FourthInput ^ ThirdIndex - 0.0000022677 * FourthInput ^ FourthIndex - 0.000000045756 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 1.0349 - 0.015345 * FourthInput - 0.0001341 * FourthInput ^ ThirdIndex - 0.0000021955 * FourthInput ^ FourthIndex - 0.000000017255 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.87286 - 0.015316 * FourthInput - 0.00013101 * FourthInput ^ ThirdIndex - 0.0000048706 * FourthInput ^ FourthIndex - 0.00000013924 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.73959 - 0.015292 * FourthInput - 0.00015901 * FourthInput ^ ThirdIndex - 0.0000087172 * FourthInput ^ FourthIndex - 0.00000026953 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0671 - 0.011421 * FourthInput - 0.000076737 * FourthInput ^ ThirdIndex - 0.000001168 * FourthInput ^ FourthIndex - 0.000000010141 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.90227 - 0.011768 * FourthInput - 0.000078115 * FourthInput ^ ThirdIndex - 0.000002263 * FourthInput ^ FourthIndex - 0.000000084078 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.76614 - 0.012068 * FourthInput - 0.00010471 * FourthInput ^ ThirdIndex - 0.0000030993 * FourthInput ^ FourthIndex - 0.000000081215 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.65235 - 0.01219 * FourthInput - 0.00012041 * FourthInput ^ ThirdIndex - 0.0000054661 * FourthInput ^ FourthIndex - 0.00000015105 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.55979 - 0.012211 * FourthInput - 0.0001421 * FourthInput ^ ThirdIndex - 0.0000094276 * FourthInput ^ FourthIndex - 0.00000030699 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.78785 + 0.00067751 * FourthInput + 0.000025851 * FourthInput ^ ThirdIndex + 0.0000013363 * FourthInput ^ FourthIndex + 0.000000035636 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.79536 + 0.0017383 * FourthInput + 0.000084842 * FourthInput ^ ThirdIndex + 0.0000034617 * FourthInput ^ FourthIndex + 0.000000076432 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.79874 + 0.0032962 * FourthInput + 0.00017334 * FourthInput ^ ThirdIndex + 0.0000079665 * FourthInput ^ FourthIndex + 0.00000060166 * FourthInput ^ FifthIndex + 0.000000040835 * FourthInput ^ SixthIndex + 0.0000000010168 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.82766 + 0.00070527 * FourthInput + 0.000026589 * FourthInput ^ ThirdIndex + 0.0000010114 * FourthInput ^ FourthIndex + 0.000000018729 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.8352 + 0.0018117 * FourthInput + 0.000085589 * FourthInput ^ ThirdIndex + 0.0000040001 * FourthInput ^ FourthIndex + 0.000000095841 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.83779 + 0.0034711 * FourthInput + 0.00017147 * FourthInput ^ ThirdIndex + 0.0000093206 * FourthInput ^ FourthIndex + 0.00000083961 * FourthInput ^ FifthIndex + 0.000000049663 * FourthInput ^ SixthIndex + 0.0000000010696 * FourthInput ^ SeventhIndex
            ' Apart from the longer FourthIndex angle fit, Case 32 has the same exponents and
            ' signs as Case 33. Its FirstIndex angle constant, 279.21, is 2.01 below Case 33's
            ' 281.22.
            Case 32
                _angleBuffer(FirstIndex) = 279.21 - 0.73044 * FourthInput - 0.0082105 * FourthInput ^ ThirdIndex - 0.0001374 * FourthInput ^ FourthIndex - 0.0000020676 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 262.78 - 0.88623 * FourthInput - 0.011662 * FourthInput ^ ThirdIndex - 0.00025596 * FourthInput ^ FourthIndex - 0.0000047722 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 246.53 - 1.0565 * FourthInput - 0.016355 * FourthInput ^ ThirdIndex - 0.000467 * FourthInput ^ FourthIndex - 0.000010261 * FourthInput ^ FifthIndex
                ' Unlike the Cases on either side, this FourthIndex angle fit goes up to a
                ' SeventhIndex term.
                _angleBuffer(FourthIndex) = 230.59 - 1.2582 * FourthInput - 0.02152 * FourthInput ^ ThirdIndex - 0.00046779 * FourthInput ^ FourthIndex - 0.000019311 * FourthInput ^ FifthIndex - 0.0000011433 * FourthInput ^ SixthIndex - 0.000000027168 * FourthInput ^ SeventhIndex
                ' This fit ends at a SeventhIndex term, like the FifthIndex angle fit of every
                ' Case from 37 down. Case 26 alone adds an _indexEighth term beyond that. At
                ' FourthInput = 1: 215.14 - 1.4714 - 0.028079 - 0.00043644 - 0.000031996 -
                ' 0.0000037501 - 0.00000010963 ≈ 213.640.
                _angleBuffer(FifthIndex) = 215.14 - 1.4714 * FourthInput - 0.028079 * FourthInput ^ ThirdIndex - 0.00043644 * FourthInput ^ FourthIndex - 0.000031996 * FourthInput ^ FifthIndex - 0.0000037501 * FourthInput ^ SixthIndex - 0.00000010963 * FourthInput ^ SeventhIndex

                _slopeTable(FirstIndex) = 1.4567 - 0.014477 * FourthInput - 0.00012112 * FourthInput ^ ThirdIndex - 0.00000069978 * FourthInput ^ FourthIndex + 0.000000070648 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.2208 - 0.014729 * FourthInput - 0.0001002 * FourthInput ^ ThirdIndex - 0.0000023205 * FourthInput ^ FourthIndex - 0.000000052334 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 1.0275 - 0.015408 * FourthInput - 0.00014036 * FourthInput ^ ThirdIndex - 0.0000022725 * FourthInput ^ FourthIndex - 0.0000000075101 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.86625 - 0.015377 * FourthInput - 0.00013472 * FourthInput ^ ThirdIndex - 0.0000050704 * FourthInput ^ FourthIndex - 0.00000014150 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.73366 - 0.015315 * FourthInput - 0.0001604 * FourthInput ^ ThirdIndex - 0.0000093218 * FourthInput ^ FourthIndex - 0.00000029230 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0607 - 0.011492 * FourthInput - 0.000079355 * FourthInput ^ ThirdIndex - 0.0000011391 * FourthInput ^ FourthIndex - 0.0000000080242 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.8968 - 0.011829 * FourthInput - 0.000079677 * FourthInput ^ ThirdIndex - 0.0000022983 * FourthInput ^ FourthIndex - 0.000000085785 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.76135 - 0.012134 * FourthInput - 0.00010709 * FourthInput ^ ThirdIndex - 0.0000031879 * FourthInput ^ FourthIndex - 0.000000082228 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.64832 - 0.012246 * FourthInput - 0.0001242 * FourthInput ^ ThirdIndex - 0.0000056989 * FourthInput ^ FourthIndex - 0.00000015582 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.55626 - 0.012213 * FourthInput - 0.00014379 * FourthInput ^ ThirdIndex - 0.000010298 * FourthInput ^ FourthIndex - 0.00000034323 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.78661 + 0.0006906 * FourthInput + 0.000026396 * FourthInput ^ ThirdIndex + 0.0000013612 * FourthInput ^ FourthIndex + 0.000000037455 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.79377 + 0.00176 * FourthInput + 0.000087982 * FourthInput ^ ThirdIndex + 0.0000036593 * FourthInput ^ FourthIndex + 0.00000008112 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.79668 + 0.0033106 * FourthInput + 0.00017948 * FourthInput ^ ThirdIndex + 0.0000088357 * FourthInput ^ FourthIndex + 0.00000064627 * FourthInput ^ FifthIndex + 0.000000041254 * FourthInput ^ SixthIndex + 0.0000000010014 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.82629 + 0.00071684 * FourthInput + 0.000027279 * FourthInput ^ ThirdIndex + 0.0000010346 * FourthInput ^ FourthIndex + 0.000000019503 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.83351 + 0.0018334 * FourthInput + 0.000088461 * FourthInput ^ ThirdIndex + 0.0000041887 * FourthInput ^ FourthIndex + 0.00000010030 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.83561 + 0.0035122 * FourthInput + 0.00017434 * FourthInput ^ ThirdIndex + 0.0000095002 * FourthInput ^ FourthIndex + 0.00000090124 * FourthInput ^ FifthIndex + 0.000000055115 * FourthInput ^ SixthIndex + 0.0000000012052 * FourthInput ^ SeventhIndex
            ' Case 31 has the same exponents and signs as Case 33, with the FourthIndex angle fit
            ' back to SixthIndex. Worked number for its first angle fit at FourthInput = 1: 277.18
            ' - 0.73721 - 0.0083666 - 0.00014222 - 0.0000021649 ≈ 276.434.
            Case 31
                _angleBuffer(FirstIndex) = 277.18 - 0.73721 * FourthInput - 0.0083666 * FourthInput ^ ThirdIndex - 0.00014222 * FourthInput ^ FourthIndex - 0.0000021649 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 260.78 - 0.89403 * FourthInput - 0.011887 * FourthInput ^ ThirdIndex - 0.0002656 * FourthInput ^ FourthIndex - 0.0000050123 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 244.56 - 1.0651 * FourthInput - 0.01667 * FourthInput ^ ThirdIndex - 0.0004867 * FourthInput ^ FourthIndex - 0.000010841 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 228.64 - 1.2628 * FourthInput - 0.020518 * FourthInput ^ ThirdIndex - 0.00058831 * FourthInput ^ FourthIndex - 0.000033197 * FourthInput ^ FifthIndex - 0.00000088657 * FourthInput ^ SixthIndex
                _angleBuffer(FifthIndex) = 213.24 - 1.4854 * FourthInput - 0.028497 * FourthInput ^ ThirdIndex - 0.00040559 * FourthInput ^ FourthIndex - 0.000033375 * FourthInput ^ FifthIndex - 0.000004177 * FourthInput ^ SixthIndex - 0.00000012344 * FourthInput ^ SeventhIndex

                _slopeTable(FirstIndex) = 1.4463 - 0.014529 * FourthInput - 0.00011945 * FourthInput ^ ThirdIndex - 0.00000075891 * FourthInput ^ FourthIndex + 0.000000062683 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.2121 - 0.014801 * FourthInput - 0.00010114 * FourthInput ^ ThirdIndex - 0.0000023381 * FourthInput ^ FourthIndex - 0.000000055841 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 1.0201 - 0.015462 * FourthInput - 0.00014536 * FourthInput ^ ThirdIndex - 0.0000024162 * FourthInput ^ FourthIndex - 0.0000000035039 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.85963 - 0.015445 * FourthInput - 0.0001394 * FourthInput ^ ThirdIndex - 0.0000052736 * FourthInput ^ FourthIndex - 0.00000014286 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.72772 - 0.015344 * FourthInput - 0.00016188 * FourthInput ^ ThirdIndex - 0.0000099652 * FourthInput ^ FourthIndex - 0.00000031779 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0544 - 0.011559 * FourthInput - 0.000081705 * FourthInput ^ ThirdIndex - 0.0000011368 * FourthInput ^ FourthIndex - 0.0000000070665 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.89132 - 0.011892 * FourthInput - 0.000081822 * FourthInput ^ ThirdIndex - 0.0000023202 * FourthInput ^ FourthIndex - 0.000000084987 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.75654 - 0.012201 * FourthInput - 0.00010929 * FourthInput ^ ThirdIndex - 0.0000032941 * FourthInput ^ FourthIndex - 0.000000084551 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.64432 - 0.012303 * FourthInput - 0.00012836 * FourthInput ^ ThirdIndex - 0.0000059472 * FourthInput ^ FourthIndex - 0.00000016085 * FourthInput ^ FifthIndex
                ' At FourthInput = 1 this gives 0.55271 - 0.012206 - 0.00014512 - 0.000011285 -
                ' 0.00000038511 ≈ 0.540347. In every Case but 25, the FifthIndex rate fit ends at
                ' FifthIndex with all its terms subtracted.
                _rateTable(FifthIndex) = 0.55271 - 0.012206 * FourthInput - 0.00014512 * FourthInput ^ ThirdIndex - 0.000011285 * FourthInput ^ FourthIndex - 0.00000038511 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.78533 + 0.00070461 * FourthInput + 0.000026909 * FourthInput ^ ThirdIndex + 0.0000013535 * FourthInput ^ FourthIndex + 0.000000038091 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.79216 + 0.0017805 * FourthInput + 0.000090907 * FourthInput ^ ThirdIndex + 0.0000038683 * FourthInput ^ FourthIndex + 0.00000008649 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.79461 + 0.0033229 * FourthInput + 0.00018449 * FourthInput ^ ThirdIndex + 0.0000097389 * FourthInput ^ FourthIndex + 0.00000070197 * FourthInput ^ FifthIndex + 0.000000042077 * FourthInput ^ SixthIndex + 0.0000000009887799 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.82488 + 0.00072895 * FourthInput + 0.000027979 * FourthInput ^ ThirdIndex + 0.000001049 * FourthInput ^ FourthIndex + 0.000000019959 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.83176 + 0.0018544 * FourthInput + 0.000091367 * FourthInput ^ ThirdIndex + 0.0000043913 * FourthInput ^ FourthIndex + 0.00000010525 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.83339 + 0.0035542 * FourthInput + 0.00017701 * FourthInput ^ ThirdIndex + 0.0000096749 * FourthInput ^ FourthIndex + 0.00000096974 * FourthInput ^ FifthIndex + 0.000000061139 * FourthInput ^ SixthIndex + 0.0000000013532 * FourthInput ^ SeventhIndex
            ' Case 30 has the same exponents and signs as Case 31, so only the coefficients
            ' differ. Its FirstIndex angle constant is 275.13, 2.05 below Case 31's 277.18.
            Case 30
                _angleBuffer(FirstIndex) = 275.13 - 0.74408 * FourthInput - 0.008527 * FourthInput ^ ThirdIndex - 0.00014722 * FourthInput ^ FourthIndex - 0.000002267 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 258.76 - 0.90193 * FourthInput - 0.012117 * FourthInput ^ ThirdIndex - 0.00027574 * FourthInput ^ FourthIndex - 0.0000052704 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 242.57 - 1.0738 * FourthInput - 0.016993 * FourthInput ^ ThirdIndex - 0.00050745 * FourthInput ^ FourthIndex - 0.000011456 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 226.69 - 1.2732 * FourthInput - 0.020752 * FourthInput ^ ThirdIndex - 0.00060757 * FourthInput ^ FourthIndex - 0.00003561 * FourthInput ^ FifthIndex - 0.00000096210 * FourthInput ^ SixthIndex
                ' The FourthIndex coefficient of the FifthIndex angle fit shrinks from here down
                ' through Cases 29, 28 and 27 (0.00035754, 0.00028859, 0.00019508, 0.00007338),
                ' and Case 25 adds that term instead of subtracting it. A value that breaks this
                ' run is easy to spot when checking an edit.
                _angleBuffer(FifthIndex) = 211.34 - 1.5002 * FourthInput - 0.0289 * FourthInput ^ ThirdIndex - 0.00035754 * FourthInput ^ FourthIndex - 0.000034606 * FourthInput ^ FifthIndex - 0.0000047092 * FourthInput ^ SixthIndex - 0.00000014107 * FourthInput ^ SeventhIndex

                _slopeTable(FirstIndex) = 1.4358 - 0.01458 * FourthInput - 0.00011617 * FourthInput ^ ThirdIndex - 0.00000080823 * FourthInput ^ FourthIndex + 0.000000051116 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.2035 - 0.014882 * FourthInput - 0.00010308 * FourthInput ^ ThirdIndex - 0.0000023206 * FourthInput ^ FourthIndex - 0.000000056274 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 1.0127 - 0.015508 * FourthInput - 0.0001491 * FourthInput ^ ThirdIndex - 0.0000026267 * FourthInput ^ FourthIndex - 0.0000000052349 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.85301 - 0.01552 * FourthInput - 0.00014504 * FourthInput ^ ThirdIndex - 0.0000054803 * FourthInput ^ FourthIndex - 0.00000014334 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.72176 - 0.015378 * FourthInput - 0.00016344 * FourthInput ^ ThirdIndex - 0.000010648 * FourthInput ^ FourthIndex - 0.00000034602 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0481 - 0.01162 * FourthInput - 0.000083785 * FourthInput ^ ThirdIndex - 0.000001161 * FourthInput ^ FourthIndex - 0.0000000072715 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.88584 - 0.011956 * FourthInput - 0.000084551 * FourthInput ^ ThirdIndex - 0.0000023287 * FourthInput ^ FourthIndex - 0.000000081685 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.75169 - 0.01227 * FourthInput - 0.00011133 * FourthInput ^ ThirdIndex - 0.000003418 * FourthInput ^ FourthIndex - 0.000000088181 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.64034 - 0.01236 * FourthInput - 0.00013289 * FourthInput ^ ThirdIndex - 0.0000062108 * FourthInput ^ FourthIndex - 0.00000016614 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.54915 - 0.012191 * FourthInput - 0.00014609 * FourthInput ^ ThirdIndex - 0.000012388 * FourthInput ^ FourthIndex - 0.00000043264 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.78401 + 0.00071954 * FourthInput + 0.00002739 * FourthInput ^ ThirdIndex + 0.0000013132 * FourthInput ^ FourthIndex + 0.000000037545 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.79051 + 0.0017998 * FourthInput + 0.000093615 * FourthInput ^ ThirdIndex + 0.0000040888 * FourthInput ^ FourthIndex + 0.000000092544 * FourthInput ^ FifthIndex
                ' At FourthInput = 1 this gives 0.79252 + 0.0033333 + 0.00018836 + 0.000010676 +
                ' 0.00000076878 + 0.000000043303 + 0.00000000097882 ≈ 0.796053. After the Select,
                ' _curveA(FourthIndex) becomes the mean of this value and the ThirdIndex result
                ' above.
                _curveA(FifthIndex) = 0.79252 + 0.0033333 * FourthInput + 0.00018836 * FourthInput ^ ThirdIndex + 0.000010676 * FourthInput ^ FourthIndex + 0.00000076878 * FourthInput ^ FifthIndex + 0.000000043303 * FourthInput ^ SixthIndex + 0.00000000097882 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.82344 + 0.0007416 * FourthInput + 0.00002869 * FourthInput ^ ThirdIndex + 0.0000010547 * FourthInput ^ FourthIndex + 0.000000020097 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.82997 + 0.0018747 * FourthInput + 0.000094307 * FourthInput ^ ThirdIndex + 0.0000046079 * FourthInput ^ FourthIndex + 0.00000011067 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.8311 + 0.003597 * FourthInput + 0.00017949 * FourthInput ^ ThirdIndex + 0.0000098452 * FourthInput ^ FourthIndex + 0.0000010451 * FourthInput ^ FifthIndex + 0.000000067732 * FourthInput ^ SixthIndex + 0.0000000015135 * FourthInput ^ SeventhIndex
            Case 29
                _angleBuffer(FirstIndex) = 273.07 - 0.75103 * FourthInput - 0.0086913 * FourthInput ^ ThirdIndex - 0.00015241 * FourthInput ^ FourthIndex - 0.0000023746 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 256.73 - 0.90992 * FourthInput - 0.012353 * FourthInput ^ ThirdIndex - 0.00028641 * FourthInput ^ FourthIndex - 0.0000055468 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 240.57 - 1.0826 * FourthInput - 0.017325 * FourthInput ^ ThirdIndex - 0.00052925 * FourthInput ^ FourthIndex - 0.000012107 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 224.72 - 1.2839 * FourthInput - 0.020977 * FourthInput ^ ThirdIndex - 0.00062751 * FourthInput ^ FourthIndex - 0.000038207 * FourthInput ^ FifthIndex - 0.0000010438 * FourthInput ^ SixthIndex
                _angleBuffer(FifthIndex) = 209.42 - 1.516 * FourthInput - 0.029282 * FourthInput ^ ThirdIndex - 0.00028859 * FourthInput ^ FourthIndex - 0.000035629 * FourthInput ^ FifthIndex - 0.0000053659 * FourthInput ^ SixthIndex - 0.00000016323 * FourthInput ^ SeventhIndex

                _slopeTable(FirstIndex) = 1.4253 - 0.014631 * FourthInput - 0.00011127 * FourthInput ^ ThirdIndex - 0.00000084767 * FourthInput ^ FourthIndex + 0.000000035957 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.1949 - 0.014973 * FourthInput - 0.00010605 * FourthInput ^ ThirdIndex - 0.0000022678 * FourthInput ^ FourthIndex - 0.000000053630 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 1.0053 - 0.015545 * FourthInput - 0.00015158 * FourthInput ^ ThirdIndex - 0.000002904 * FourthInput ^ FourthIndex - 0.000000012702 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.84639 - 0.015603 * FourthInput - 0.00015166 * FourthInput ^ ThirdIndex - 0.0000056905 * FourthInput ^ FourthIndex - 0.00000014293 * FourthInput ^ FifthIndex
                ' At FourthInput = 1 this gives 0.71579 - 0.015418 - 0.00016509 - 0.000011369 -
                ' 0.00000037697 ≈ 0.700195. Case 29 otherwise has the same exponents and signs as
                ' Case 30.
                _slopeTable(FifthIndex) = 0.71579 - 0.015418 * FourthInput - 0.00016509 * FourthInput ^ ThirdIndex - 0.000011369 * FourthInput ^ FourthIndex - 0.00000037697 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0417 - 0.011676 * FourthInput - 0.000085598 * FourthInput ^ ThirdIndex - 0.0000012118 * FourthInput ^ FourthIndex - 0.000000008635 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.88034 - 0.01202 * FourthInput - 0.000087862 * FourthInput ^ ThirdIndex - 0.0000023239 * FourthInput ^ FourthIndex - 0.000000075883 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.7468 - 0.012339 * FourthInput - 0.0001132 * FourthInput ^ ThirdIndex - 0.0000035597 * FourthInput ^ FourthIndex - 0.000000093121 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.63638 - 0.012419 * FourthInput - 0.0001378 * FourthInput ^ ThirdIndex - 0.0000064898 * FourthInput ^ FourthIndex - 0.0000001717 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.54557 - 0.012168 * FourthInput - 0.0001467 * FourthInput ^ ThirdIndex - 0.000013608 * FourthInput ^ FourthIndex - 0.00000048582 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.78265 + 0.0007354 * FourthInput + 0.00002784 * FourthInput ^ ThirdIndex + 0.0000012403 * FourthInput ^ FourthIndex + 0.000000035813 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.78883 + 0.0018179 * FourthInput + 0.000096107 * FourthInput ^ ThirdIndex + 0.0000043208 * FourthInput ^ FourthIndex + 0.000000099282 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.79042 + 0.0033417 * FourthInput + 0.00019111 * FourthInput ^ ThirdIndex + 0.000011646 * FourthInput ^ FourthIndex + 0.00000084668 * FourthInput ^ FifthIndex + 0.000000044934 * FourthInput ^ SixthIndex + 0.00000000097162 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.82195 + 0.00075478 * FourthInput + 0.000029412 * FourthInput ^ ThirdIndex + 0.0000010516 * FourthInput ^ FourthIndex + 0.000000019915 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.82814 + 0.0018945 * FourthInput + 0.000097281 * FourthInput ^ ThirdIndex + 0.0000048387 * FourthInput ^ FourthIndex + 0.00000011659 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.82876 + 0.0036407 * FourthInput + 0.00018177 * FourthInput ^ ThirdIndex + 0.000010011 * FourthInput ^ FourthIndex + 0.0000011273 * FourthInput ^ FifthIndex + 0.000000074894 * FourthInput ^ SixthIndex + 0.0000000016860 * FourthInput ^ SeventhIndex
            ' Case 28 is the last Case, going down, whose FirstIndex slope fit adds its FifthIndex
            ' term. In Cases 27, 26 and 25, every slope term is subtracted.
            Case 28
                ' At FourthInput = 1 this gives 271 - 0.75808 - 0.0088596 - 0.00015781 -
                ' 0.0000024878 ≈ 270.233. That is about 24 below Case 40's ≈ 294.233 for the same
                ' slot and input, across twelve steps of Power.
                _angleBuffer(FirstIndex) = 271 - 0.75808 * FourthInput - 0.0088596 * FourthInput ^ ThirdIndex - 0.00015781 * FourthInput ^ FourthIndex - 0.0000024878 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 254.68 - 0.91801 * FourthInput - 0.012594 * FourthInput ^ ThirdIndex - 0.00029757 * FourthInput ^ FourthIndex - 0.0000058398 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 238.56 - 1.0915 * FourthInput - 0.017666 * FourthInput ^ ThirdIndex - 0.00055212 * FourthInput ^ FourthIndex - 0.000012794 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 222.74 - 1.2946 * FourthInput - 0.021195 * FourthInput ^ ThirdIndex - 0.00064816 * FourthInput ^ FourthIndex - 0.000040988 * FourthInput ^ FifthIndex - 0.0000011318 * FourthInput ^ SixthIndex
                _angleBuffer(FifthIndex) = 207.48 - 1.5329 * FourthInput - 0.029637 * FourthInput ^ ThirdIndex - 0.00019508 * FourthInput ^ FourthIndex - 0.000036386 * FourthInput ^ FifthIndex - 0.0000061661 * FourthInput ^ SixthIndex - 0.00000019064 * FourthInput ^ SeventhIndex

                _slopeTable(FirstIndex) = 1.4147 - 0.014681 * FourthInput - 0.00010477 * FourthInput ^ ThirdIndex - 0.0000008773 * FourthInput ^ FourthIndex + 0.0000000172 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.1863 - 0.015073 * FourthInput - 0.00011002 * FourthInput ^ ThirdIndex - 0.00000218 * FourthInput ^ FourthIndex - 0.000000047915 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 0.99777 - 0.015574 * FourthInput - 0.0001528 * FourthInput ^ ThirdIndex - 0.0000032481 * FourthInput ^ FourthIndex - 0.000000025908 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.83976 - 0.015692 * FourthInput - 0.00015924 * FourthInput ^ ThirdIndex - 0.0000059041 * FourthInput ^ FourthIndex - 0.00000014163 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.70979 - 0.015464 * FourthInput - 0.00016683 * FourthInput ^ ThirdIndex - 0.000012129 * FourthInput ^ FourthIndex - 0.00000041066 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0354 - 0.011727 * FourthInput - 0.000087142 * FourthInput ^ ThirdIndex - 0.000001289 * FourthInput ^ FourthIndex - 0.000000011163 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.87484 - 0.012086 * FourthInput - 0.000091757 * FourthInput ^ ThirdIndex - 0.0000023058 * FourthInput ^ FourthIndex - 0.000000067574 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.74188 - 0.01241 * FourthInput - 0.0001149 * FourthInput ^ ThirdIndex - 0.000003719 * FourthInput ^ FourthIndex - 0.00000009936800 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.63245 - 0.012477 * FourthInput - 0.00014308 * FourthInput ^ ThirdIndex - 0.0000067841 * FourthInput ^ FourthIndex - 0.00000017752 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.54197 - 0.012136 * FourthInput - 0.00014694 * FourthInput ^ ThirdIndex - 0.000014944 * FourthInput ^ FourthIndex - 0.00000054464 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.78125 + 0.00075218 * FourthInput + 0.000028257 * FourthInput ^ ThirdIndex + 0.0000011348 * FourthInput ^ FourthIndex + 0.000000032901 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.78713 + 0.0018347 * FourthInput + 0.000098383 * FourthInput ^ ThirdIndex + 0.0000045642 * FourthInput ^ FourthIndex + 0.00000010670 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.7883 + 0.0033481 * FourthInput + 0.00019273 * FourthInput ^ ThirdIndex + 0.000012651 * FourthInput ^ FourthIndex + 0.00000093568 * FourthInput ^ FifthIndex + 0.000000046965 * FourthInput ^ SixthIndex + 0.00000000096706 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.82042 + 0.00076851 * FourthInput + 0.000030145 * FourthInput ^ ThirdIndex + 0.0000010397 * FourthInput ^ FourthIndex + 0.000000019415 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.82625 + 0.0019136 * FourthInput + 0.00010029 * FourthInput ^ ThirdIndex + 0.0000050835 * FourthInput ^ FourthIndex + 0.00000012299 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.82636 + 0.0036853 * FourthInput + 0.00018386 * FourthInput ^ ThirdIndex + 0.000010172 * FourthInput ^ FourthIndex + 0.0000012164 * FourthInput ^ FifthIndex + 0.000000082628 * FourthInput ^ SixthIndex + 0.0000000018708 * FourthInput ^ SeventhIndex
            ' Case 27 keeps the exponents of Case 28. Its only sign change is in the FirstIndex
            ' slope fit, which now subtracts its FifthIndex term as well.
            Case 27
                _angleBuffer(FirstIndex) = 268.91 - 0.76523 * FourthInput - 0.0090322 * FourthInput ^ ThirdIndex - 0.00016339 * FourthInput ^ FourthIndex - 0.0000026052 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 252.62 - 0.92619 * FourthInput - 0.012841 * FourthInput ^ ThirdIndex - 0.00030925 * FourthInput ^ FourthIndex - 0.0000061517 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 236.53 - 1.1005 * FourthInput - 0.018016 * FourthInput ^ ThirdIndex - 0.00057605 * FourthInput ^ FourthIndex - 0.000013518 * FourthInput ^ FifthIndex
                _angleBuffer(FourthIndex) = 220.75 - 1.3054 * FourthInput - 0.021406 * FourthInput ^ ThirdIndex - 0.0006695 * FourthInput ^ FourthIndex - 0.000043953 * FourthInput ^ FifthIndex - 0.0000012259 * FourthInput ^ SixthIndex
                _angleBuffer(FifthIndex) = 205.54 - 1.5509 * FourthInput - 0.029959 * FourthInput ^ ThirdIndex - 0.00007338 * FourthInput ^ FourthIndex - 0.000036822 * FourthInput ^ FifthIndex - 0.0000071289 * FourthInput ^ SixthIndex - 0.00000022400 * FourthInput ^ SeventhIndex

                ' At FourthInput = 1 this gives 1.404 - 0.01473 - 0.000096664 - 0.00000089709 -
                ' 0.0000000051548 ≈ 1.389172. With every term subtracted, this slope is below
                ' 1.404 for any positive FourthInput.
                _slopeTable(FirstIndex) = 1.404 - 0.01473 * FourthInput - 0.000096664 * FourthInput ^ ThirdIndex - 0.00000089709 * FourthInput ^ FourthIndex - 0.0000000051548 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.1777 - 0.015182 * FourthInput - 0.00011501 * FourthInput ^ ThirdIndex - 0.000002057 * FourthInput ^ FourthIndex - 0.000000039131 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 0.99027 - 0.015594 * FourthInput - 0.00015277 * FourthInput ^ ThirdIndex - 0.0000036589 * FourthInput ^ FourthIndex - 0.000000044846 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.83313 - 0.015788 * FourthInput - 0.00016779 * FourthInput ^ ThirdIndex - 0.0000061211 * FourthInput ^ FourthIndex - 0.00000013944 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.70378 - 0.015515 * FourthInput - 0.00016865 * FourthInput ^ ThirdIndex - 0.000012927 * FourthInput ^ FourthIndex - 0.00000044709 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0291 - 0.011773 * FourthInput - 0.000088418 * FourthInput ^ ThirdIndex - 0.0000013928 * FourthInput ^ FourthIndex - 0.000000014850 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.86934 - 0.012152 * FourthInput - 0.000096236 * FourthInput ^ ThirdIndex - 0.0000022743 * FourthInput ^ FourthIndex - 0.000000056760 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.73693 - 0.012481 * FourthInput - 0.00011642 * FourthInput ^ ThirdIndex - 0.000003896 * FourthInput ^ FourthIndex - 0.00000010693 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.62855 - 0.012537 * FourthInput - 0.00014874 * FourthInput ^ ThirdIndex - 0.0000070939 * FourthInput ^ FourthIndex - 0.00000018359 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.53836 - 0.012096 * FourthInput - 0.00014683 * FourthInput ^ ThirdIndex - 0.000016396 * FourthInput ^ FourthIndex - 0.00000060911 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.77981 + 0.0007699 * FourthInput + 0.000028644 * FourthInput ^ ThirdIndex + 0.0000009965401 * FourthInput ^ FourthIndex + 0.000000028799 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.7854 + 0.0018504 * FourthInput + 0.00010044 * FourthInput ^ ThirdIndex + 0.0000048191 * FourthInput ^ FourthIndex + 0.00000011481 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.78617 + 0.0033526 * FourthInput + 0.00019321 * FourthInput ^ ThirdIndex + 0.000013689 * FourthInput ^ FourthIndex + 0.0000010358 * FourthInput ^ FifthIndex + 0.00000004940 * FourthInput ^ SixthIndex + 0.00000000096523 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.81885 + 0.00078277 * FourthInput + 0.000030889 * FourthInput ^ ThirdIndex + 0.0000010190 * FourthInput ^ FourthIndex + 0.000000018598 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.82433 + 0.001932 * FourthInput + 0.00010333 * FourthInput ^ ThirdIndex + 0.0000053423 * FourthInput ^ FourthIndex + 0.00000012987 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.82391 + 0.0037308 * FourthInput + 0.00018576 * FourthInput ^ ThirdIndex + 0.000010328 * FourthInput ^ FourthIndex + 0.0000013124 * FourthInput ^ FifthIndex + 0.000000090934 * FourthInput ^ SixthIndex + 0.0000000020680 * FourthInput ^ SeventhIndex
            ' Case 26 departs more from the common layout than any other Case: three fits carry a
            ' different set of terms (the FourthIndex and FifthIndex angle fits and the FifthIndex
            ' _curveA fit). Its slope, rate and _curveB fits keep the layout of Case 27.
            Case 26
                _angleBuffer(FirstIndex) = 266.81 - 0.77247 * FourthInput - 0.0092088 * FourthInput ^ ThirdIndex - 0.00016916 * FourthInput ^ FourthIndex - 0.0000027282 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 250.55 - 0.93447 * FourthInput - 0.013094 * FourthInput ^ ThirdIndex - 0.00032144 * FourthInput ^ FourthIndex - 0.0000064818 * FourthInput ^ FifthIndex
                _angleBuffer(ThirdIndex) = 234.49 - 1.1095 * FourthInput - 0.018374 * FourthInput ^ ThirdIndex - 0.00060103 * FourthInput ^ FourthIndex - 0.000014276 * FourthInput ^ FifthIndex
                ' As in Case 32, this FourthIndex angle fit carries a SeventhIndex term, while
                ' Cases 27 and 25 end theirs at SixthIndex. At FourthInput = 1: 218.79 - 1.3279 -
                ' 0.024066 - 0.00048985 - 0.000024038 - 0.0000019711 - 0.000000053748 ≈ 217.438.
                _angleBuffer(FourthIndex) = 218.79 - 1.3279 * FourthInput - 0.024066 * FourthInput ^ ThirdIndex - 0.00048985 * FourthInput ^ FourthIndex - 0.000024038 * FourthInput ^ FifthIndex - 0.0000019711 * FourthInput ^ SixthIndex - 0.000000053748 * FourthInput ^ SeventhIndex
                ' Only this fit has a term raised to _indexEighth, a member outside the index
                ' constants used everywhere else. Its FifthIndex term is added rather than
                ' subtracted.
                _angleBuffer(FifthIndex) = 203.65 - 1.5432 * FourthInput - 0.036287 * FourthInput ^ ThirdIndex - 0.00073888 * FourthInput ^ FourthIndex + 0.000032258 * FourthInput ^ FifthIndex - 0.0000020963 * FourthInput ^ SixthIndex - 0.00000044822 * FourthInput ^ SeventhIndex - 0.000000013156 * FourthInput ^ _indexEighth
                _slopeTable(FirstIndex) = 1.3933 - 0.014779 * FourthInput - 0.000086945 * FourthInput ^ ThirdIndex - 0.00000090705 * FourthInput ^ FourthIndex - 0.000000031107 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.1691 - 0.015301 * FourthInput - 0.00012101 * FourthInput ^ ThirdIndex - 0.0000018989 * FourthInput ^ FourthIndex - 0.000000027269 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 0.98274 - 0.015606 * FourthInput - 0.00015147 * FourthInput ^ ThirdIndex - 0.0000041365 * FourthInput ^ FourthIndex - 0.000000069523 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.8265 - 0.015891 * FourthInput - 0.0001773 * FourthInput ^ ThirdIndex - 0.0000063417 * FourthInput ^ FourthIndex - 0.00000013637 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.69775 - 0.015572 * FourthInput - 0.00017055 * FourthInput ^ ThirdIndex - 0.000013765 * FourthInput ^ FourthIndex - 0.00000048624 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0229 - 0.011815 * FourthInput - 0.000089425 * FourthInput ^ ThirdIndex - 0.0000015232 * FourthInput ^ FourthIndex - 0.000000019697 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.86382 - 0.01222 * FourthInput - 0.0001013 * FourthInput ^ ThirdIndex - 0.0000022294 * FourthInput ^ FourthIndex - 0.000000043442 * FourthInput ^ FifthIndex
                ' At FourthInput = 1 this gives 0.73194 - 0.012554 - 0.00011778 - 0.0000040907 -
                ' 0.00000011579 ≈ 0.719264. This is the value left in that rate slot when
                ' RunSimulation runs for Power 26.
                _rateTable(ThirdIndex) = 0.73194 - 0.012554 * FourthInput - 0.00011778 * FourthInput ^ ThirdIndex - 0.0000040907 * FourthInput ^ FourthIndex - 0.00000011579 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.62467 - 0.012597 * FourthInput - 0.00015477 * FourthInput ^ ThirdIndex - 0.0000074191 * FourthInput ^ FourthIndex - 0.00000018993 * FourthInput ^ FifthIndex
                _rateTable(FifthIndex) = 0.53473 - 0.012047 * FourthInput - 0.00014636 * FourthInput ^ ThirdIndex - 0.000017965 * FourthInput ^ FourthIndex - 0.00000067922 * FourthInput ^ FifthIndex

                _curveA(FirstIndex) = 0.77833 + 0.00078853 * FourthInput + 0.000028998 * FourthInput ^ ThirdIndex + 0.00000082583 * FourthInput ^ FourthIndex + 0.000000023522 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.78364 + 0.0018649 * FourthInput + 0.00010229 * FourthInput ^ ThirdIndex + 0.0000050854 * FourthInput ^ FourthIndex + 0.00000012359 * FourthInput ^ FifthIndex
                ' This FifthIndex curve fit stops at a SixthIndex term, where the other Cases go
                ' up to SeventhIndex.
                _curveA(FifthIndex) = 0.78401 + 0.0031721 * FourthInput + 0.00019056 * FourthInput ^ ThirdIndex + 0.000019483 * FourthInput ^ FourthIndex + 0.0000012875 * FourthInput ^ FifthIndex + 0.000000029052 * FourthInput ^ SixthIndex

                ' At FourthInput = 1 this gives 0.81725 + 0.00079757 + 0.000031643 + 0.00000098954
                ' + 0.00000001746 ≈ 0.818080. Unlike the _curveA fits of this Case, all three
                ' _curveB fits keep the usual length, with the FifthIndex fit running to
                ' SeventhIndex.
                _curveB(FirstIndex) = 0.81725 + 0.00079757 * FourthInput + 0.000031643 * FourthInput ^ ThirdIndex + 0.00000098954 * FourthInput ^ FourthIndex + 0.000000017460 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.82235 + 0.0019499 * FourthInput + 0.00010641 * FourthInput ^ ThirdIndex + 0.0000056151 * FourthInput ^ FourthIndex + 0.00000013724 * FourthInput ^ FifthIndex
                _curveB(FifthIndex) = 0.82141 + 0.0037771 * FourthInput + 0.00018746 * FourthInput ^ ThirdIndex + 0.00001048 * FourthInput ^ FourthIndex + 0.0000014152 * FourthInput ^ FifthIndex + 0.000000099809 * FourthInput ^ SixthIndex + 0.0000000022774 * FourthInput ^ SeventhIndex
            ' Case 25 is the lowest Power with a Case, so any smaller setting falls through the
            ' Select and keeps the previous tables. As in Cases 27 and 26, every slope term here
            ' is subtracted.
            Case 25
                _angleBuffer(FirstIndex) = 264.69 - 0.77953 * FourthInput - 0.0093519 * FourthInput ^ ThirdIndex - 0.00017674 * FourthInput ^ FourthIndex - 0.0000029706 * FourthInput ^ FifthIndex
                _angleBuffer(SecondIndex) = 248.46 - 0.94325 * FourthInput - 0.01338 * FourthInput ^ ThirdIndex - 0.00033265 * FourthInput ^ FourthIndex - 0.000006760800 * FourthInput ^ FifthIndex
                ' Here the ThirdIndex angle fit has a SixthIndex term, which the other Cases leave
                ' out.
                _angleBuffer(ThirdIndex) = 232.41 - 1.1319 * FourthInput - 0.017553 * FourthInput ^ ThirdIndex - 0.00044737 * FourthInput ^ FourthIndex - 0.000019971 * FourthInput ^ FifthIndex - 0.00000048327 * FourthInput ^ SixthIndex
                ' At FourthInput = 1 this gives 216.73 - 1.3277 - 0.021768 - 0.00071468 -
                ' 0.000050628 - 0.000001436 ≈ 215.380. This FourthIndex fit ends at SixthIndex
                ' like most others, though the ThirdIndex fit above it also has a SixthIndex term.
                _angleBuffer(FourthIndex) = 216.73 - 1.3277 * FourthInput - 0.021768 * FourthInput ^ ThirdIndex - 0.00071468 * FourthInput ^ FourthIndex - 0.000050628 * FourthInput ^ FifthIndex - 0.000001436 * FourthInput ^ SixthIndex
                ' In this fit the FourthIndex term is added, where the other Cases subtract it.
                _angleBuffer(FifthIndex) = 201.6 - 1.5906 * FourthInput - 0.030473 * FourthInput ^ ThirdIndex + 0.00025961 * FourthInput ^ FourthIndex - 0.00003698 * FourthInput ^ FifthIndex - 0.000009591 * FourthInput ^ SixthIndex - 0.00000030992 * FourthInput ^ SeventhIndex

                ' At FourthInput = 1 this gives 1.382 - 0.014853 - 0.000067563 - 0.00000089234 -
                ' 0.000000084225 ≈ 1.367078. Across the sixteen Cases, the FirstIndex slope at
                ' that input falls from ≈ 1.52308 in Case 40 to this value.
                _slopeTable(FirstIndex) = 1.382 - 0.014853 * FourthInput - 0.000067563 * FourthInput ^ ThirdIndex - 0.00000089234 * FourthInput ^ FourthIndex - 0.000000084225 * FourthInput ^ FifthIndex
                _slopeTable(SecondIndex) = 1.1607 - 0.015448 * FourthInput - 0.00012824 * FourthInput ^ ThirdIndex - 0.0000014629 * FourthInput ^ FourthIndex - 0.0000000022770 * FourthInput ^ FifthIndex
                _slopeTable(ThirdIndex) = 0.9755 - 0.015604 * FourthInput - 0.00015758 * FourthInput ^ ThirdIndex - 0.00000475 * FourthInput ^ FourthIndex - 0.000000078536 * FourthInput ^ FifthIndex
                _slopeTable(FourthIndex) = 0.81948 - 0.015998 * FourthInput - 0.00018825 * FourthInput ^ ThirdIndex - 0.000006644 * FourthInput ^ FourthIndex - 0.00000012861 * FourthInput ^ FifthIndex
                _slopeTable(FifthIndex) = 0.69169 - 0.015679 * FourthInput - 0.00018007 * FourthInput ^ ThirdIndex - 0.000014411 * FourthInput ^ FourthIndex - 0.0000005008 * FourthInput ^ FifthIndex

                _rateTable(FirstIndex) = 1.0162 - 0.011838 * FourthInput - 0.000085009 * FourthInput ^ ThirdIndex - 0.0000017604 * FourthInput ^ FourthIndex - 0.000000038698 * FourthInput ^ FifthIndex
                _rateTable(SecondIndex) = 0.85849 - 0.012323 * FourthInput - 0.00011008 * FourthInput ^ ThirdIndex - 0.0000019926 * FourthInput ^ FourthIndex - 0.000000016502 * FourthInput ^ FifthIndex
                _rateTable(ThirdIndex) = 0.72713 - 0.012635 * FourthInput - 0.00012184 * FourthInput ^ ThirdIndex - 0.0000042811 * FourthInput ^ FourthIndex - 0.00000011894 * FourthInput ^ FifthIndex
                _rateTable(FourthIndex) = 0.62079 - 0.012658 * FourthInput - 0.00016035 * FourthInput ^ ThirdIndex - 0.0000078459 * FourthInput ^ FourthIndex - 0.00000020146 * FourthInput ^ FifthIndex
                ' In this Case the FifthIndex rate fit goes up to SeventhIndex and adds its
                ' FourthIndex term. Every other rate fit ends at FifthIndex with that term
                ' subtracted.
                _rateTable(FifthIndex) = 0.53024 - 0.013635 * FourthInput - 0.00015394 * FourthInput ^ ThirdIndex + 0.0000050534 * FourthInput ^ FourthIndex - 0.00000013636 * FourthInput ^ FifthIndex - 0.000000071568 * FourthInput ^ SixthIndex - 0.0000000024584 * FourthInput ^ SeventhIndex

                ' At FourthInput = 1 this gives 0.77681 + 0.0008081 + 0.000029322 + 0.00000062244
                ' + 0.000000017057 ≈ 0.777648, the lowest FirstIndex _curveA constant of all the
                ' Cases plus small added terms.
                _curveA(FirstIndex) = 0.77681 + 0.0008081 * FourthInput + 0.000029322 * FourthInput ^ ThirdIndex + 0.00000062244 * FourthInput ^ FourthIndex + 0.000000017057 * FourthInput ^ FifthIndex
                _curveA(ThirdIndex) = 0.78171 + 0.0018974 * FourthInput + 0.00010774 * FourthInput ^ ThirdIndex + 0.0000052812 * FourthInput ^ FourthIndex + 0.00000012293 * FourthInput ^ FifthIndex
                _curveA(FifthIndex) = 0.78197 + 0.0033294 * FourthInput + 0.00018441 * FourthInput ^ ThirdIndex + 0.000016355 * FourthInput ^ FourthIndex + 0.0000013271 * FourthInput ^ FifthIndex + 0.000000053335 * FourthInput ^ SixthIndex + 0.00000000081379 * FourthInput ^ SeventhIndex

                _curveB(FirstIndex) = 0.81567 + 0.00080605 * FourthInput + 0.000031257 * FourthInput ^ ThirdIndex + 0.00000099755 * FourthInput ^ FourthIndex + 0.000000020258 * FourthInput ^ FifthIndex
                _curveB(ThirdIndex) = 0.82036 + 0.0019499 * FourthInput + 0.00010897 * FourthInput ^ ThirdIndex + 0.0000060567 * FourthInput ^ FourthIndex + 0.0000001524 * FourthInput ^ FifthIndex
                ' At FourthInput = 1 this gives 0.8189 + 0.003838 + 0.00018733 + 0.000010274 +
                ' 0.0000015274 + 0.0000001112 + 0.0000000025612 ≈ 0.822937. This is the last
                ' fitted value, and the averaging below reads it.
                _curveB(FifthIndex) = 0.8189 + 0.003838 * FourthInput + 0.00018733 * FourthInput ^ ThirdIndex + 0.000010274 * FourthInput ^ FourthIndex + 0.0000015274 * FourthInput ^ FifthIndex + 0.00000011120 * FourthInput ^ SixthIndex + 0.0000000025612 * FourthInput ^ SeventhIndex
        End Select

        ' This runs after the Select so both neighbours already hold this call's fitted values.
        ' Each unfitted slot is the plain mean of the slots on either side. For example, with
        ' _curveA(FirstIndex) = 0.80 and _curveA(ThirdIndex) = 0.81, _curveA(SecondIndex) becomes
        ' 0.805.
        _curveA(SecondIndex) = (_curveA(FirstIndex) + _curveA(ThirdIndex)) * 0.5
        ' Both neighbours must already be written by this call, which holds for any Power from 25
        ' to 40. With Case 40 at FourthInput = 1, _curveA(ThirdIndex) ≈ 0.807312 and
        ' _curveA(FifthIndex) ≈ 0.816053, so this slot becomes (0.807312 + 0.816053) × 0.5 ≈
        ' 0.811683.
        _curveA(FourthIndex) = (_curveA(ThirdIndex) + _curveA(FifthIndex)) * 0.5

        ' Same midpoint rule for _curveB. It must come before the level shift, because two of its
        ' branches read _curveB.
        _curveB(SecondIndex) = (_curveB(FirstIndex) + _curveB(ThirdIndex)) * 0.5
        ' With Case 40 at FourthInput = 1, _curveB(FirstIndex) ≈ 0.836762, _curveB(ThirdIndex) ≈
        ' 0.847532 and _curveB(FifthIndex) ≈ 0.854822. The two midpoints are therefore ≈ 0.842147
        ' for SecondIndex and ≈ 0.851177 for FourthIndex.
        _curveB(FourthIndex) = (_curveB(ThirdIndex) + _curveB(FifthIndex)) * 0.5

        ' At the default level the fitted angle and slope values are used unchanged, and the empty
        ' branch is what skips the shift. Every other branch shifts by (_defaultValue -
        ' _currentLevel) times a factor. With a positive factor, a level below the default lowers
        ' angle and slope, and a level above raises them.
        If _currentLevel = _defaultValue Then
        ElseIf _currentLevel >= _breakpoint1 Then
            ' The branches are tested in order, so a level that passes the _breakpoint1 test never
            ' reaches the _breakpoint3 test. In this branch the angle shift uses _curveA for each
            ' slot. Worked number: with _defaultValue - _currentLevel = 3 and _curveA(tc) = 0.8,
            ' the angle drops by 2.4.
            For tc As Integer = 0 To 4
                ' The loop runs over positions 0 to 4 by number, not through FirstIndex to
                ' FifthIndex. The shift works in place on the arrays the Select just filled. So
                ' for a Power with a Case, each call starts from fresh fitted values, and repeated
                ' calls at the same level give the same tables. Worked number: a difference of 2
                ' at a position whose _curveA value is 0.796053 lowers that angle by 1.592106. A
                ' difference of -1 raises it by 0.796053.
                _angleBuffer(tc) = _angleBuffer(tc) - (_defaultValue - _currentLevel) * _curveA(tc)
                ' The slope shift is the same 0.0015 per unit in all three branches and does not
                ' depend on the slot or on either curve. A difference of 3 lowers every slope by
                ' 0.0045.
                _slopeTable(tc) = _slopeTable(tc) - (_defaultValue - _currentLevel) * 0.0015
            Next
        ElseIf _currentLevel >= _breakpoint3 Then
            ' Between _breakpoint3 and _breakpoint1, the angle factor is a blend of the two
            ' curves.
            For tc As Integer = 0 To 4
                ' The weight (_currentLevel - _breakpoint3) * 0.1 is 0 at _breakpoint3, which
                ' gives pure _curveB, and reaches 1, pure _curveA, ten units above it. Example: 4
                ' units above _breakpoint3, with _curveA = 0.80 and _curveB = 0.84, gives 0.84 + 4
                ' × (−0.04) × 0.1 = 0.824.
                _interpolated(tc) = _curveB(tc) + (_currentLevel - _breakpoint3) * (_curveA(tc) - _curveB(tc)) * 0.1
                ' The blended factor goes through _interpolated, which only this branch writes. In
                ' the other two branches it keeps its last value.
                _angleBuffer(tc) = _angleBuffer(tc) - (_defaultValue - _currentLevel) * _interpolated(tc)
                ' The slope step ignores the blend. At a level 4 units below the default it
                ' subtracts 4 × 0.0015 = 0.006, whether the angle used _curveA, _curveB or a mix
                ' of the two.
                _slopeTable(tc) = _slopeTable(tc) - (_defaultValue - _currentLevel) * 0.0015
            Next
        Else
            ' Below _breakpoint3, the angle shift uses _curveB alone.
            For tc As Integer = 0 To 4
                ' Worked number: with _curveB at that position ≈ 0.836762 and _defaultValue -
                ' _currentLevel = 5, the angle drops by 5 × 0.836762 ≈ 4.18381. Because each
                ' _curveB constant is higher than the _curveA constant, a level in this branch
                ' takes the larger per-unit shift.
                _angleBuffer(tc) = _angleBuffer(tc) - (_defaultValue - _currentLevel) * _curveB(tc)
                ' When the level is above the default, (_defaultValue - _currentLevel) is
                ' negative, so this subtraction raises the slope. A level 2 above the default adds
                ' 0.003 to each of positions 0 to 4.
                _slopeTable(tc) = _slopeTable(tc) - (_defaultValue - _currentLevel) * 0.0015
            Next
        End If

        ' This is called last, after the tables are filled, averaged and shifted, so it sees this
        ' step's values rather than the unshifted fits.
        RunSimulation(FirstIndex)

    End Sub

End Class
End Namespace
