Namespace App
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Fills the five-entry _angleBuffer, _slopeTable and _rateTable, and the two correction
    ''' curves, from polynomials in FourthInput picked by Settings.Power. It then shifts angles and
    ''' slopes by how far _currentLevel is from _defaultValue and starts the run. While Power
    ''' matches a case, each call recomputes every entry from the polynomials first, so the shift
    ''' does not pile up across calls.
    ''' </summary>
    Private Sub RunSecondModel()
        ' i is the only local and serves as the position in all three level-shift loops after the
        ' second Select. The Power Select never reads or writes it, and each band starts its For
        ' at 0, so nothing carries over from one band to another.
        Dim i As Integer
        ' Only Power values 25 through 40 have a case. Any other value matches nothing, so no
        ' array is rewritten and the level shift below is applied again on top of whatever the
        ' arrays held before.
        Select Case My.Settings.Power
            ' Every case block has the same layout: five _angleBuffer entries, five _slopeTable
            ' entries, five _rateTable entries, then _curveA and _curveB at FirstIndex, ThirdIndex
            ' and FifthIndex only. The exponents in each polynomial are the index names
            ' themselves.
            Case 40
                ' The ^ operator always works in Double, so each term and the sum are Double, and
                ' CSng rounds once at the end to Single. Near 279 a Single has a resolution of
                ' about 3e-5. Worked number: at FourthInput = 10 the linear term here is -0.62155
                ' * 10 = -6.2155.
                _angleBuffer(FirstIndex) = CSng(278.99 - 0.62155 * FourthInput - 0.0059762 * FourthInput ^ ThirdIndex - 0.0000809 * FourthInput ^ FourthIndex - 1.0482E-06 * FourthInput ^ FifthIndex)
                ' Worked number: at FourthInput = 10 the linear term here is -0.7385 * 10 =
                ' -7.385. The constant and linear parts give 263.95 - 7.385 = 256.565, against
                ' 278.99 - 6.2155 = 272.7745 for FirstIndex, so at that input the gap between the
                ' two entries is 16.2095 rather than the 15.04 between their constants.
                _angleBuffer(SecondIndex) = CSng(263.95 - 0.7385 * FourthInput - 0.0081413 * FourthInput ^ ThirdIndex - 0.00013408 * FourthInput ^ FourthIndex - 1.9003E-06 * FourthInput ^ FifthIndex)
                ' Every term after the constant in every _angleBuffer polynomial of the Select is
                ' subtracted. For positive FourthInput each of those terms is positive, so it can
                ' only pull the raw angle below its constant before the level shift. Worked
                ' number: 249.05 - 8.6508 = 240.3992 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(ThirdIndex) = CSng(249.05 - 0.86508 * FourthInput - 0.01077 * FourthInput ^ ThirdIndex - 0.00021602 * FourthInput ^ FourthIndex - 3.8754E-06 * FourthInput ^ FifthIndex)
                ' Worked number: 234.44 - 0.99578 * 10 = 224.4822 for the constant and linear
                ' parts at FourthInput = 10. Each power has its own line for this entry in its own
                ' case, so a change meant for every power must be made in all sixteen cases, 25
                ' through 40.
                _angleBuffer(FourthIndex) = CSng(234.44 - 0.99578 * FourthInput - 0.01408 * FourthInput ^ ThirdIndex - 0.00034774 * FourthInput ^ FourthIndex - 7.0691E-06 * FourthInput ^ FifthIndex)
                ' Across the five angle entries the constant steps down by about 15 each time:
                ' 278.99, 263.95, 249.05, 234.44, 220.22. The linear coefficient grows in size
                ' from 0.62155 to 1.1281, so later entries have the steeper linear term.
                _angleBuffer(FifthIndex) = CSng(220.22 - 1.1281 * FourthInput - 0.018012 * FourthInput ^ ThirdIndex - 0.00056023 * FourthInput ^ FourthIndex - 1.3054E-05 * FourthInput ^ FifthIndex)
                ' Signs of the higher slope terms are not uniform. Here FirstIndex adds its two
                ' highest terms while SecondIndex subtracts them, so each coefficient has to keep
                ' its own sign when a line is edited.
                _slopeTable(FirstIndex) = CSng(1.6376 - 0.014157 * FourthInput - 8.5888E-05 * FourthInput ^ ThirdIndex + 8.3439E-07 * FourthInput ^ FourthIndex + 2.6921E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 1.3958 - 0.13813 = 1.25767 for the constant and linear parts at
                ' FourthInput = 10. After the Select this entry also moves by 0.0015 per level, so
                ' at a level 4 below the default it falls a further 0.006.
                _slopeTable(SecondIndex) = CSng(1.3958 - 0.013813 * FourthInput - 7.3546E-05 * FourthInput ^ ThirdIndex - 2.63E-06 * FourthInput ^ FourthIndex - 6.7047E-08 * FourthInput ^ FifthIndex)
                ' The highest term of this slope entry is added from power 40 down to 36 and
                ' subtracted from 35 down.
                _slopeTable(ThirdIndex) = CSng(1.1963 - 0.014516 * FourthInput - 0.00014841 * FourthInput ^ ThirdIndex - 9.8254E-07 * FourthInput ^ FourthIndex + 1.4216E-07 * FourthInput ^ FifthIndex)
                ' The SecondIndex and FourthIndex slopes subtract every term at every power from
                ' 40 to 25. Only the FirstIndex, ThirdIndex and FifthIndex slopes have top terms
                ' whose sign changes between cases. This constant, 1.0232 here, falls to 0.91165
                ' at power 25.
                _slopeTable(FourthIndex) = CSng(1.0232 - 0.014793 * FourthInput - 7.9722E-05 * FourthInput ^ ThirdIndex - 2.2621E-06 * FourthInput ^ FourthIndex - 1.0921E-07 * FourthInput ^ FifthIndex)
                ' Worked number: 0.88426 - 0.14745 = 0.73681 for the constant and linear parts at
                ' FourthInput = 10. The five slope constants at this power run from 1.6376 down to
                ' 0.88426, falling by 0.2418, 0.1995, 0.1731 and 0.13894 in turn.
                _slopeTable(FifthIndex) = CSng(0.88426 - 0.014745 * FourthInput - 0.00013443 * FourthInput ^ ThirdIndex - 3.1389E-06 * FourthInput ^ FourthIndex - 3.3027E-08 * FourthInput ^ FifthIndex)
                ' _rateTable is filled per power but is never touched by the level shift after the
                ' Select, so it always holds the raw polynomial values.
                _rateTable(FirstIndex) = CSng(1.1982 - 0.010936 * FourthInput - 3.2921E-05 * FourthInput ^ ThirdIndex - 1.7586E-06 * FourthInput ^ FourthIndex - 9.2485E-08 * FourthInput ^ FifthIndex)
                ' Nothing after the Select changes this value, whatever _currentLevel is. Worked
                ' number: 1.0294 - 0.011574 * 10 = 0.91366 for the constant and linear parts at
                ' FourthInput = 10.
                _rateTable(SecondIndex) = CSng(1.0294 - 0.011574 * FourthInput - 6.4683E-05 * FourthInput ^ ThirdIndex - 6.3104E-07 * FourthInput ^ FourthIndex - 3.1389E-08 * FourthInput ^ FifthIndex)
                ' Every term after the constant in this entry is subtracted at every power from 40
                ' to 25. Worked number: 0.88825 - 0.11584 = 0.77241 at FourthInput = 10.
                _rateTable(ThirdIndex) = CSng(0.88825 - 0.011584 * FourthInput - 7.6413E-05 * FourthInput ^ ThirdIndex - 1.7094E-06 * FourthInput ^ FourthIndex - 5.1865E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.76905 - 0.1166 = 0.65245 at FourthInput = 10. The rate
                ' constants at this power fall 1.1982, 1.0294, 0.88825, 0.76905, 0.6703, so each
                ' entry starts below the one before it.
                _rateTable(FourthIndex) = CSng(0.76905 - 0.01166 * FourthInput - 9.0349E-05 * FourthInput ^ ThirdIndex - 2.7515E-06 * FourthInput ^ FourthIndex - 6.2512E-08 * FourthInput ^ FifthIndex)
                ' At power 25 this entry starts from 0.60598 instead of 0.6703, a drop of 0.06432
                ' across the sixteen powers. Over the same range its linear coefficient grows in
                ' size only from 0.011956 to 0.012826.
                _rateTable(FifthIndex) = CSng(0.6703 - 0.011956 * FourthInput - 0.00011903 * FourthInput ^ ThirdIndex - 3.1144E-06 * FourthInput ^ FourthIndex - 4.3858E-08 * FourthInput ^ FifthIndex)
                ' Only the FirstIndex, ThirdIndex and FifthIndex entries of the curves are fitted.
                ' SecondIndex and FourthIndex are set after the Select by averaging neighbours, so
                ' any value written to them here would be overwritten.
                _curveA(FirstIndex) = CSng(0.79734 + 0.0006078 * FourthInput + 6.9774E-06 * FourthInput ^ ThirdIndex + 2.3686E-06 * FourthInput ^ FourthIndex + 1.0578E-07 * FourthInput ^ FifthIndex)
                ' This entry's highest term is subtracted at power 40 but added at 39 and below.
                _curveA(ThirdIndex) = CSng(0.80597 + 0.0016914 * FourthInput + 6.5798E-05 * FourthInput ^ ThirdIndex + 1.3216E-06 * FourthInput ^ FourthIndex - 1.2168E-08 * FourthInput ^ FifthIndex)
                ' Every term of this entry is added, so for positive FourthInput each one lifts
                ' the factor above its constant. Worked number: 0.80982 + 0.029465 = 0.839285 for
                ' the constant and linear parts at FourthInput = 10.
                _curveA(FifthIndex) = CSng(0.80982 + 0.0029465 * FourthInput + 0.00013655 * FourthInput ^ ThirdIndex + 4.4045E-06 * FourthInput ^ FourthIndex + 6.1804E-08 * FourthInput ^ FifthIndex)
                ' Every _curveB term at every power is added. Here the _curveB constants 0.83788,
                ' 0.84676 and 0.84945 sit above the matching _curveA constants 0.79734, 0.80597
                ' and 0.80982, and the same order of constants holds in each case down to 25.
                _curveB(FirstIndex) = CSng(0.83788 + 0.00084495 * FourthInput + 2.0125E-05 * FourthInput ^ ThirdIndex + 8.0749E-07 * FourthInput ^ FourthIndex + 2.1172E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.84676 + 0.018036 = 0.864796 for the constant and linear parts
                ' at FourthInput = 10. The matching _curveA entry gives 0.80597 + 0.016914 =
                ' 0.822884, and the blended band's weight moves the factor between these two
                ' curves.
                _curveB(ThirdIndex) = CSng(0.84676 + 0.0018036 * FourthInput + 6.3192E-05 * FourthInput ^ ThirdIndex + 1.82E-06 * FourthInput ^ FourthIndex + 2.504E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.84945 + 0.029857 = 0.879307 at FourthInput = 10. The linear
                ' coefficient here is about 3.5 times the FirstIndex one, 0.00084495, so this
                ' factor climbs faster with FourthInput than the FirstIndex one does.
                _curveB(FifthIndex) = CSng(0.84945 + 0.0029857 * FourthInput + 0.00014164 * FourthInput ^ ThirdIndex + 6.4769E-06 * FourthInput ^ FourthIndex + 1.4722E-07 * FourthInput ^ FifthIndex)
            ' Neighbouring powers differ only a little. The first angle constant drops from 278.99
            ' at power 40 to 277.03 here at 39, a step of 1.96.
            Case 39
                ' The linear coefficient grows in size from power 40's 0.62155 to 0.62704. At
                ' FourthInput = 10 the constant and linear parts give 277.03 - 6.2704 = 270.7596,
                ' which is 2.0149 below the 272.7745 that power 40 gives.
                _angleBuffer(FirstIndex) = CSng(277.03 - 0.62704 * FourthInput - 0.0060658 * FourthInput ^ ThirdIndex - 8.3352E-05 * FourthInput ^ FourthIndex - 1.1246E-06 * FourthInput ^ FifthIndex)
                ' The constant 262.01 is 1.94 below power 40's 263.95, a slightly smaller step
                ' than the 1.96 of the FirstIndex entry.
                _angleBuffer(SecondIndex) = CSng(262.01 - 0.74496 * FourthInput - 0.0082925 * FourthInput ^ ThirdIndex - 0.00013749 * FourthInput ^ FourthIndex - 1.9463E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(247.13 - 0.87209 * FourthInput - 0.010966 * FourthInput ^ ThirdIndex - 0.00022304 * FourthInput ^ FourthIndex - 4.0276E-06 * FourthInput ^ FifthIndex)
                ' The linear coefficient is 1.0036 here against 0.99578 at power 40. From this
                ' power down to 25, the FourthIndex angle's linear coefficient stays above one in
                ' size.
                _angleBuffer(FourthIndex) = CSng(232.56 - 1.0036 * FourthInput - 0.014335 * FourthInput ^ ThirdIndex - 0.00035899 * FourthInput ^ FourthIndex - 7.3492E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FifthIndex) = CSng(218.38 - 1.1366 * FourthInput - 0.018339 * FourthInput ^ ThirdIndex - 0.00057835 * FourthInput ^ FourthIndex - 1.3546E-05 * FourthInput ^ FifthIndex)
                ' The constant 1.6264 is 0.0112 below power 40's 1.6376. The FirstIndex slope
                ' constant falls by about that much at each step, reaching 1.4688 at power 25.
                _slopeTable(FirstIndex) = CSng(1.6264 - 0.014184 * FourthInput - 8.7172E-05 * FourthInput ^ ThirdIndex + 6.3878E-07 * FourthInput ^ FourthIndex + 2.6965E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.3865 - 0.013936 * FourthInput - 7.6807E-05 * FourthInput ^ ThirdIndex - 2.3922E-06 * FourthInput ^ FourthIndex - 6.1526E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.1873 - 0.014573 * FourthInput - 0.00013647 * FourthInput ^ ThirdIndex - 1.1523E-06 * FourthInput ^ FourthIndex + 1.032E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(1.0158 - 0.014804 * FourthInput - 8.3931E-05 * FourthInput ^ ThirdIndex - 2.5309E-06 * FourthInput ^ FourthIndex - 1.0657E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.87872 - 0.014854 * FourthInput - 0.00014626 * FourthInput ^ ThirdIndex - 3.0427E-06 * FourthInput ^ FourthIndex - 1.1355E-08 * FourthInput ^ FifthIndex)
                ' The constant 1.1917 is 0.0065 below power 40's 1.1982. That step grows slowly as
                ' Power falls, reaching 0.0074 between powers 26 and 25 (1.1019 to 1.0945).
                _rateTable(FirstIndex) = CSng(1.1917 - 0.011052 * FourthInput - 4.2833E-05 * FourthInput ^ ThirdIndex - 1.5146E-06 * FourthInput ^ FourthIndex - 6.692E-08 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(1.0232 - 0.011586 * FourthInput - 6.2867E-05 * FourthInput ^ ThirdIndex - 8.4396E-07 * FourthInput ^ FourthIndex - 4.4023E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.88262 - 0.011685 * FourthInput - 7.7549E-05 * FourthInput ^ ThirdIndex - 1.6057E-06 * FourthInput ^ FourthIndex - 4.7997E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.76435 - 0.011708 * FourthInput - 8.8582E-05 * FourthInput ^ ThirdIndex - 2.8898E-06 * FourthInput ^ FourthIndex - 7.3417E-08 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.66611 - 0.011988 * FourthInput - 0.00011787 * FourthInput ^ ThirdIndex - 3.3105E-06 * FourthInput ^ FourthIndex - 5.7106E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.79609 + 0.0065297 = 0.8026197 at FourthInput = 10, against
                ' 0.79734 + 0.006078 = 0.803418 at power 40. The larger linear coefficient here
                ' partly offsets the lower constant at that input.
                _curveA(FirstIndex) = CSng(0.79609 + 0.00065297 * FourthInput + 1.2484E-05 * FourthInput ^ ThirdIndex + 2.1744E-06 * FourthInput ^ FourthIndex + 8.8119E-08 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.80475 + 0.0017064 * FourthInput + 6.2684E-05 * FourthInput ^ ThirdIndex + 1.5598E-06 * FourthInput ^ FourthIndex + 8.7742E-09 * FourthInput ^ FifthIndex)
                _curveA(FifthIndex) = CSng(0.80807 + 0.0029418 * FourthInput + 0.00014016 * FourthInput ^ ThirdIndex + 4.821E-06 * FourthInput ^ FourthIndex + 7.2184E-08 * FourthInput ^ FifthIndex)
                ' The constant 0.83657 is 0.00131 below power 40's 0.83788. Curve constants move
                ' far less between neighbouring powers than angle constants, whose steps are near
                ' 2.
                _curveB(FirstIndex) = CSng(0.83657 + 0.00086631 * FourthInput + 2.1764E-05 * FourthInput ^ ThirdIndex + 7.4945E-07 * FourthInput ^ FourthIndex + 1.7186E-08 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.84528 + 0.0018239 * FourthInput + 6.4007E-05 * FourthInput ^ ThirdIndex + 1.9301E-06 * FourthInput ^ FourthIndex + 3.0376E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.84741 + 0.030066 = 0.877476 at FourthInput = 10, which is
                ' 0.001831 below the 0.879307 that power 40 gives for this entry.
                _curveB(FifthIndex) = CSng(0.84741 + 0.0030066 * FourthInput + 0.00014628 * FourthInput ^ ThirdIndex + 6.7518E-06 * FourthInput ^ FourthIndex + 1.5131E-07 * FourthInput ^ FifthIndex)
            ' The first angle constant here, 275.05, is 1.98 below power 39's 277.03. The step
            ' between neighbouring powers grows as Power falls: 1.96, 1.98, 1.99, and on up to
            ' 2.19 between 26 and 25.
            Case 38
                ' Worked number: 275.05 - 6.3262 = 268.7238 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(FirstIndex) = CSng(275.05 - 0.63262 * FourthInput - 0.0061619 * FourthInput ^ ThirdIndex - 8.5961E-05 * FourthInput ^ FourthIndex - 1.1974E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(260.05 - 0.7515 * FourthInput - 0.0084471 * FourthInput ^ ThirdIndex - 0.00014127 * FourthInput ^ FourthIndex - 2.0077E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(245.2 - 0.87922 * FourthInput - 0.011168 * FourthInput ^ ThirdIndex - 0.00023065 * FourthInput ^ FourthIndex - 4.1978E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(230.66 - 1.0116 * FourthInput - 0.0146 * FourthInput ^ ThirdIndex - 0.00037147 * FourthInput ^ FourthIndex - 7.6722E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FifthIndex) = CSng(216.52 - 1.1451 * FourthInput - 0.018676 * FourthInput ^ ThirdIndex - 0.00059952 * FourthInput ^ FourthIndex - 1.4159E-05 * FourthInput ^ FifthIndex)
                ' Both highest terms of this entry are still added at this power. The FourthIndex
                ' term turns subtracted at 35 and the FifthIndex term at 33, so the lower cases
                ' differ in sign for this entry.
                _slopeTable(FirstIndex) = CSng(1.6153 - 0.014212 * FourthInput - 8.7919E-05 * FourthInput ^ ThirdIndex + 4.4184E-07 * FourthInput ^ FourthIndex + 2.5438E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.3772 - 0.014058 * FourthInput - 7.9888E-05 * FourthInput ^ ThirdIndex - 2.1767E-06 * FourthInput ^ FourthIndex - 5.6451E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.1784 - 0.014631 * FourthInput - 0.00012578 * FourthInput ^ ThirdIndex - 1.3223E-06 * FourthInput ^ FourthIndex + 6.7139E-08 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(1.0083 - 0.014822 * FourthInput - 8.8105E-05 * FourthInput ^ ThirdIndex - 2.7802E-06 * FourthInput ^ FourthIndex - 1.0434E-07 * FourthInput ^ FifthIndex)
                ' The highest term of the FifthIndex slope is added from power 38 down to 33, and
                ' subtracted at 40, 39 and from 32 down.
                _slopeTable(FifthIndex) = CSng(0.873 - 0.014955 * FourthInput - 0.00015633 * FourthInput ^ ThirdIndex - 3.0072E-06 * FourthInput ^ FourthIndex + 4.7257E-09 * FourthInput ^ FifthIndex)
                ' Worked number: 1.1852 - 0.11161 = 1.07359 for the constant and linear parts at
                ' FourthInput = 10.
                _rateTable(FirstIndex) = CSng(1.1852 - 0.011161 * FourthInput - 5.1641E-05 * FourthInput ^ ThirdIndex - 1.3021E-06 * FourthInput ^ FourthIndex - 4.4646E-08 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(1.0171 - 0.011605 * FourthInput - 6.1729E-05 * FourthInput ^ ThirdIndex - 1.0298E-06 * FourthInput ^ FourthIndex - 5.4245E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.87702 - 0.01178 * FourthInput - 7.886E-05 * FourthInput ^ ThirdIndex - 1.525E-06 * FourthInput ^ FourthIndex - 4.4527E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.75963 - 0.01176 * FourthInput - 8.7389E-05 * FourthInput ^ ThirdIndex - 3.0195E-06 * FourthInput ^ FourthIndex - 8.3171E-08 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.66192 - 0.012024 * FourthInput - 0.00011712 * FourthInput ^ ThirdIndex - 3.5179E-06 * FourthInput ^ FourthIndex - 6.9978E-08 * FourthInput ^ FifthIndex)
                ' The constants of this entry run 0.79734, 0.79609 and 0.79482 across powers 40,
                ' 39 and 38, falling by 0.00125 and then 0.00127.
                _curveA(FirstIndex) = CSng(0.79482 + 0.0006961 * FourthInput + 1.741E-05 * FourthInput ^ ThirdIndex + 1.9884E-06 * FourthInput ^ FourthIndex + 7.2E-08 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.80346 + 0.001723 * FourthInput + 6.0254E-05 * FourthInput ^ ThirdIndex + 1.78E-06 * FourthInput ^ FourthIndex + 2.7304E-08 * FourthInput ^ FifthIndex)
                _curveA(FifthIndex) = CSng(0.80624 + 0.0029378 * FourthInput + 0.00014388 * FourthInput ^ ThirdIndex + 5.2695E-06 * FourthInput ^ FourthIndex + 8.4067E-08 * FourthInput ^ FifthIndex)
                _curveB(FirstIndex) = CSng(0.83523 + 0.00088694 * FourthInput + 2.3307E-05 * FourthInput ^ ThirdIndex + 7.0074E-07 * FourthInput ^ FourthIndex + 1.3714E-08 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.84373 + 0.0018441 * FourthInput + 6.5031E-05 * FourthInput ^ ThirdIndex + 2.0449E-06 * FourthInput ^ FourthIndex + 3.5432E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.84529 + 0.030258 = 0.875548 for the constant and linear parts
                ' at FourthInput = 10.
                _curveB(FifthIndex) = CSng(0.84529 + 0.0030258 * FourthInput + 0.00015102 * FourthInput ^ ThirdIndex + 7.0763E-06 * FourthInput ^ FourthIndex + 1.5758E-07 * FourthInput ^ FifthIndex)
            ' The first angle constant here, 273.06, lies 1.99 below power 38's 275.05.
            Case 37
                ' Worked number: 273.06 - 6.3828 = 266.6772 for the constant and linear parts at
                ' FourthInput = 10, which is 2.0466 below power 38's 268.7238 at the same input.
                _angleBuffer(FirstIndex) = CSng(273.06 - 0.63828 * FourthInput - 0.0062627 * FourthInput ^ ThirdIndex - 8.876E-05 * FourthInput ^ FourthIndex - 1.2727E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(258.08 - 0.75813 * FourthInput - 0.0086057 * FourthInput ^ ThirdIndex - 0.00014545 * FourthInput ^ FourthIndex - 2.0828E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(243.26 - 0.88646 * FourthInput - 0.011378 * FourthInput ^ ThirdIndex - 0.00023885 * FourthInput ^ FourthIndex - 4.3871E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(228.75 - 1.0196 * FourthInput - 0.014873 * FourthInput ^ ThirdIndex - 0.00038529 * FourthInput ^ FourthIndex - 8.0434E-06 * FourthInput ^ FifthIndex)
                ' This is the last power with five terms for the FifthIndex angle. Its linear
                ' coefficient moves from 1.1535 here to 1.1753 at 36, a step of 0.0218, against
                ' about 0.0084 between 38 and 37 (1.1451 to 1.1535). The larger step comes
                ' together with the added term, so neighbouring coefficients cannot be assumed to
                ' change smoothly.
                _angleBuffer(FifthIndex) = CSng(214.64 - 1.1535 * FourthInput - 0.019023 * FourthInput ^ ThirdIndex - 0.00062375 * FourthInput ^ FourthIndex - 1.4891E-05 * FourthInput ^ FifthIndex)
                ' Worked number: 1.6041 - 0.14242 = 1.46168 for the constant and linear parts at
                ' FourthInput = 10.
                _slopeTable(FirstIndex) = CSng(1.6041 - 0.014242 * FourthInput - 8.8132E-05 * FourthInput ^ ThirdIndex + 2.4372E-07 * FourthInput ^ FourthIndex + 2.2343E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.3677 - 0.014178 * FourthInput - 8.2789E-05 * FourthInput ^ ThirdIndex - 1.9837E-06 * FourthInput ^ FourthIndex - 5.1806E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.1694 - 0.014692 * FourthInput - 0.00011634 * FourthInput ^ ThirdIndex - 1.4917E-06 * FourthInput ^ FourthIndex + 3.3998E-08 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(1.0008 - 0.014849 * FourthInput - 9.2245E-05 * FourthInput ^ ThirdIndex - 3.0099E-06 * FourthInput ^ FourthIndex - 1.0252E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.86709 - 0.015047 * FourthInput - 0.00016463 * FourthInput ^ ThirdIndex - 3.0322E-06 * FourthInput ^ FourthIndex + 1.5197E-08 * FourthInput ^ FifthIndex)
                ' The highest term here is still subtracted, at -2.5635E-08, and has shrunk in
                ' size from power 40's -9.2485E-08. It keeps shrinking to -9.9038E-09 at 36 before
                ' turning positive.
                _rateTable(FirstIndex) = CSng(1.1786 - 0.011263 * FourthInput - 5.9357E-05 * FourthInput ^ ThirdIndex - 1.1207E-06 * FourthInput ^ FourthIndex - 2.5635E-08 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(1.011 - 0.011632 * FourthInput - 6.1268E-05 * FourthInput ^ ThirdIndex - 1.1885E-06 * FourthInput ^ FourthIndex - 6.2054E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.87146 - 0.011871 * FourthInput - 8.0345E-05 * FourthInput ^ ThirdIndex - 1.4676E-06 * FourthInput ^ FourthIndex - 4.1454E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.75491 - 0.011818 * FourthInput - 8.6772E-05 * FourthInput ^ ThirdIndex - 3.1405E-06 * FourthInput ^ FourthIndex - 9.1777E-08 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.65771 - 0.012064 * FourthInput - 0.00011677 * FourthInput ^ ThirdIndex - 3.7368E-06 * FourthInput ^ FourthIndex - 8.2475E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.79353 + 0.0073718 = 0.8009018 for the constant and linear parts
                ' at FourthInput = 10.
                _curveA(FirstIndex) = CSng(0.79353 + 0.00073718 * FourthInput + 2.1754E-05 * FourthInput ^ ThirdIndex + 1.8108E-06 * FourthInput ^ FourthIndex + 5.7435E-08 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.8021 + 0.0017414 * FourthInput + 5.8508E-05 * FourthInput ^ ThirdIndex + 1.9821E-06 * FourthInput ^ FourthIndex + 4.3421E-08 * FourthInput ^ FifthIndex)
                _curveA(FifthIndex) = CSng(0.80432 + 0.0029346 * FourthInput + 0.00014772 * FourthInput ^ ThirdIndex + 5.7498E-06 * FourthInput ^ FourthIndex + 9.7451E-08 * FourthInput ^ FifthIndex)
                _curveB(FirstIndex) = CSng(0.83384 + 0.00090684 * FourthInput + 2.4755E-05 * FourthInput ^ ThirdIndex + 6.6127E-07 * FourthInput ^ FourthIndex + 1.0749E-08 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.84211 + 0.0018642 * FourthInput + 6.6261E-05 * FourthInput ^ ThirdIndex + 2.1643E-06 * FourthInput ^ FourthIndex + 4.0216E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.84309 + 0.030434 = 0.873524 for the constant and linear parts
                ' at FourthInput = 10.
                _curveB(FifthIndex) = CSng(0.84309 + 0.0030434 * FourthInput + 0.00015584 * FourthInput ^ ThirdIndex + 7.4501E-06 * FourthInput ^ FourthIndex + 1.6605E-07 * FourthInput ^ FifthIndex)
            ' The first angle constant here, 271.05, is 2.01 below power 37's 273.06.
            Case 36
                _angleBuffer(FirstIndex) = CSng(271.05 - 0.64404 * FourthInput - 0.0063694 * FourthInput ^ ThirdIndex - 9.1724E-05 * FourthInput ^ FourthIndex - 1.3463E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(256.09 - 0.76484 * FourthInput - 0.0087685 * FourthInput ^ ThirdIndex - 0.00015003 * FourthInput ^ FourthIndex - 2.1709E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(241.3 - 0.89382 * FourthInput - 0.011593 * FourthInput ^ ThirdIndex - 0.00024762 * FourthInput ^ FourthIndex - 4.5968E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(226.82 - 1.0277 * FourthInput - 0.015155 * FourthInput ^ ThirdIndex - 0.00040039 * FourthInput ^ FourthIndex - 8.4597E-06 * FourthInput ^ FifthIndex)
                ' From power 36 down, the FifthIndex angle carries an extra term in FourthInput ^
                ' SixthIndex, so the term count differs between entries of the same case.
                _angleBuffer(FifthIndex) = CSng(212.72 - 1.1753 * FourthInput - 0.018212 * FourthInput ^ ThirdIndex - 0.00046931 * FourthInput ^ FourthIndex - 2.061E-05 * FourthInput ^ FifthIndex - 4.8672E-07 * FourthInput ^ SixthIndex)
                ' The FourthIndex term is still added here, with coefficient 4.4305E-08, down from
                ' 8.3439E-07 at power 40. At 35 it becomes -1.5637E-07.
                _slopeTable(FirstIndex) = CSng(1.5929 - 0.014275 * FourthInput - 8.7809E-05 * FourthInput ^ ThirdIndex + 4.4305E-08 * FourthInput ^ FourthIndex + 1.7678E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.3583 - 0.014297 * FourthInput - 8.551E-05 * FourthInput ^ ThirdIndex - 1.8129E-06 * FourthInput ^ FourthIndex - 4.7595E-08 * FourthInput ^ FifthIndex)
                ' Across all powers, the highest term of this entry is smallest in size here, at
                ' +3.7671E-09, just before it turns to -2.3548E-08 at power 35.
                _slopeTable(ThirdIndex) = CSng(1.1605 - 0.014754 * FourthInput - 0.00010816 * FourthInput ^ ThirdIndex - 1.661E-06 * FourthInput ^ FourthIndex + 3.7671E-09 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.99339 - 0.014883 * FourthInput - 9.6351E-05 * FourthInput ^ ThirdIndex - 3.2201E-06 * FourthInput ^ FourthIndex - 1.0111E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.86098 - 0.015132 * FourthInput - 0.00017118 * FourthInput ^ ThirdIndex - 3.1178E-06 * FourthInput ^ FourthIndex + 2.0067E-08 * FourthInput ^ FifthIndex)
                _rateTable(FirstIndex) = CSng(1.1719 - 0.011359 * FourthInput - 6.5973E-05 * FourthInput ^ ThirdIndex - 9.706999E-07 * FourthInput ^ FourthIndex - 9.9038E-09 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(1.0049 - 0.011666 * FourthInput - 6.1484E-05 * FourthInput ^ ThirdIndex - 1.3202E-06 * FourthInput ^ FourthIndex - 6.7449E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.86594 - 0.011958 * FourthInput - 8.2004E-05 * FourthInput ^ ThirdIndex - 1.4333E-06 * FourthInput ^ FourthIndex - 3.878E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.75017 - 0.011881 * FourthInput - 8.673E-05 * FourthInput ^ ThirdIndex - 3.2529E-06 * FourthInput ^ FourthIndex - 9.9232E-08 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.65349 - 0.012107 * FourthInput - 0.00011682 * FourthInput ^ ThirdIndex - 3.967E-06 * FourthInput ^ FourthIndex - 9.4596E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.79222 + 0.0077623 = 0.7999823 for the constant and linear parts
                ' at FourthInput = 10.
                _curveA(FirstIndex) = CSng(0.79222 + 0.00077623 * FourthInput + 2.5516E-05 * FourthInput ^ ThirdIndex + 1.6414E-06 * FourthInput ^ FourthIndex + 4.4417E-08 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.80066 + 0.0017614 * FourthInput + 5.7447E-05 * FourthInput ^ ThirdIndex + 2.1661E-06 * FourthInput ^ FourthIndex + 5.7123E-08 * FourthInput ^ FifthIndex)
                _curveA(FifthIndex) = CSng(0.80231 + 0.0029323 * FourthInput + 0.00015168 * FourthInput ^ ThirdIndex + 6.2621E-06 * FourthInput ^ FourthIndex + 1.1234E-07 * FourthInput ^ FifthIndex)
                _curveB(FirstIndex) = CSng(0.83241 + 0.00092602 * FourthInput + 2.6107E-05 * FourthInput ^ ThirdIndex + 6.3104E-07 * FourthInput ^ FourthIndex + 8.2956E-09 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.84041 + 0.0018842 * FourthInput + 6.77E-05 * FourthInput ^ ThirdIndex + 2.2884E-06 * FourthInput ^ FourthIndex + 4.4716E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.84082 + 0.030593 = 0.871413 at FourthInput = 10. This is the
                ' last power at which the FifthIndex constant of _curveB sits above the ThirdIndex
                ' one (0.84082 against 0.84041).
                _curveB(FifthIndex) = CSng(0.84082 + 0.0030593 * FourthInput + 0.00016076 * FourthInput ^ ThirdIndex + 7.8732E-06 * FourthInput ^ FourthIndex + 1.7669E-07 * FourthInput ^ FifthIndex)
            ' The first angle constant here, 269.03, is 2.02 below power 36's 271.05.
            Case 35
                _angleBuffer(FirstIndex) = CSng(269.03 - 0.64989 * FourthInput - 0.0064815 * FourthInput ^ ThirdIndex - 9.4852E-05 * FourthInput ^ FourthIndex - 1.4198E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(254.09 - 0.77163 * FourthInput - 0.0089347 * FourthInput ^ ThirdIndex - 0.00015499 * FourthInput ^ FourthIndex - 2.2744E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(239.33 - 0.9013 * FourthInput - 0.011816 * FourthInput ^ ThirdIndex - 0.00025699 * FourthInput ^ FourthIndex - 4.8259E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(224.88 - 1.0359 * FourthInput - 0.015446 * FourthInput ^ ThirdIndex - 0.00041676 * FourthInput ^ FourthIndex - 8.9209E-06 * FourthInput ^ FifthIndex)
                ' Six terms, as at power 36. Worked number: 210.82 - 11.848 = 198.972 for the
                ' constant and linear parts at FourthInput = 10.
                _angleBuffer(FifthIndex) = CSng(210.82 - 1.1848 * FourthInput - 0.018478 * FourthInput ^ ThirdIndex - 0.00048392 * FourthInput ^ FourthIndex - 2.2001E-05 * FourthInput ^ FifthIndex - 5.2881E-07 * FourthInput ^ SixthIndex)
                ' The FourthIndex term is subtracted from here down, while the FifthIndex term
                ' stays added through power 34. At 35 and 34, therefore, the two top terms of this
                ' entry have opposite signs.
                _slopeTable(FirstIndex) = CSng(1.5817 - 0.014309 * FourthInput - 8.695E-05 * FourthInput ^ ThirdIndex - 1.5637E-07 * FourthInput ^ FourthIndex + 1.1439E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.3487 - 0.014414 * FourthInput - 8.8052E-05 * FourthInput ^ ThirdIndex - 1.6644E-06 * FourthInput ^ FourthIndex - 4.3814E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 1.1516 - 0.14817 = 1.00343 for the constant and linear parts at
                ' FourthInput = 10. At 35 and below, this entry's highest term is subtracted.
                _slopeTable(ThirdIndex) = CSng(1.1516 - 0.014817 * FourthInput - 0.00010122 * FourthInput ^ ThirdIndex - 1.83E-06 * FourthInput ^ FourthIndex - 2.3548E-08 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.98594 - 0.014925 * FourthInput - 0.00010042 * FourthInput ^ ThirdIndex - 3.4107E-06 * FourthInput ^ FourthIndex - 1.0011E-07 * FourthInput ^ FifthIndex)
                ' The highest term, +1.934E-08, is added, inside the 38-to-33 run of added values
                ' for this entry.
                _slopeTable(FifthIndex) = CSng(0.85469 - 0.015209 * FourthInput - 0.00017597 * FourthInput ^ ThirdIndex - 3.264E-06 * FourthInput ^ FourthIndex + 1.934E-08 * FourthInput ^ FifthIndex)
                ' The highest term of the FirstIndex rate is added from power 35 down to 29, and
                ' subtracted at 36 and above and at 28 and below.
                _rateTable(FirstIndex) = CSng(1.1652 - 0.011449 * FourthInput - 7.1491E-05 * FourthInput ^ ThirdIndex - 8.5201E-07 * FourthInput ^ FourthIndex + 2.5482E-09 * FourthInput ^ FifthIndex)
                ' The highest term of the SecondIndex rate is subtracted at every power except 26
                ' and 25, where it is added.
                _rateTable(SecondIndex) = CSng(0.99885 - 0.011708 * FourthInput - 6.2379E-05 * FourthInput ^ ThirdIndex - 1.4248E-06 * FourthInput ^ FourthIndex - 7.0431E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.86046 - 0.012039 * FourthInput - 8.3837E-05 * FourthInput ^ ThirdIndex - 1.4221E-06 * FourthInput ^ FourthIndex - 3.6502E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.74542 - 0.011949 * FourthInput - 8.7264E-05 * FourthInput ^ ThirdIndex - 3.3567E-06 * FourthInput ^ FourthIndex - 1.0554E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.64926 - 0.012154 * FourthInput - 0.00011728 * FourthInput ^ ThirdIndex - 4.2086E-06 * FourthInput ^ FourthIndex - 1.0634E-07 * FourthInput ^ FifthIndex)
                ' Worked number: 0.79088 + 0.0081324 = 0.7990124 for the constant and linear parts
                ' at FourthInput = 10.
                _curveA(FirstIndex) = CSng(0.79088 + 0.00081324 * FourthInput + 2.8697E-05 * FourthInput ^ ThirdIndex + 1.4803E-06 * FourthInput ^ FourthIndex + 3.2942E-08 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.79914 + 0.0017831 * FourthInput + 5.7069E-05 * FourthInput ^ ThirdIndex + 2.332E-06 * FourthInput ^ FourthIndex + 6.8412E-08 * FourthInput ^ FifthIndex)
                _curveA(FifthIndex) = CSng(0.80022 + 0.0029307 * FourthInput + 0.00015575 * FourthInput ^ ThirdIndex + 6.8063E-06 * FourthInput ^ FourthIndex + 1.2873E-07 * FourthInput ^ FifthIndex)
                _curveB(FirstIndex) = CSng(0.83094 + 0.00094446 * FourthInput + 2.7364E-05 * FourthInput ^ ThirdIndex + 6.1012E-07 * FourthInput ^ FourthIndex + 6.3526E-09 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.83865 + 0.001904 * FourthInput + 6.9346E-05 * FourthInput ^ ThirdIndex + 2.4171E-06 * FourthInput ^ FourthIndex + 4.8943E-08 * FourthInput ^ FifthIndex)
                ' From this power down, the _curveB FifthIndex constant sits below the ThirdIndex
                ' one: 0.83848 against 0.83865 here. The averaged FourthIndex constant part then
                ' falls between them, at (0.83865 + 0.83848) * 0.5 = 0.838565.
                _curveB(FifthIndex) = CSng(0.83848 + 0.0030737 * FourthInput + 0.00016576 * FourthInput ^ ThirdIndex + 8.3458E-06 * FourthInput ^ FourthIndex + 1.8953E-07 * FourthInput ^ FifthIndex)
            ' The first angle constant here, 266.99, is 2.04 below power 35's 269.03.
            Case 34
                _angleBuffer(FirstIndex) = CSng(266.99 - 0.65583 * FourthInput - 0.0065992 * FourthInput ^ ThirdIndex - 9.816E-05 * FourthInput ^ FourthIndex - 1.4924E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(252.07 - 0.77851 * FourthInput - 0.0091045 * FourthInput ^ ThirdIndex - 0.00016037 * FourthInput ^ FourthIndex - 2.3928E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(237.34 - 0.90889 * FourthInput - 0.012044 * FourthInput ^ ThirdIndex - 0.00026696 * FourthInput ^ FourthIndex - 5.0751E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(222.93 - 1.0441 * FourthInput - 0.015746 * FourthInput ^ ThirdIndex - 0.00043442 * FourthInput ^ FourthIndex - 9.4274E-06 * FourthInput ^ FifthIndex)
                ' Worked number: 208.9 - 11.945 = 196.955 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(FifthIndex) = CSng(208.9 - 1.1945 * FourthInput - 0.018739 * FourthInput ^ ThirdIndex - 0.00049921 * FourthInput ^ FourthIndex - 2.3573E-05 * FourthInput ^ FifthIndex - 5.7717E-07 * FourthInput ^ SixthIndex)
                ' This is the last power at which this entry's FifthIndex term is added
                ' (+3.6303E-09). At 33 it becomes -5.7468E-09.
                _slopeTable(FirstIndex) = CSng(1.5705 - 0.014346 * FourthInput - 8.5555E-05 * FourthInput ^ ThirdIndex - 3.5836E-07 * FourthInput ^ FourthIndex + 3.6303E-09 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.339 - 0.01453 * FourthInput - 9.0413E-05 * FourthInput ^ ThirdIndex - 1.5382E-06 * FourthInput ^ FourthIndex - 4.047E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.1428 - 0.014882 * FourthInput - 9.554E-05 * FourthInput ^ ThirdIndex - 1.9987E-06 * FourthInput ^ FourthIndex - 4.7951E-08 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.97851 - 0.014975 * FourthInput - 0.00010446 * FourthInput ^ ThirdIndex - 3.5818E-06 * FourthInput ^ FourthIndex - 9.9514E-08 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.84821 - 0.015277 * FourthInput - 0.00017899 * FourthInput ^ ThirdIndex - 3.4707E-06 * FourthInput ^ FourthIndex + 1.3011E-08 * FourthInput ^ FifthIndex)
                ' The highest term, +1.172E-08, is added, as in the 35-to-29 run. Worked number:
                ' 1.1584 - 0.11531 = 1.04309 at FourthInput = 10.
                _rateTable(FirstIndex) = CSng(1.1584 - 0.011531 * FourthInput - 7.5909E-05 * FourthInput ^ ThirdIndex - 7.6468E-07 * FourthInput ^ FourthIndex + 1.172E-08 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(0.99282 - 0.011756 * FourthInput - 6.395E-05 * FourthInput ^ ThirdIndex - 1.5023E-06 * FourthInput ^ FourthIndex - 7.1002E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.85501 - 0.012116 * FourthInput - 8.5842E-05 * FourthInput ^ ThirdIndex - 1.4341E-06 * FourthInput ^ FourthIndex - 3.4627E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.74066 - 0.012022 * FourthInput - 8.8373E-05 * FourthInput ^ ThirdIndex - 3.4517E-06 * FourthInput ^ FourthIndex - 1.1069E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.64502 - 0.012204 * FourthInput - 0.00011814 * FourthInput ^ ThirdIndex - 4.4616E-06 * FourthInput ^ FourthIndex - 1.1771E-07 * FourthInput ^ FifthIndex)
                _curveA(FirstIndex) = CSng(0.78951 + 0.00084821 * FourthInput + 3.1297E-05 * FourthInput ^ ThirdIndex + 1.3274E-06 * FourthInput ^ FourthIndex + 2.3016E-08 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.79754 + 0.0018064 * FourthInput + 5.7375E-05 * FourthInput ^ ThirdIndex + 2.4799E-06 * FourthInput ^ FourthIndex + 7.7291E-08 * FourthInput ^ FifthIndex)
                ' The constant 0.79805 is still above the ThirdIndex 0.79754 here. From 33 down,
                ' the _curveA FifthIndex constant stays below the ThirdIndex one, starting with
                ' 0.79578 against 0.79587.
                _curveA(FifthIndex) = CSng(0.79805 + 0.0029299 * FourthInput + 0.00015994 * FourthInput ^ ThirdIndex + 7.3825E-06 * FourthInput ^ FourthIndex + 1.4662E-07 * FourthInput ^ FifthIndex)
                _curveB(FirstIndex) = CSng(0.82944 + 0.00096218 * FourthInput + 2.8525E-05 * FourthInput ^ ThirdIndex + 5.9842E-07 * FourthInput ^ FourthIndex + 4.9177E-09 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.83682 + 0.0019237 * FourthInput + 7.1201E-05 * FourthInput ^ ThirdIndex + 2.5505E-06 * FourthInput ^ FourthIndex + 5.2887E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.83606 + 0.030864 = 0.866924 for the constant and linear parts
                ' at FourthInput = 10.
                _curveB(FifthIndex) = CSng(0.83606 + 0.0030864 * FourthInput + 0.00017086 * FourthInput ^ ThirdIndex + 8.8677E-06 * FourthInput ^ FourthIndex + 2.0455E-07 * FourthInput ^ FifthIndex)
            ' The first angle constant here, 264.93, is 2.06 below power 34's 266.99.
            Case 33
                _angleBuffer(FirstIndex) = CSng(264.93 - 0.66186 * FourthInput - 0.0067228 * FourthInput ^ ThirdIndex - 0.00010163 * FourthInput ^ FourthIndex - 1.5637E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(250.04 - 0.78548 * FourthInput - 0.0092782 * FourthInput ^ ThirdIndex - 0.00016613 * FourthInput ^ FourthIndex - 2.5253E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(235.33 - 0.91661 * FourthInput - 0.01228 * FourthInput ^ ThirdIndex - 0.00027751 * FourthInput ^ FourthIndex - 5.3428E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(220.96 - 1.0525 * FourthInput - 0.016054 * FourthInput ^ ThirdIndex - 0.00045335 * FourthInput ^ FourthIndex - 9.9793E-06 * FourthInput ^ FifthIndex)
                ' Worked number: 206.97 - 12.043 = 194.927 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(FifthIndex) = CSng(206.97 - 1.2043 * FourthInput - 0.018995 * FourthInput ^ ThirdIndex - 0.00051518 * FourthInput ^ FourthIndex - 2.5328E-05 * FourthInput ^ FifthIndex - 6.3187E-07 * FourthInput ^ SixthIndex)
                ' From this power down, every term after the constant in this entry is subtracted,
                ' because the FifthIndex coefficient turns to -5.7468E-09.
                _slopeTable(FirstIndex) = CSng(1.5593 - 0.014384 * FourthInput - 8.3625E-05 * FourthInput ^ ThirdIndex - 5.6158E-07 * FourthInput ^ FourthIndex - 5.7468E-09 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.3293 - 0.014644 * FourthInput - 9.2596E-05 * FourthInput ^ ThirdIndex - 1.4343E-06 * FourthInput ^ FourthIndex - 3.7555E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.134 - 0.014949 * FourthInput - 9.1108E-05 * FourthInput ^ ThirdIndex - 2.1672E-06 * FourthInput ^ FourthIndex - 6.944E-08 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.97107 - 0.015033 * FourthInput - 0.00010846 * FourthInput ^ ThirdIndex - 3.7333E-06 * FourthInput ^ FourthIndex - 9.9335E-08 * FourthInput ^ FifthIndex)
                ' At +1.0825E-09, this is the last added value of this entry's highest term, and
                ' the smallest in size across all sixteen powers.
                _slopeTable(FifthIndex) = CSng(0.84155 - 0.015338 * FourthInput - 0.00018026 * FourthInput ^ ThirdIndex - 3.7381E-06 * FourthInput ^ FourthIndex + 1.0825E-09 * FourthInput ^ FifthIndex)
                ' Worked number: 1.1516 - 0.11608 = 1.03552 for the constant and linear parts at
                ' FourthInput = 10.
                _rateTable(FirstIndex) = CSng(1.1516 - 0.011608 * FourthInput - 7.923E-05 * FourthInput ^ ThirdIndex - 7.0863E-07 * FourthInput ^ FourthIndex + 1.7618E-08 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(0.98682 - 0.011812 * FourthInput - 6.6198E-05 * FourthInput ^ ThirdIndex - 1.5528E-06 * FourthInput ^ FourthIndex - 6.916E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.84961 - 0.012188 * FourthInput - 8.8023E-05 * FourthInput ^ ThirdIndex - 1.4692E-06 * FourthInput ^ FourthIndex - 3.3147E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.7359 - 0.0121 * FourthInput - 9.0057E-05 * FourthInput ^ ThirdIndex - 3.5382E-06 * FourthInput ^ FourthIndex - 1.147E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.64076 - 0.012258 * FourthInput - 0.00011941 * FourthInput ^ ThirdIndex - 4.7259E-06 * FourthInput ^ FourthIndex - 1.2871E-07 * FourthInput ^ FifthIndex)
                _curveA(FirstIndex) = CSng(0.78813 + 0.00088113 * FourthInput + 3.3315E-05 * FourthInput ^ ThirdIndex + 1.1829E-06 * FourthInput ^ FourthIndex + 1.4641E-08 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.79587 + 0.0018315 * FourthInput + 5.8365E-05 * FourthInput ^ ThirdIndex + 2.6097E-06 * FourthInput ^ FourthIndex + 8.3756E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.79578 + 0.029299 = 0.825079 for the constant and linear parts
                ' at FourthInput = 10.
                _curveA(FifthIndex) = CSng(0.79578 + 0.0029299 * FourthInput + 0.00016425 * FourthInput ^ ThirdIndex + 7.9906E-06 * FourthInput ^ FourthIndex + 1.6602E-07 * FourthInput ^ FifthIndex)
                _curveB(FirstIndex) = CSng(0.82789 + 0.00097917 * FourthInput + 2.9591E-05 * FourthInput ^ ThirdIndex + 5.9597E-07 * FourthInput ^ FourthIndex + 3.9922E-09 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.83493 + 0.0019432 * FourthInput + 7.3262E-05 * FourthInput ^ ThirdIndex + 2.6886E-06 * FourthInput ^ FourthIndex + 5.6559E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.83356 + 0.030975 = 0.864535 for the constant and linear parts
                ' at FourthInput = 10.
                _curveB(FifthIndex) = CSng(0.83356 + 0.0030975 * FourthInput + 0.00017604 * FourthInput ^ ThirdIndex + 9.4391E-06 * FourthInput ^ FourthIndex + 2.2176E-07 * FourthInput ^ FifthIndex)
            ' The first angle constant here, 262.86, is 2.07 below power 33's 264.93.
            Case 32
                ' Worked number: 262.86 - 6.6798 = 256.1802 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(FirstIndex) = CSng(262.86 - 0.66798 * FourthInput - 0.0068521 * FourthInput ^ ThirdIndex - 0.00010526 * FourthInput ^ FourthIndex - 1.6342E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(247.99 - 0.79252 * FourthInput - 0.0094555 * FourthInput ^ ThirdIndex - 0.0001723 * FourthInput ^ FourthIndex - 2.6726E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(233.32 - 0.92444 * FourthInput - 0.012523 * FourthInput ^ ThirdIndex - 0.00028864 * FourthInput ^ FourthIndex - 5.6293E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(218.98 - 1.0609 * FourthInput - 0.016372 * FourthInput ^ ThirdIndex - 0.00047356 * FourthInput ^ FourthIndex - 1.0576E-05 * FourthInput ^ FifthIndex)
                ' At power 32 this entry has terms up to FourthInput ^ SeventhIndex. At 31 and
                ' below it drops back to SixthIndex.
                _angleBuffer(FifthIndex) = CSng(205.04 - 1.2192 * FourthInput - 0.020311 * FourthInput ^ ThirdIndex - 0.00044435 * FourthInput ^ FourthIndex - 1.7261E-05 * FourthInput ^ FifthIndex - 9.7263E-07 * FourthInput ^ SixthIndex - 2.3313E-08 * FourthInput ^ SeventhIndex)
                ' Worked number: 1.548 - 0.14424 = 1.40376 for the constant and linear parts at
                ' FourthInput = 10.
                _slopeTable(FirstIndex) = CSng(1.548 - 0.014424 * FourthInput - 8.1158E-05 * FourthInput ^ ThirdIndex - 7.661E-07 * FourthInput ^ FourthIndex - 1.6699E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.3195 - 0.014757 * FourthInput - 9.4599E-05 * FourthInput ^ ThirdIndex - 1.3527E-06 * FourthInput ^ FourthIndex - 3.5074E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.1252 - 0.015018 * FourthInput - 8.7928E-05 * FourthInput ^ ThirdIndex - 2.3355E-06 * FourthInput ^ FourthIndex - 8.8016E-08 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.96364 - 0.015098 * FourthInput - 0.00011243 * FourthInput ^ ThirdIndex - 3.8653E-06 * FourthInput ^ FourthIndex - 9.9564E-08 * FourthInput ^ FifthIndex)
                ' At -1.6446E-08, this entry's highest term is subtracted again, and it stays
                ' subtracted from here down to 25.
                _slopeTable(FifthIndex) = CSng(0.83469 - 0.015391 * FourthInput - 0.00017977 * FourthInput ^ ThirdIndex - 4.066E-06 * FourthInput ^ FourthIndex - 1.6446E-08 * FourthInput ^ FifthIndex)
                ' At +2.0234E-08, this is the largest added value of this entry's highest term
                ' across powers 35 to 29.
                _rateTable(FirstIndex) = CSng(1.1447 - 0.011678 * FourthInput - 8.1452E-05 * FourthInput ^ ThirdIndex - 6.8393E-07 * FourthInput ^ FourthIndex + 2.0234E-08 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(0.98084 - 0.011876 * FourthInput - 6.9125E-05 * FourthInput ^ ThirdIndex - 1.5762E-06 * FourthInput ^ FourthIndex - 6.4903E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.84424 - 0.012255 * FourthInput - 9.0377E-05 * FourthInput ^ ThirdIndex - 1.5276E-06 * FourthInput ^ FourthIndex - 3.2067E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.73112 - 0.012183 * FourthInput - 9.2316E-05 * FourthInput ^ ThirdIndex - 3.616E-06 * FourthInput ^ FourthIndex - 1.1756E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.63649 - 0.012315 * FourthInput - 0.00012108 * FourthInput ^ ThirdIndex - 5.0017E-06 * FourthInput ^ FourthIndex - 1.3932E-07 * FourthInput ^ FifthIndex)
                ' The highest term, +7.8152E-09, shrinks on its way to the sign change at 30:
                ' 1.4641E-08 at 33, 7.8152E-09 here, 2.5314E-09 at 31.
                _curveA(FirstIndex) = CSng(0.78672 + 0.00091201 * FourthInput + 3.4751E-05 * FourthInput ^ ThirdIndex + 1.0467E-06 * FourthInput ^ FourthIndex + 7.8152E-09 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.79412 + 0.0018582 * FourthInput + 6.004E-05 * FourthInput ^ ThirdIndex + 2.7213E-06 * FourthInput ^ FourthIndex + 8.7806E-08 * FourthInput ^ FifthIndex)
                _curveA(FifthIndex) = CSng(0.79344 + 0.0029308 * FourthInput + 0.00016868 * FourthInput ^ ThirdIndex + 8.6306E-06 * FourthInput ^ FourthIndex + 1.8691E-07 * FourthInput ^ FifthIndex)
                _curveB(FirstIndex) = CSng(0.8263 + 0.00099543 * FourthInput + 3.0561E-05 * FourthInput ^ ThirdIndex + 6.0282E-07 * FourthInput ^ FourthIndex + 3.5788E-09 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.83296 + 0.0019626 * FourthInput + 7.5532E-05 * FourthInput ^ ThirdIndex + 2.8313E-06 * FourthInput ^ FourthIndex + 5.9951E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.83099 + 0.03107 = 0.86206 for the constant and linear parts at
                ' FourthInput = 10.
                _curveB(FifthIndex) = CSng(0.83099 + 0.003107 * FourthInput + 0.00018132 * FourthInput ^ ThirdIndex + 1.006E-05 * FourthInput ^ FourthIndex + 2.4116E-07 * FourthInput ^ FifthIndex)
            ' The first angle constant here, 260.77, is 2.09 below power 32's 262.86.
            Case 31
                _angleBuffer(FirstIndex) = CSng(260.77 - 0.67419 * FourthInput - 0.0069872 * FourthInput ^ ThirdIndex - 0.00010906 * FourthInput ^ FourthIndex - 1.7035E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(245.92 - 0.79965 * FourthInput - 0.0096365 * FourthInput ^ ThirdIndex - 0.00017886 * FourthInput ^ FourthIndex - 2.8345E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(231.28 - 0.93238 * FourthInput - 0.012772 * FourthInput ^ ThirdIndex - 0.00030037 * FourthInput ^ FourthIndex - 5.9358E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(216.98 - 1.0694 * FourthInput - 0.016699 * FourthInput ^ ThirdIndex - 0.00049505 * FourthInput ^ FourthIndex - 1.1218E-05 * FourthInput ^ FifthIndex)
                ' This entry is back to six terms after power 32's seven. Its FifthIndex
                ' coefficient, -2.9382E-05, is larger in size than both 32's -1.7261E-05 and 33's
                ' -2.5328E-05, so a coefficient does not always move one way from power to power.
                _angleBuffer(FifthIndex) = CSng(203.07 - 1.2243 * FourthInput - 0.019492 * FourthInput ^ ThirdIndex - 0.00054917 * FourthInput ^ FourthIndex - 2.9382E-05 * FourthInput ^ FifthIndex - 7.6023E-07 * FourthInput ^ SixthIndex)
                ' Worked number: 1.5367 - 0.14467 = 1.39203 for the constant and linear parts at
                ' FourthInput = 10.
                _slopeTable(FirstIndex) = CSng(1.5367 - 0.014467 * FourthInput - 7.8157E-05 * FourthInput ^ ThirdIndex - 9.7187E-07 * FourthInput ^ FourthIndex - 2.9216E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.3096 - 0.014869 * FourthInput - 9.6422E-05 * FourthInput ^ ThirdIndex - 1.2933E-06 * FourthInput ^ FourthIndex - 3.3026E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.1165 - 0.015088 * FourthInput - 8.5999E-05 * FourthInput ^ ThirdIndex - 2.5035E-06 * FourthInput ^ FourthIndex - 1.0368E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.95622 - 0.015172 * FourthInput - 0.00011637 * FourthInput ^ ThirdIndex - 3.9778E-06 * FourthInput ^ FourthIndex - 1.002E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.82764 - 0.015436 * FourthInput - 0.00017752 * FourthInput ^ ThirdIndex - 4.4545E-06 * FourthInput ^ FourthIndex - 3.9572E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 1.1377 - 0.11741 = 1.02029 for the constant and linear parts at
                ' FourthInput = 10.
                _rateTable(FirstIndex) = CSng(1.1377 - 0.011741 * FourthInput - 8.2575E-05 * FourthInput ^ ThirdIndex - 6.9054E-07 * FourthInput ^ FourthIndex + 1.9574E-08 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(0.97489 - 0.011946 * FourthInput - 7.2729E-05 * FourthInput ^ ThirdIndex - 1.5725E-06 * FourthInput ^ FourthIndex - 5.8234E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.83891 - 0.012318 * FourthInput - 9.2906E-05 * FourthInput ^ ThirdIndex - 1.609E-06 * FourthInput ^ FourthIndex - 3.1384E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.72633 - 0.012271 * FourthInput - 9.5151E-05 * FourthInput ^ ThirdIndex - 3.6851E-06 * FourthInput ^ FourthIndex - 1.1926E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.63221 - 0.012376 * FourthInput - 0.00012316 * FourthInput ^ ThirdIndex - 5.2888E-06 * FourthInput ^ FourthIndex - 1.4957E-07 * FourthInput ^ FifthIndex)
                ' At +2.5314E-09, this is the last added highest term for this entry. At 30 it is
                ' -1.2E-09.
                _curveA(FirstIndex) = CSng(0.78528 + 0.00094086 * FourthInput + 3.5607E-05 * FourthInput ^ ThirdIndex + 9.1862E-07 * FourthInput ^ FourthIndex + 2.5314E-09 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.7923 + 0.0018866 * FourthInput + 6.2398E-05 * FourthInput ^ ThirdIndex + 2.8149E-06 * FourthInput ^ FourthIndex + 8.9445E-08 * FourthInput ^ FifthIndex)
                _curveA(FifthIndex) = CSng(0.79101 + 0.0029324 * FourthInput + 0.00017322 * FourthInput ^ ThirdIndex + 9.3026E-06 * FourthInput ^ FourthIndex + 2.0931E-07 * FourthInput ^ FifthIndex)
                _curveB(FirstIndex) = CSng(0.82467 + 0.001011 * FourthInput + 3.1436E-05 * FourthInput ^ ThirdIndex + 6.1889E-07 * FourthInput ^ FourthIndex + 3.6732E-09 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.83092 + 0.0019819 * FourthInput + 7.8009E-05 * FourthInput ^ ThirdIndex + 2.9786E-06 * FourthInput ^ FourthIndex + 6.3065E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.82835 + 0.031149 = 0.859499 for the constant and linear parts
                ' at FourthInput = 10.
                _curveB(FifthIndex) = CSng(0.82835 + 0.0031149 * FourthInput + 0.00018668 * FourthInput ^ ThirdIndex + 1.073E-05 * FourthInput ^ FourthIndex + 2.6275E-07 * FourthInput ^ FifthIndex)
            ' The first angle constant here, 258.66, is 2.11 below power 31's 260.77.
            Case 30
                _angleBuffer(FirstIndex) = CSng(258.66 - 0.6805 * FourthInput - 0.0071279 * FourthInput ^ ThirdIndex - 0.00011302 * FourthInput ^ FourthIndex - 1.7719E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(243.84 - 0.80686 * FourthInput - 0.0098211 * FourthInput ^ ThirdIndex - 0.00018582 * FourthInput ^ FourthIndex - 3.0111E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(229.23 - 0.94044 * FourthInput - 0.013028 * FourthInput ^ ThirdIndex - 0.00031269 * FourthInput ^ FourthIndex - 6.2604E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(214.97 - 1.078 * FourthInput - 0.017034 * FourthInput ^ ThirdIndex - 0.00051782 * FourthInput ^ FourthIndex - 1.1906E-05 * FourthInput ^ FifthIndex)
                ' Worked number: 201.1 - 12.345 = 188.755 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(FifthIndex) = CSng(201.1 - 1.2345 * FourthInput - 0.019732 * FourthInput ^ ThirdIndex - 0.00056717 * FourthInput ^ FourthIndex - 3.1683E-05 * FourthInput ^ FifthIndex - 8.3393E-07 * FourthInput ^ SixthIndex)
                ' Worked number: 1.5254 - 0.14511 = 1.38029 for the constant and linear parts at
                ' FourthInput = 10.
                _slopeTable(FirstIndex) = CSng(1.5254 - 0.014511 * FourthInput - 7.4619E-05 * FourthInput ^ ThirdIndex - 1.1789E-06 * FourthInput ^ FourthIndex - 4.3309E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.2997 - 0.014979 * FourthInput - 9.8065E-05 * FourthInput ^ ThirdIndex - 1.2563E-06 * FourthInput ^ FourthIndex - 3.1411E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.1078 - 0.01516 * FourthInput - 8.5321E-05 * FourthInput ^ ThirdIndex - 2.6713E-06 * FourthInput ^ FourthIndex - 1.1643E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.9488 - 0.015253 * FourthInput - 0.00012027 * FourthInput ^ ThirdIndex - 4.0706E-06 * FourthInput ^ FourthIndex - 1.0125E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.82041 - 0.015473 * FourthInput - 0.00017351 * FourthInput ^ ThirdIndex - 4.9036E-06 * FourthInput ^ FourthIndex - 6.8299E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 1.1307 - 0.11798 = 1.01272 for the constant and linear parts at
                ' FourthInput = 10.
                _rateTable(FirstIndex) = CSng(1.1307 - 0.011798 * FourthInput - 8.2601E-05 * FourthInput ^ ThirdIndex - 7.2848E-07 * FourthInput ^ FourthIndex + 1.5637E-08 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(0.96896 - 0.012024 * FourthInput - 7.701E-05 * FourthInput ^ ThirdIndex - 1.5417E-06 * FourthInput ^ FourthIndex - 4.9151E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.83362 - 0.012376 * FourthInput - 9.5607E-05 * FourthInput ^ ThirdIndex - 1.7137E-06 * FourthInput ^ FourthIndex - 3.1102E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.72153 - 0.012364 * FourthInput - 9.8561E-05 * FourthInput ^ ThirdIndex - 3.7456E-06 * FourthInput ^ FourthIndex - 1.1982E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.62792 - 0.01244 * FourthInput - 0.00012564 * FourthInput ^ ThirdIndex - 5.5873E-06 * FourthInput ^ FourthIndex - 1.5944E-07 * FourthInput ^ FifthIndex)
                ' The highest _curveA(FirstIndex) term is subtracted from power 30 down to 26, and
                ' added at 31 and above.
                _curveA(FirstIndex) = CSng(0.78382 + 0.00096766 * FourthInput + 3.588E-05 * FourthInput ^ ThirdIndex + 7.9893E-07 * FourthInput ^ FourthIndex - 1.2E-09 * FourthInput ^ FifthIndex)
                ' Worked number: 0.7904 + 0.019167 = 0.809567 at FourthInput = 10. With the
                ' FifthIndex entry's 0.78849 + 0.029348 = 0.817838, the averaged FourthIndex
                ' entry's constant and linear parts come to (0.809567 + 0.817838) * 0.5 =
                ' 0.8137025.
                _curveA(ThirdIndex) = CSng(0.7904 + 0.0019167 * FourthInput + 6.544E-05 * FourthInput ^ ThirdIndex + 2.8904E-06 * FourthInput ^ FourthIndex + 8.8672E-08 * FourthInput ^ FifthIndex)
                _curveA(FifthIndex) = CSng(0.78849 + 0.0029348 * FourthInput + 0.00017788 * FourthInput ^ ThirdIndex + 1.0006E-05 * FourthInput ^ FourthIndex + 2.3321E-07 * FourthInput ^ FifthIndex)
                _curveB(FirstIndex) = CSng(0.82299 + 0.0010258 * FourthInput + 3.2215E-05 * FourthInput ^ ThirdIndex + 6.443E-07 * FourthInput ^ FourthIndex + 4.2804E-09 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.82881 + 0.002001 * FourthInput + 8.0695E-05 * FourthInput ^ ThirdIndex + 3.1307E-06 * FourthInput ^ FourthIndex + 6.5902E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.82563 + 0.031211 = 0.856841 for the constant and linear parts
                ' at FourthInput = 10.
                _curveB(FifthIndex) = CSng(0.82563 + 0.0031211 * FourthInput + 0.00019214 * FourthInput ^ ThirdIndex + 1.1449E-05 * FourthInput ^ FourthIndex + 2.8652E-07 * FourthInput ^ FifthIndex)
            ' The first angle constant here, 256.54, is 2.12 below power 30's 258.66.
            Case 29
                _angleBuffer(FirstIndex) = CSng(256.54 - 0.68689 * FourthInput - 0.0072743 * FourthInput ^ ThirdIndex - 0.00011716 * FourthInput ^ FourthIndex - 1.8396E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(241.75 - 0.81416 * FourthInput - 0.010009 * FourthInput ^ ThirdIndex - 0.00019317 * FourthInput ^ FourthIndex - 3.202E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(227.17 - 0.94862 * FourthInput - 0.013291 * FourthInput ^ ThirdIndex - 0.00032559 * FourthInput ^ FourthIndex - 6.6049E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(212.94 - 1.0866 * FourthInput - 0.017379 * FourthInput ^ ThirdIndex - 0.00054187 * FourthInput ^ FourthIndex - 1.2639E-05 * FourthInput ^ FifthIndex)
                ' Worked number: 199.11 - 12.449 = 186.661 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(FifthIndex) = CSng(199.11 - 1.2449 * FourthInput - 0.019968 * FourthInput ^ ThirdIndex - 0.00058586 * FourthInput ^ FourthIndex - 3.4165E-05 * FourthInput ^ FifthIndex - 9.1394E-07 * FourthInput ^ SixthIndex)
                _slopeTable(FirstIndex) = CSng(1.5141 - 0.014558 * FourthInput - 7.0546E-05 * FourthInput ^ ThirdIndex - 1.3873E-06 * FourthInput ^ FourthIndex - 5.8968E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.2896 - 0.015087 * FourthInput - 9.953E-05 * FourthInput ^ ThirdIndex - 1.2414E-06 * FourthInput ^ FourthIndex - 3.0225E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.0991 - 0.015233 * FourthInput - 8.5896E-05 * FourthInput ^ ThirdIndex - 2.8388E-06 * FourthInput ^ FourthIndex - 1.2626E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.94139 - 0.015342 * FourthInput - 0.00012413 * FourthInput ^ ThirdIndex - 4.144E-06 * FourthInput ^ FourthIndex - 1.0271E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.81299 - 0.015502 * FourthInput - 0.00016775 * FourthInput ^ ThirdIndex - 5.4132E-06 * FourthInput ^ FourthIndex - 1.0263E-07 * FourthInput ^ FifthIndex)
                ' At +8.4214E-09, this is the last added highest term of this entry before power
                ' 28 turns it to -2.0714E-09.
                _rateTable(FirstIndex) = CSng(1.1236 - 0.011848 * FourthInput - 8.1527E-05 * FourthInput ^ ThirdIndex - 7.9772E-07 * FourthInput ^ FourthIndex + 8.4214E-09 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(0.96306 - 0.01211 * FourthInput - 8.1969E-05 * FourthInput ^ ThirdIndex - 1.4839E-06 * FourthInput ^ FourthIndex - 3.7656E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.82836 - 0.012429 * FourthInput - 9.8483E-05 * FourthInput ^ ThirdIndex - 1.8415E-06 * FourthInput ^ FourthIndex - 3.1216E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.71673 - 0.012462 * FourthInput - 0.00010255 * FourthInput ^ ThirdIndex - 3.7975E-06 * FourthInput ^ FourthIndex - 1.1923E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.62362 - 0.012508 * FourthInput - 0.00012852 * FourthInput ^ ThirdIndex - 5.8972E-06 * FourthInput ^ FourthIndex - 1.6893E-07 * FourthInput ^ FifthIndex)
                ' Worked number: 0.78234 + 0.0099241 = 0.7922641 for the constant and linear parts
                ' at FourthInput = 10.
                _curveA(FirstIndex) = CSng(0.78234 + 0.00099241 * FourthInput + 3.5572E-05 * FourthInput ^ ThirdIndex + 6.8758E-07 * FourthInput ^ FourthIndex - 3.3824E-09 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.78842 + 0.0019485 * FourthInput + 6.9167E-05 * FourthInput ^ ThirdIndex + 2.9478E-06 * FourthInput ^ FourthIndex + 8.5484E-08 * FourthInput ^ FifthIndex)
                ' From power 29 down, the FifthIndex entries of both curves have seven terms, up
                ' to FourthInput ^ SeventhIndex. The averaged FourthIndex entry then mixes this
                ' seven-term polynomial with the five-term ThirdIndex one.
                _curveA(FifthIndex) = CSng(0.78651 + 0.003046 * FourthInput + 0.00014998 * FourthInput ^ ThirdIndex + 7.7792E-06 * FourthInput ^ FourthIndex + 4.2188E-07 * FourthInput ^ FifthIndex + 1.6265E-08 * FourthInput ^ SixthIndex + 2.5907E-10 * FourthInput ^ SeventhIndex)
                ' Worked number: 0.82128 + 0.010398 = 0.831678 for the constant and linear parts
                ' at FourthInput = 10.
                _curveB(FirstIndex) = CSng(0.82128 + 0.0010398 * FourthInput + 3.2899E-05 * FourthInput ^ ThirdIndex + 6.7892E-07 * FourthInput ^ FourthIndex + 5.3956E-09 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.82663 + 0.0020201 * FourthInput + 8.3588E-05 * FourthInput ^ ThirdIndex + 3.2873E-06 * FourthInput ^ FourthIndex + 6.8457E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.82369 + 0.033234 = 0.856924 at FourthInput = 10. Its linear
                ' coefficient of 0.0033234 is 0.0002023 above power 30's 0.0031211, a far larger
                ' step than 31 to 30 (0.0000062), at the power where this entry gains its two
                ' extra terms.
                _curveB(FifthIndex) = CSng(0.82369 + 0.0033234 * FourthInput + 0.00015373 * FourthInput ^ ThirdIndex + 6.8756E-06 * FourthInput ^ FourthIndex + 4.9585E-07 * FourthInput ^ FifthIndex + 2.8571E-08 * FourthInput ^ SixthIndex + 6.2045E-10 * FourthInput ^ SeventhIndex)
            ' The first angle constant here, 254.4, is 2.14 below power 29's 256.54.
            Case 28
                _angleBuffer(FirstIndex) = CSng(254.4 - 0.69338 * FourthInput - 0.0074265 * FourthInput ^ ThirdIndex - 0.00012144 * FourthInput ^ FourthIndex - 1.9049E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(239.63 - 0.82154 * FourthInput - 0.010202 * FourthInput ^ ThirdIndex - 0.00020093 * FourthInput ^ FourthIndex - 3.4074E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(225.09 - 0.95692 * FourthInput - 0.013561 * FourthInput ^ ThirdIndex - 0.00033908 * FourthInput ^ FourthIndex - 6.9688E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(FourthIndex) = CSng(210.9 - 1.0954 * FourthInput - 0.017732 * FourthInput ^ ThirdIndex - 0.00056719 * FourthInput ^ FourthIndex - 1.3416E-05 * FourthInput ^ FifthIndex)
                ' Worked number: 197.11 - 12.553 = 184.557 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(FifthIndex) = CSng(197.11 - 1.2553 * FourthInput - 0.020198 * FourthInput ^ ThirdIndex - 0.00060517 * FourthInput ^ FourthIndex - 3.6832E-05 * FourthInput ^ FifthIndex - 1.0004E-06 * FourthInput ^ SixthIndex)
                _slopeTable(FirstIndex) = CSng(1.5028 - 0.014606 * FourthInput - 6.5937E-05 * FourthInput ^ ThirdIndex - 1.5969E-06 * FourthInput ^ FourthIndex - 7.6201E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.2795 - 0.015194 * FourthInput - 0.00010081 * FourthInput ^ ThirdIndex - 1.2489E-06 * FourthInput ^ FourthIndex - 2.9475E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.0904 - 0.015308 * FourthInput - 8.7721E-05 * FourthInput ^ ThirdIndex - 3.0061E-06 * FourthInput ^ FourthIndex - 1.3318E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.93398 - 0.015439 * FourthInput - 0.00012797 * FourthInput ^ ThirdIndex - 4.1978E-06 * FourthInput ^ FourthIndex - 1.0457E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.80538 - 0.015523 * FourthInput - 0.00016022 * FourthInput ^ ThirdIndex - 5.9835E-06 * FourthInput ^ FourthIndex - 1.4255E-07 * FourthInput ^ FifthIndex)
                ' At -2.0714E-09, this entry's highest term is subtracted again, and it stays
                ' subtracted from here down to 25.
                _rateTable(FirstIndex) = CSng(1.1164 - 0.011892 * FourthInput - 7.9356E-05 * FourthInput ^ ThirdIndex - 8.9827E-07 * FourthInput ^ FourthIndex - 2.0714E-09 * FourthInput ^ FifthIndex)
                _rateTable(SecondIndex) = CSng(0.95718 - 0.012202 * FourthInput - 8.7605E-05 * FourthInput ^ ThirdIndex - 1.399E-06 * FourthInput ^ FourthIndex - 2.3748E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.82315 - 0.012477 * FourthInput - 0.00010153 * FourthInput ^ ThirdIndex - 1.9924E-06 * FourthInput ^ FourthIndex - 3.1728E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.71191 - 0.012565 * FourthInput - 0.00010711 * FourthInput ^ ThirdIndex - 3.8406E-06 * FourthInput ^ FourthIndex - 1.1749E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.6193 - 0.012579 * FourthInput - 0.00013181 * FourthInput ^ ThirdIndex - 6.2185E-06 * FourthInput ^ FourthIndex - 1.7805E-07 * FourthInput ^ FifthIndex)
                ' Worked number: 0.78084 + 0.010151 = 0.790991 for the constant and linear parts
                ' at FourthInput = 10.
                _curveA(FirstIndex) = CSng(0.78084 + 0.0010151 * FourthInput + 3.4682E-05 * FourthInput ^ ThirdIndex + 5.8445E-07 * FourthInput ^ FourthIndex - 4.0176E-09 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.78637 + 0.0019819 * FourthInput + 7.3577E-05 * FourthInput ^ ThirdIndex + 2.987E-06 * FourthInput ^ FourthIndex + 7.9883E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.78402 + 0.030853 = 0.814873 for the constant and linear parts
                ' at FourthInput = 10.
                _curveA(FifthIndex) = CSng(0.78402 + 0.0030853 * FourthInput + 0.00014433 * FourthInput ^ ThirdIndex + 7.5794E-06 * FourthInput ^ FourthIndex + 5.0115E-07 * FourthInput ^ FifthIndex + 2.1569E-08 * FourthInput ^ SixthIndex + 3.4497E-10 * FourthInput ^ SeventhIndex)
                _curveB(FirstIndex) = CSng(0.81953 + 0.0010532 * FourthInput + 3.3488E-05 * FourthInput ^ ThirdIndex + 7.228E-07 * FourthInput ^ FourthIndex + 7.0209E-09 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.82439 + 0.0020389 * FourthInput + 8.6689E-05 * FourthInput ^ ThirdIndex + 3.4486E-06 * FourthInput ^ FourthIndex + 7.0738E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.82091 + 0.033495 = 0.854405 for the constant and linear parts
                ' at FourthInput = 10.
                _curveB(FifthIndex) = CSng(0.82091 + 0.0033495 * FourthInput + 0.00015482 * FourthInput ^ ThirdIndex + 7.0707E-06 * FourthInput ^ FourthIndex + 5.411E-07 * FourthInput ^ FifthIndex + 3.1875E-08 * FourthInput ^ SixthIndex + 6.9873E-10 * FourthInput ^ SeventhIndex)
            ' The first angle constant here, 252.25, is 2.15 below power 28's 254.4.
            Case 27
                _angleBuffer(FirstIndex) = CSng(252.25 - 0.69994 * FourthInput - 0.0075835 * FourthInput ^ ThirdIndex - 0.00012595 * FourthInput ^ FourthIndex - 1.9732E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(237.5 - 0.82901 * FourthInput - 0.010397 * FourthInput ^ ThirdIndex - 0.00020907 * FourthInput ^ FourthIndex - 3.6273E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(222.99 - 0.96533 * FourthInput - 0.013837 * FourthInput ^ ThirdIndex - 0.00035316 * FourthInput ^ FourthIndex - 7.3516E-06 * FourthInput ^ FifthIndex)
                ' At powers 27 and 26 the FourthIndex angle also gains a FourthInput ^ SixthIndex
                ' term. At 25 it returns to five terms.
                _angleBuffer(FourthIndex) = CSng(208.82 - 1.1167 * FourthInput - 0.017005 * FourthInput ^ ThirdIndex - 0.00042431 * FourthInput ^ FourthIndex - 1.8779E-05 * FourthInput ^ FifthIndex - 4.5399E-07 * FourthInput ^ SixthIndex)
                _angleBuffer(FifthIndex) = CSng(195.1 - 1.266 * FourthInput - 0.020424 * FourthInput ^ ThirdIndex - 0.00062524 * FourthInput ^ FourthIndex - 3.9677E-05 * FourthInput ^ FifthIndex - 1.093E-06 * FourthInput ^ SixthIndex)
                _slopeTable(FirstIndex) = CSng(1.4915 - 0.014656 * FourthInput - 6.0791E-05 * FourthInput ^ ThirdIndex - 1.8077E-06 * FourthInput ^ FourthIndex - 9.5005E-08 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.2694 - 0.0153 * FourthInput - 0.00010192 * FourthInput ^ ThirdIndex - 1.2786E-06 * FourthInput ^ FourthIndex - 2.9155E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.0818 - 0.015384 * FourthInput - 9.0798E-05 * FourthInput ^ ThirdIndex - 3.1731E-06 * FourthInput ^ FourthIndex - 1.3718E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.92658 - 0.015543 * FourthInput - 0.00013177 * FourthInput ^ ThirdIndex - 4.232E-06 * FourthInput ^ FourthIndex - 1.0685E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.79757 - 0.015537 * FourthInput - 0.00015093 * FourthInput ^ ThirdIndex - 6.6143E-06 * FourthInput ^ FourthIndex - 1.8808E-07 * FourthInput ^ FifthIndex)
                ' Worked number: 1.1092 - 0.11929 = 0.98991 for the constant and linear parts at
                ' FourthInput = 10.
                _rateTable(FirstIndex) = CSng(1.1092 - 0.011929 * FourthInput - 7.6086E-05 * FourthInput ^ ThirdIndex - 1.0302E-06 * FourthInput ^ FourthIndex - 1.5843E-08 * FourthInput ^ FifthIndex)
                ' At -7.4262E-09, this is the last subtracted highest term for this entry. At 26
                ' and 25 it is added.
                _rateTable(SecondIndex) = CSng(0.95133 - 0.012302 * FourthInput - 9.3919E-05 * FourthInput ^ ThirdIndex - 1.287E-06 * FourthInput ^ FourthIndex - 7.4262E-09 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.81797 - 0.01252 * FourthInput - 0.00010476 * FourthInput ^ ThirdIndex - 2.1665E-06 * FourthInput ^ FourthIndex - 3.264E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.70708 - 0.012674 * FourthInput - 0.00011224 * FourthInput ^ ThirdIndex - 3.8752E-06 * FourthInput ^ FourthIndex - 1.146E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.61498 - 0.012654 * FourthInput - 0.0001355 * FourthInput ^ ThirdIndex - 6.5511E-06 * FourthInput ^ FourthIndex - 1.8679E-07 * FourthInput ^ FifthIndex)
                _curveA(FirstIndex) = CSng(0.77931 + 0.0010358 * FourthInput + 3.3213E-05 * FourthInput ^ ThirdIndex + 4.8958E-07 * FourthInput ^ FourthIndex - 3.1086E-09 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.78424 + 0.0020171 * FourthInput + 7.8671E-05 * FourthInput ^ ThirdIndex + 3.0083E-06 * FourthInput ^ FourthIndex + 7.187E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.78148 + 0.031301 = 0.812781 for the constant and linear parts
                ' at FourthInput = 10.
                _curveA(FifthIndex) = CSng(0.78148 + 0.0031301 * FourthInput + 0.0001372 * FourthInput ^ ThirdIndex + 7.2806E-06 * FourthInput ^ FourthIndex + 5.9024E-07 * FourthInput ^ FifthIndex + 2.7601E-08 * FourthInput ^ SixthIndex + 4.4081E-10 * FourthInput ^ SeventhIndex)
                _curveB(FirstIndex) = CSng(0.81774 + 0.0010658 * FourthInput + 3.3981E-05 * FourthInput ^ ThirdIndex + 7.7598E-07 * FourthInput ^ FourthIndex + 9.156E-09 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.82207 + 0.0020577 * FourthInput + 8.9997E-05 * FourthInput ^ ThirdIndex + 3.6146E-06 * FourthInput ^ FourthIndex + 7.2743E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.81806 + 0.033755 = 0.851815 for the constant and linear parts
                ' at FourthInput = 10.
                _curveB(FifthIndex) = CSng(0.81806 + 0.0033755 * FourthInput + 0.00015563 * FourthInput ^ ThirdIndex + 7.2766E-06 * FourthInput ^ FourthIndex + 5.9025E-07 * FourthInput ^ FifthIndex + 3.5387E-08 * FourthInput ^ SixthIndex + 7.8096E-10 * FourthInput ^ SeventhIndex)
            ' The first angle constant here, 250.08, is 2.17 below power 27's 252.25.
            Case 26
                ' The FourthIndex coefficient is written with more digits than its neighbours, but
                ' it is an ordinary Double literal and its term is computed like every other.
                ' Worked number: 250.08 - 7.0661 = 243.0139 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(FirstIndex) = CSng(250.08 - 0.70661 * FourthInput - 0.0077469 * FourthInput ^ ThirdIndex - 0.00013057999999999999 * FourthInput ^ FourthIndex - 2.0381E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(235.36 - 0.83656 * FourthInput - 0.010597 * FourthInput ^ ThirdIndex - 0.00021762 * FourthInput ^ FourthIndex - 3.8622E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(220.88 - 0.97386 * FourthInput - 0.01412 * FourthInput ^ ThirdIndex - 0.00036785 * FourthInput ^ FourthIndex - 7.7546E-06 * FourthInput ^ FifthIndex)
                ' Worked number: 206.75 - 11.265 = 195.485 for the constant and linear parts at
                ' FourthInput = 10, which is 2.168 below power 27's 208.82 - 11.167 = 197.653.
                _angleBuffer(FourthIndex) = CSng(206.75 - 1.1265 * FourthInput - 0.017298 * FourthInput ^ ThirdIndex - 0.00043997 * FourthInput ^ FourthIndex - 1.9975E-05 * FourthInput ^ FifthIndex - 4.8672E-07 * FourthInput ^ SixthIndex)
                _angleBuffer(FifthIndex) = CSng(193.07 - 1.2767 * FourthInput - 0.020644 * FourthInput ^ ThirdIndex - 0.00064592 * FourthInput ^ FourthIndex - 4.2707E-05 * FourthInput ^ FifthIndex - 1.1921E-06 * FourthInput ^ SixthIndex)
                _slopeTable(FirstIndex) = CSng(1.4801 - 0.014709 * FourthInput - 5.5111E-05 * FourthInput ^ ThirdIndex - 2.0199E-06 * FourthInput ^ FourthIndex - 1.1538E-07 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.2591 - 0.015404 * FourthInput - 0.00010284 * FourthInput ^ ThirdIndex - 1.3306E-06 * FourthInput ^ FourthIndex - 2.9267E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.0732 - 0.015463 * FourthInput - 9.5127E-05 * FourthInput ^ ThirdIndex - 3.34E-06 * FourthInput ^ FourthIndex - 1.3828E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.91918 - 0.015656 * FourthInput - 0.00013553 * FourthInput ^ ThirdIndex - 4.2467E-06 * FourthInput ^ FourthIndex - 1.0954E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.78959 - 0.015542 * FourthInput - 0.00013989 * FourthInput ^ ThirdIndex - 7.3057E-06 * FourthInput ^ FourthIndex - 2.3921E-07 * FourthInput ^ FifthIndex)
                _rateTable(FirstIndex) = CSng(1.1019 - 0.01196 * FourthInput - 7.1716E-05 * FourthInput ^ ThirdIndex - 1.1934E-06 * FourthInput ^ FourthIndex - 3.2894E-08 * FourthInput ^ FifthIndex)
                ' At +1.1298E-08, this is the first power at which this entry's highest term is
                ' added. At 25 it grows to +3.8129E-08.
                _rateTable(SecondIndex) = CSng(0.9455 - 0.012409 * FourthInput - 0.00010091 * FourthInput ^ ThirdIndex - 1.1479E-06 * FourthInput ^ FourthIndex + 1.1298E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.81283 - 0.012559 * FourthInput - 0.00010815 * FourthInput ^ ThirdIndex - 2.3638E-06 * FourthInput ^ FourthIndex - 3.3951E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.70224 - 0.012787 * FourthInput - 0.00011795 * FourthInput ^ ThirdIndex - 3.9011E-06 * FourthInput ^ FourthIndex - 1.1056E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.61064 - 0.012732 * FourthInput - 0.0001396 * FourthInput ^ ThirdIndex - 6.8952E-06 * FourthInput ^ FourthIndex - 1.9515E-07 * FourthInput ^ FifthIndex)
                ' At -6.4693E-10, this is the smallest in size of this entry's highest terms.
                ' Power 25 replaces the five-term form with three terms.
                _curveA(FirstIndex) = CSng(0.77776 + 0.0010545 * FourthInput + 3.116E-05 * FourthInput ^ ThirdIndex + 4.0303E-07 * FourthInput ^ FourthIndex - 6.4693E-10 * FourthInput ^ FifthIndex)
                _curveA(ThirdIndex) = CSng(0.78203 + 0.0020539 * FourthInput + 8.445E-05 * FourthInput ^ ThirdIndex + 3.0113E-06 * FourthInput ^ FourthIndex + 6.1442E-08 * FourthInput ^ FifthIndex)
                _curveA(FifthIndex) = CSng(0.77888 + 0.0031805 * FourthInput + 0.0001286 * FourthInput ^ ThirdIndex + 6.8824E-06 * FourthInput ^ FourthIndex + 6.8915E-07 * FourthInput ^ FifthIndex + 3.4359E-08 * FourthInput ^ SixthIndex + 5.4663E-10 * FourthInput ^ SeventhIndex)
                _curveB(FirstIndex) = CSng(0.8159 + 0.0010777 * FourthInput + 3.4378E-05 * FourthInput ^ ThirdIndex + 8.384E-07 * FourthInput ^ FourthIndex + 1.1802E-08 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.81968 + 0.0020763 * FourthInput + 9.3514E-05 * FourthInput ^ ThirdIndex + 3.7853E-06 * FourthInput ^ FourthIndex + 7.4469E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.81514 + 0.034013 = 0.849153 for the constant and linear parts
                ' at FourthInput = 10.
                _curveB(FifthIndex) = CSng(0.81514 + 0.0034013 * FourthInput + 0.00015616 * FourthInput ^ ThirdIndex + 7.4935E-06 * FourthInput ^ FourthIndex + 6.4331E-07 * FourthInput ^ FifthIndex + 3.9108E-08 * FourthInput ^ SixthIndex + 8.6711E-10 * FourthInput ^ SeventhIndex)
            ' Case 25 is the last clause. Its first angle constant, 247.89, is 2.19 below power
            ' 26's 250.08 and 31.1 below power 40's 278.99.
            Case 25
                _angleBuffer(FirstIndex) = CSng(247.89 - 0.71344 * FourthInput - 0.0079354 * FourthInput ^ ThirdIndex - 0.00013449 * FourthInput ^ FourthIndex - 2.0375E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(SecondIndex) = CSng(233.2 - 0.84409 * FourthInput - 0.010749 * FourthInput ^ ThirdIndex - 0.00022762 * FourthInput ^ FourthIndex - 4.2739E-06 * FourthInput ^ FifthIndex)
                _angleBuffer(ThirdIndex) = CSng(218.76 - 0.98224 * FourthInput - 0.014406 * FourthInput ^ ThirdIndex - 0.00038349 * FourthInput ^ FourthIndex - 8.1836E-06 * FourthInput ^ FifthIndex)
                ' Worked number: 204.69 - 11.22 = 193.47 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(FourthIndex) = CSng(204.69 - 1.122 * FourthInput - 0.018859 * FourthInput ^ ThirdIndex - 0.00065148 * FourthInput ^ FourthIndex - 1.6008E-05 * FourthInput ^ FifthIndex)
                ' Worked number: 191.02 - 12.879 = 178.141 for the constant and linear parts at
                ' FourthInput = 10.
                _angleBuffer(FifthIndex) = CSng(191.02 - 1.2879 * FourthInput - 0.020808 * FourthInput ^ ThirdIndex - 0.00066114 * FourthInput ^ FourthIndex - 4.6226E-05 * FourthInput ^ FifthIndex - 1.3196E-06 * FourthInput ^ SixthIndex)
                _slopeTable(FirstIndex) = CSng(1.4688 - 0.01475 * FourthInput - 5.4232E-05 * FourthInput ^ ThirdIndex - 2.2278E-06 * FourthInput ^ FourthIndex - 1.2065E-07 * FourthInput ^ FifthIndex)
                _slopeTable(SecondIndex) = CSng(1.2484 - 0.015513 * FourthInput - 0.00010136 * FourthInput ^ ThirdIndex - 1.2687E-06 * FourthInput ^ FourthIndex - 2.9594E-08 * FourthInput ^ FifthIndex)
                _slopeTable(ThirdIndex) = CSng(1.065 - 0.015543 * FourthInput - 0.0001016 * FourthInput ^ ThirdIndex - 3.4935E-06 * FourthInput ^ FourthIndex - 1.3544E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FourthIndex) = CSng(0.91165 - 0.01578 * FourthInput - 0.00014126 * FourthInput ^ ThirdIndex - 4.2644E-06 * FourthInput ^ FourthIndex - 1.0585E-07 * FourthInput ^ FifthIndex)
                _slopeTable(FifthIndex) = CSng(0.78152 - 0.015565 * FourthInput - 0.00012908 * FourthInput ^ ThirdIndex - 7.9278E-06 * FourthInput ^ FourthIndex - 2.8227E-07 * FourthInput ^ FifthIndex)
                ' Worked number: 1.0945 - 0.11963 = 0.97487 for the constant and linear parts at
                ' FourthInput = 10.
                _rateTable(FirstIndex) = CSng(1.0945 - 0.011963 * FourthInput - 6.3547E-05 * FourthInput ^ ThirdIndex - 1.4736E-06 * FourthInput ^ FourthIndex - 6.317E-08 * FourthInput ^ FifthIndex)
                ' At +3.8129E-08, this entry's highest term is added, as at 26. At every power
                ' from 40 to 27 it is subtracted.
                _rateTable(SecondIndex) = CSng(0.93992 - 0.01252 * FourthInput - 0.00011157 * FourthInput ^ ThirdIndex - 1.0092E-06 * FourthInput ^ FourthIndex + 3.8129E-08 * FourthInput ^ FifthIndex)
                _rateTable(ThirdIndex) = CSng(0.80758 - 0.012582 * FourthInput - 0.00011045 * FourthInput ^ ThirdIndex - 2.674E-06 * FourthInput ^ FourthIndex - 3.9837E-08 * FourthInput ^ FifthIndex)
                _rateTable(FourthIndex) = CSng(0.69731 - 0.012882 * FourthInput - 0.00012289 * FourthInput ^ ThirdIndex - 4.061E-06 * FourthInput ^ FourthIndex - 1.1154E-07 * FourthInput ^ FifthIndex)
                _rateTable(FifthIndex) = CSng(0.60598 - 0.012826 * FourthInput - 0.00014137 * FourthInput ^ ThirdIndex - 7.1599E-06 * FourthInput ^ FourthIndex - 2.0601E-07 * FourthInput ^ FifthIndex)
                ' At power 25 this entry has only three terms, up to FourthInput ^ ThirdIndex,
                ' unlike its neighbours in the same case.
                _curveA(FirstIndex) = CSng(0.7764 + 0.001115 * FourthInput + 2.5839E-05 * FourthInput ^ ThirdIndex)
                ' The averaged SecondIndex entry mixes this five-term polynomial with the
                ' three-term FirstIndex one. Worked number for the constant parts: (0.7764 +
                ' 0.77982) * 0.5 = 0.77811.
                _curveA(ThirdIndex) = CSng(0.77982 + 0.0020934 * FourthInput + 9.1043E-05 * FourthInput ^ ThirdIndex + 2.9279E-06 * FourthInput ^ FourthIndex + 4.3251E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.77645 + 0.032106 = 0.808556 for the constant and linear parts
                ' at FourthInput = 10.
                _curveA(FifthIndex) = CSng(0.77645 + 0.0032106 * FourthInput + 0.0001172 * FourthInput ^ ThirdIndex + 7.1621E-06 * FourthInput ^ FourthIndex + 8.1659E-07 * FourthInput ^ FifthIndex + 3.7601E-08 * FourthInput ^ SixthIndex + 4.973E-10 * FourthInput ^ SeventhIndex)
                _curveB(FirstIndex) = CSng(0.81406 + 0.001089 * FourthInput + 3.4278E-05 * FourthInput ^ ThirdIndex + 9.0418E-07 * FourthInput ^ FourthIndex + 1.5821E-08 * FourthInput ^ FifthIndex)
                _curveB(ThirdIndex) = CSng(0.81725 + 0.0020932 * FourthInput + 9.6939E-05 * FourthInput ^ ThirdIndex + 3.9611E-06 * FourthInput ^ FourthIndex + 7.6259E-08 * FourthInput ^ FifthIndex)
                ' Worked number: 0.81221 + 0.034152 = 0.846362 for the constant and linear parts
                ' at FourthInput = 10, which is 0.032945 below power 40's 0.879307 for the same
                ' entry.
                _curveB(FifthIndex) = CSng(0.81221 + 0.0034152 * FourthInput + 0.00015512 * FourthInput ^ ThirdIndex + 7.962E-06 * FourthInput ^ FourthIndex + 7.1517E-07 * FourthInput ^ FifthIndex + 4.2046E-08 * FourthInput ^ SixthIndex + 9.0422E-10 * FourthInput ^ SeventhIndex)
        End Select

        ' These lines must run after the Select because they read the FirstIndex, ThirdIndex and
        ' FifthIndex values just written. Worked number at power 40: the constant parts average to
        ' (0.79734 + 0.80597) * 0.5 = 0.801655.
        _curveA(SecondIndex) = CSng((_curveA(FirstIndex) + _curveA(ThirdIndex)) * 0.5)
        ' The constant parts at power 40 give (0.80597 + 0.80982) * 0.5 = 0.807895. Because 0.5 is
        ' a Double literal the product is Double, and CSng narrows it back.
        _curveA(FourthIndex) = CSng((_curveA(ThirdIndex) + _curveA(FifthIndex)) * 0.5)
        ' The constant parts at power 40 give (0.83788 + 0.84676) * 0.5 = 0.84232. When Power
        ' matched no case, the fitted entries are unchanged, so these lines reproduce the
        ' midpoints computed from them before.
        _curveB(SecondIndex) = CSng((_curveB(FirstIndex) + _curveB(ThirdIndex)) * 0.5)
        ' Averaging is linear, so each midpoint entry equals the mean of its two neighbouring
        ' polynomials evaluated at the same FourthInput. No separate fit is kept for it.
        _curveB(FourthIndex) = CSng((_curveB(ThirdIndex) + _curveB(FifthIndex)) * 0.5)

        ' Case clauses are tested top to bottom and only the first match runs. Every band
        ' subtracts (_defaultValue - _currentLevel) times a per-entry factor from each angle, and
        ' 0.0015 times the same difference from each slope. All five curve entries must already be
        ' set, including the averaged ones, because the loops read _curveA(i) and _curveB(i) for
        ' every i.
        Select Case _currentLevel
            ' At the default level the difference is zero, so any band would leave the values
            ' unchanged. This case only skips the loop, and it also leaves _interpolated as it
            ' was.
            Case _defaultValue
                'nedělej nic
            Case Is >= _breakpoint1
                ' If _breakpoint1 is the higher bound, this test must stay above the _breakpoint3
                ' test; swapped, levels at or above _breakpoint1 would fall into the blended band.
                ' The loop walks positions 0 to 4, the five entries of each table.
                For i = 0 To 4
                    ' Worked number: with _defaultValue - _currentLevel = 2 and _curveA(i) = 0.8,
                    ' the angle drops by 1.6. A level 2 above the default makes the difference -2
                    ' and raises it by 1.6.
                    _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _curveA(i)
                    ' The slope shift is 0.0015 per level in every band and does not depend on the
                    ' curves. A level 3 below the default lowers each slope by 0.0045.
                    _slopeTable(i) = CSng(_slopeTable(i) - (_defaultValue - _currentLevel) * 0.0015)
                Next
            ' Between _breakpoint3 and _breakpoint1 the per-entry factor is a blend running from
            ' _curveB toward _curveA.
            Case Is >= _breakpoint3
                ' Unlike the other two bands, this loop writes a third array, _interpolated,
                ' before the angle. Each pass must form its blend for position i before the angle
                ' line that uses it.
                For i = 0 To 4
                    ' The blend weight is (_currentLevel - _breakpoint3) * 0.1. At _breakpoint3 it
                    ' is zero, giving _curveB exactly, and 10 levels above it is one, giving
                    ' _curveA. Worked number: 4 levels above, with _curveA 0.85 and _curveB 0.83,
                    ' gives 0.83 + 4 * 0.02 * 0.1 = 0.838. _interpolated is written only in this
                    ' band.
                    _interpolated(i) = CSng(_curveB(i) + (_currentLevel - _breakpoint3) * (_curveA(i) - _curveB(i)) * 0.1)
                    ' This reads the _interpolated(i) written on the line above in the same pass.
                    ' Worked number: with _defaultValue - _currentLevel = -3 and _interpolated(i)
                    ' = 0.838, the angle rises by 2.514.
                    _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _interpolated(i)
                    ' This is the same slope step as in the other two bands; only the angle factor
                    ' depends on the band.
                    _slopeTable(i) = CSng(_slopeTable(i) - (_defaultValue - _currentLevel) * 0.0015)
                Next
            ' Below _breakpoint3 the factor is _curveB alone.
            Case Else
                ' This branch runs when _currentLevel is not _defaultValue and is below both
                ' _breakpoint1 and _breakpoint3. The loop covers the same five positions as the
                ' other bands.
                For i = 0 To 4
                    ' Worked number: with _defaultValue - _currentLevel = 5 and _curveB(i) = 0.84,
                    ' the angle drops by 4.2.
                    _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _curveB(i)
                    ' Worked number: a level 5 below the default lowers each slope by 5 * 0.0015 =
                    ' 0.0075, the same amount the other bands would apply for that difference.
                    _slopeTable(i) = CSng(_slopeTable(i) - (_defaultValue - _currentLevel) * 0.0015)
                Next
        End Select
        ' This call comes last, so it sees the final shifted angle and slope tables alongside the
        ' unshifted rate table.
        Call RunSimulation(FirstIndex)
    End Sub

End Class
End Namespace
