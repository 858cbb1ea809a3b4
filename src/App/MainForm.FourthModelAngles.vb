Namespace App
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Evaluates five fitted curves at FourthInput for the configured level and stores them in
    ''' slots FirstIndex through FifthIndex. Each assignment reads only FourthInput, so their order
    ''' within a case does not matter. If one assignment throws, the earlier slots already hold new
    ''' values and the later ones keep the old.
    ''' </summary>
    Private Sub FillFourthModelAngles()
        ' Only the sixteen whole values 25 through 40 match a Case. Any other setting assigns
        ' nothing, so _fourthModelAngles keeps what it held after the previous call.
        Select Case My.Settings.Power
            ' Every case has the same five target slots, so adding a level means supplying all
            ' five curves. Otherwise some slots would carry values from an earlier level.
            Case 40
                ' In Visual Basic, ^ always yields Double. The whole expression is therefore
                ' evaluated in Double and narrowed to Single when stored, which keeps about seven
                ' significant digits. The 10.0 ^ -6.0 factor only scales the coefficient: 2.572 *
                ' 10^-6 = 0.000002572. Every term after the leading constant is subtracted.
                _fourthModelAngles(FirstIndex) = 249.29 - 0.7054 * FourthInput - 0.0080979 * (FourthInput ^ ThirdIndex) - 0.00014766 * (FourthInput ^ FourthIndex) - 2.572 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' The exponents are whole numbers, so a negative FourthInput still gives a finite
                ' real result rather than NaN. If the exponent fields are positive, a FourthInput
                ' of 0 reduces each curve to its leading constant, here 232.42.
                _fourthModelAngles(SecondIndex) = 232.42 - 0.87867 * FourthInput - 0.01234 * (FourthInput ^ ThirdIndex) - 0.00030009 * (FourthInput ^ FourthIndex) - 5.9467 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' This slot has one more term than its neighbours, raised to SixthIndex. Term
                ' counts differ between slots and between levels, so the rows cannot be edited as
                ' if they shared one form.
                _fourthModelAngles(ThirdIndex) = 215.61 - 1.0834 * FourthInput - 0.016816 * (FourthInput ^ ThirdIndex) - 0.00044295 * (FourthInput ^ FourthIndex) - 0.000021479 * (FourthInput ^ FifthIndex) - 0.0000005324 * (FourthInput ^ SixthIndex)
                ' Here the top coefficient carries a 10.0 ^ -5.0 factor rather than -6.0: 1.3406 *
                ' 10^-5 = 0.000013406, about five times FirstIndex's 0.000002572. The power-of-ten
                ' factor differs between slots, so a coefficient must be copied together with its
                ' factor or the term is off by a power of ten.
                _fourthModelAngles(FourthIndex) = 199.22 - 1.3123 * FourthInput - 0.027057 * (FourthInput ^ ThirdIndex) - 0.00077037 * (FourthInput ^ FourthIndex) - 1.3406 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                ' At level 40 the constants step down 249.29, 232.42, 215.61, 199.22, 183.35, gaps
                ' of 16.87, 16.81, 16.39 and 15.87, so the slots come out in falling order at
                ' FourthInput 0. The linear coefficient climbs from 0.7054 in FirstIndex to 1.5594
                ' in this slot, so through that term the higher slots fall faster as a positive
                ' FourthInput grows.
                _fourthModelAngles(FifthIndex) = 183.35 - 1.5594 * FourthInput - 0.035782 * (FourthInput ^ ThirdIndex) - 0.00093458 * (FourthInput ^ FourthIndex) - 1.3429 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            ' Visual Basic's Select Case does not fall through, so when the setting is 39 only
            ' this block runs and the level 40 rows above are skipped. Level 39 keeps level 40's
            ' layout: five-term rows in every slot except a six-term ThirdIndex row.
            Case 39
                ' Leading constants fall by roughly two per level; for this slot they go from
                ' 249.29 at 40 to 247.38 here, a drop of 1.91. A constant that breaks this trend
                ' is the quickest sign of a misplaced row.
                _fourthModelAngles(FirstIndex) = 247.38 - 0.71203 * FourthInput - 0.0082551 * (FourthInput ^ ThirdIndex) - 0.00015208 * (FourthInput ^ FourthIndex) - 2.654 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' From level 40 to here every coefficient in this slot grows, the top one from
                ' 5.9467 * 10^-6 to 6.2301 * 10^-6, while the constant drops by 1.88. For any
                ' positive FourthInput every power is positive, so level 39 gives a lower
                ' SecondIndex value than level 40.
                _fourthModelAngles(SecondIndex) = 230.54 - 0.88646 * FourthInput - 0.012575 * (FourthInput ^ ThirdIndex) - 0.00031073 * (FourthInput ^ FourthIndex) - 6.2301 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' The sixth-term coefficient 0.00000055358 is 5.5358 * 10^-7 written out in full.
                ' One zero more or less scales the term tenfold, so count the zeros against level
                ' 40's 0.0000005324, which is 5.324 * 10^-7.
                _fourthModelAngles(ThirdIndex) = 213.77 - 1.093 * FourthInput - 0.017144 * (FourthInput ^ ThirdIndex) - 0.00045627 * (FourthInput ^ FourthIndex) - 0.000022242 * (FourthInput ^ FifthIndex) - 0.00000055358 * (FourthInput ^ SixthIndex)
                ' At FourthInput = 1 every power is 1, whatever the exponent fields hold, so a row
                ' reduces to its constant minus its coefficients: 197.42 - 1.3237 - 0.02762 -
                ' 0.00079476 - 0.000013898 ≈ 196.0679. Evaluating at 1 this way is a quick check
                ' on an edited row.
                _fourthModelAngles(FourthIndex) = 197.42 - 1.3237 * FourthInput - 0.02762 * (FourthInput ^ ThirdIndex) - 0.00079476 * (FourthInput ^ FourthIndex) - 1.3898 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                ' The same check on this row gives 181.61 - 1.5723 - 0.036559 - 0.00097176 -
                ' 0.000014216 ≈ 180.0002. That is 16.07 below the FourthIndex row above, although
                ' their constants differ by only 15.81; the rest comes from the larger
                ' coefficients here.
                _fourthModelAngles(FifthIndex) = 181.61 - 1.5723 * FourthInput - 0.036559 * (FourthInput ^ ThirdIndex) - 0.00097176 * (FourthInput ^ FourthIndex) - 1.4216 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            ' Levels 38 down to 29 repeat the layout of 40 and 39, so edits to those cases change
            ' only numbers. The ThirdIndex row first changes length at 28, and the SecondIndex row
            ' at 26.
            Case 38
                ' ThirdIndex, FourthIndex and FifthIndex act both as slot positions and as
                ' exponents in every row. Renumbering the slots would therefore also change the
                ' power applied in the matching term of all sixteen cases.
                _fourthModelAngles(FirstIndex) = 245.46 - 0.71875 * FourthInput - 0.0084173 * (FourthInput ^ ThirdIndex) - 0.00015698 * (FourthInput ^ FourthIndex) - 2.7517 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' Every operator between terms is a minus and Visual Basic subtracts left to
                ' right, so a row equals its constant less the sum of its terms. A negative
                ' coefficient would make its term add to the result instead.
                _fourthModelAngles(SecondIndex) = 228.64 - 0.8943 * FourthInput - 0.012819 * (FourthInput ^ ThirdIndex) - 0.00032257 * (FourthInput ^ FourthIndex) - 6.5544 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(ThirdIndex) = 211.91 - 1.1027 * FourthInput - 0.017449 * (FourthInput ^ ThirdIndex) - 0.00047034 * (FourthInput ^ FourthIndex) - 0.00002334 * (FourthInput ^ FifthIndex) - 0.00000058656 * (FourthInput ^ SixthIndex)
                _fourthModelAngles(FourthIndex) = 195.61 - 1.3352 * FourthInput - 0.028215 * (FourthInput ^ ThirdIndex) - 0.0008212 * (FourthInput ^ FourthIndex) - 1.4437 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 179.85 - 1.5855 * FourthInput - 0.037361 * (FourthInput ^ ThirdIndex) - 0.0010097 * (FourthInput ^ FourthIndex) - 1.5006 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 37
                _fourthModelAngles(FirstIndex) = 243.52 - 0.72552 * FourthInput - 0.0085856 * (FourthInput ^ ThirdIndex) - 0.00016236 * (FourthInput ^ FourthIndex) - 2.8633 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(SecondIndex) = 226.73 - 0.90223 * FourthInput - 0.013072 * (FourthInput ^ ThirdIndex) - 0.00033555 * (FourthInput ^ FourthIndex) - 6.9181 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(ThirdIndex) = 210.04 - 1.1124 * FourthInput - 0.017731 * (FourthInput ^ ThirdIndex) - 0.00048502 * (FourthInput ^ FourthIndex) - 0.000024771 * (FourthInput ^ FifthIndex) - 0.00000063156 * (FourthInput ^ SixthIndex)
                _fourthModelAngles(FourthIndex) = 193.79 - 1.3469 * FourthInput - 0.028839 * (FourthInput ^ ThirdIndex) - 0.00084977 * (FourthInput ^ FourthIndex) - 1.5029 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 178.09 - 1.599 * FourthInput - 0.038186 * (FourthInput ^ ThirdIndex) - 0.0010479 * (FourthInput ^ FourthIndex) - 1.5783 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 36
                ' The FirstIndex top coefficient grows toward the lower levels: 2.572 at 40,
                ' 2.9891 here and 5.2926 at 25, each times 10^-6. The highest-power term thus
                ' roughly doubles across the sixteen levels, while the constant falls by only
                ' about 12 percent.
                _fourthModelAngles(FirstIndex) = 241.57 - 0.73238 * FourthInput - 0.0087594 * (FourthInput ^ ThirdIndex) - 0.00016818 * (FourthInput ^ FourthIndex) - 2.9891 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(SecondIndex) = 224.81 - 0.91021 * FourthInput - 0.013335 * (FourthInput ^ ThirdIndex) - 0.00034973 * (FourthInput ^ FourthIndex) - 7.3233 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(ThirdIndex) = 208.15 - 1.1223 * FourthInput - 0.017988 * (FourthInput ^ ThirdIndex) - 0.00050037 * (FourthInput ^ FourthIndex) - 0.000026537 * (FourthInput ^ FifthIndex) - 0.00000068848 * (FourthInput ^ SixthIndex)
                _fourthModelAngles(FourthIndex) = 191.96 - 1.3588 * FourthInput - 0.029495 * (FourthInput ^ ThirdIndex) - 0.00088024 * (FourthInput ^ FourthIndex) - 1.566 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 176.32 - 1.6127 * FourthInput - 0.039034 * (FourthInput ^ ThirdIndex) - 0.0010866 * (FourthInput ^ FourthIndex) - 1.6553 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 35
                _fourthModelAngles(FirstIndex) = 239.61 - 0.73932 * FourthInput - 0.008939 * (FourthInput ^ ThirdIndex) - 0.00017448 * (FourthInput ^ FourthIndex) - 3.1285 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(SecondIndex) = 222.88 - 0.91826 * FourthInput - 0.013606 * (FourthInput ^ ThirdIndex) - 0.00036509 * (FourthInput ^ FourthIndex) - 7.7686 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' Written out, 0.0000007574 is 7.574 * 10^-7. This coefficient rises at every
                ' level from 5.324 * 10^-7 at 40 down through 29, so a value that breaks that
                ' climb points to a misplaced zero.
                _fourthModelAngles(ThirdIndex) = 206.26 - 1.1323 * FourthInput - 0.018223 * (FourthInput ^ ThirdIndex) - 0.00051636 * (FourthInput ^ FourthIndex) - 0.000028638 * (FourthInput ^ FifthIndex) - 0.0000007574 * (FourthInput ^ SixthIndex)
                _fourthModelAngles(FourthIndex) = 190.12 - 1.3709 * FourthInput - 0.030181 * (FourthInput ^ ThirdIndex) - 0.00091279 * (FourthInput ^ FourthIndex) - 1.6341 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 174.53 - 1.6266 * FourthInput - 0.039906 * (FourthInput ^ ThirdIndex) - 0.0011258 * (FourthInput ^ FourthIndex) - 1.7317 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 34
                _fourthModelAngles(FirstIndex) = 237.63 - 0.74633 * FourthInput - 0.0091238 * (FourthInput ^ ThirdIndex) - 0.00018124 * (FourthInput ^ FourthIndex) - 3.2836 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(SecondIndex) = 220.94 - 0.92638 * FourthInput - 0.013886 * (FourthInput ^ ThirdIndex) - 0.00038162 * (FourthInput ^ FourthIndex) - 8.2548 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(ThirdIndex) = 204.35 - 1.1424 * FourthInput - 0.018434 * (FourthInput ^ ThirdIndex) - 0.00053308 * (FourthInput ^ FourthIndex) - 0.000031073 * (FourthInput ^ FifthIndex) - 0.00000083812 * (FourthInput ^ SixthIndex)
                _fourthModelAngles(FourthIndex) = 188.27 - 1.3833 * FourthInput - 0.030899 * (FourthInput ^ ThirdIndex) - 0.00094733 * (FourthInput ^ FourthIndex) - 1.7067 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 172.74 - 1.6408 * FourthInput - 0.040801 * (FourthInput ^ ThirdIndex) - 0.0011655 * (FourthInput ^ FourthIndex) - 1.8075 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 33
                _fourthModelAngles(FirstIndex) = 235.64 - 0.75341 * FourthInput - 0.0093141 * (FourthInput ^ ThirdIndex) - 0.00018846 * (FourthInput ^ FourthIndex) - 3.4533 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(SecondIndex) = 218.98 - 0.93457 * FourthInput - 0.014176 * (FourthInput ^ ThirdIndex) - 0.00039933 * (FourthInput ^ FourthIndex) - 8.7816 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(ThirdIndex) = 202.43 - 1.1526 * FourthInput - 0.018621 * (FourthInput ^ ThirdIndex) - 0.00055048 * (FourthInput ^ FourthIndex) - 0.000033844 * (FourthInput ^ FifthIndex) - 0.00000093073 * (FourthInput ^ SixthIndex)
                _fourthModelAngles(FourthIndex) = 186.41 - 1.3958 * FourthInput - 0.031647 * (FourthInput ^ ThirdIndex) - 0.00098388 * (FourthInput ^ FourthIndex) - 1.7839 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 170.94 - 1.6553 * FourthInput - 0.041719 * (FourthInput ^ ThirdIndex) - 0.0012056 * (FourthInput ^ FourthIndex) - 1.8824 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 32
                _fourthModelAngles(FirstIndex) = 233.64 - 0.76057 * FourthInput - 0.0095102 * (FourthInput ^ ThirdIndex) - 0.00019615 * (FourthInput ^ FourthIndex) - 3.6372 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(SecondIndex) = 217.01 - 0.94282 * FourthInput - 0.014474 * (FourthInput ^ ThirdIndex) - 0.00041822 * (FourthInput ^ FourthIndex) - 9.3493 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' The constant 200.5 has one decimal place where the others have two. It equals
                ' 200.50, a drop of 1.93 from level 33's 202.43, in line with the neighbouring
                ' levels.
                _fourthModelAngles(ThirdIndex) = 200.5 - 1.1629 * FourthInput - 0.018784 * (FourthInput ^ ThirdIndex) - 0.00056858 * (FourthInput ^ FourthIndex) - 0.000036949 * (FourthInput ^ FifthIndex) - 0.0000010352 * (FourthInput ^ SixthIndex)
                _fourthModelAngles(FourthIndex) = 184.54 - 1.4085 * FourthInput - 0.032427 * (FourthInput ^ ThirdIndex) - 0.0010225 * (FourthInput ^ FourthIndex) - 1.8658 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 169.13 - 1.6701 * FourthInput - 0.042661 * (FourthInput ^ ThirdIndex) - 0.0012464 * (FourthInput ^ FourthIndex) - 1.9572 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 31
                _fourthModelAngles(FirstIndex) = 231.62 - 0.7678 * FourthInput - 0.0097116 * (FourthInput ^ ThirdIndex) - 0.00020432 * (FourthInput ^ FourthIndex) - 3.836 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(SecondIndex) = 215.03 - 0.95114 * FourthInput - 0.014782 * (FourthInput ^ ThirdIndex) - 0.00043829 * (FourthInput ^ FourthIndex) - 9.9579 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(ThirdIndex) = 198.56 - 1.1732 * FourthInput - 0.018925 * (FourthInput ^ ThirdIndex) - 0.00058736 * (FourthInput ^ FourthIndex) - 0.000040387 * (FourthInput ^ FifthIndex) - 0.0000011516 * (FourthInput ^ SixthIndex)
                _fourthModelAngles(FourthIndex) = 182.66 - 1.4215 * FourthInput - 0.033237 * (FourthInput ^ ThirdIndex) - 0.0010631 * (FourthInput ^ FourthIndex) - 1.9524 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 167.31 - 1.6851 * FourthInput - 0.043627 * (FourthInput ^ ThirdIndex) - 0.0012876 * (FourthInput ^ FourthIndex) - 2.0313 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 30
                _fourthModelAngles(FirstIndex) = 229.59 - 0.77511 * FourthInput - 0.0099186 * (FourthInput ^ ThirdIndex) - 0.00021295 * (FourthInput ^ FourthIndex) - 4.0494 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' Here the top coefficient switches from 10.0 ^ -6.0 notation to 10.0 ^ -5.0.
                ' 1.0607 * 10^-5 is 10.607 * 10^-6, a smooth step up from level 31's 9.9579 *
                ' 10^-6 rather than a tenfold jump.
                _fourthModelAngles(SecondIndex) = 213.03 - 0.95953 * FourthInput - 0.015098 * (FourthInput ^ ThirdIndex) - 0.00045953 * (FourthInput ^ FourthIndex) - 1.0607 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(ThirdIndex) = 196.6 - 1.1837 * FourthInput - 0.019041 * (FourthInput ^ ThirdIndex) - 0.00060681 * (FourthInput ^ FourthIndex) - 0.000044161 * (FourthInput ^ FifthIndex) - 0.0000012799 * (FourthInput ^ SixthIndex)
                _fourthModelAngles(FourthIndex) = 180.76 - 1.4346 * FourthInput - 0.034078 * (FourthInput ^ ThirdIndex) - 0.0011057 * (FourthInput ^ FourthIndex) - 2.0436 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 165.48 - 1.7003 * FourthInput - 0.044615 * (FourthInput ^ ThirdIndex) - 0.0013292 * (FourthInput ^ FourthIndex) - 2.1043 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 29
                _fourthModelAngles(FirstIndex) = 227.55 - 0.78249 * FourthInput - 0.010131 * (FourthInput ^ ThirdIndex) - 0.00022204 * (FourthInput ^ FourthIndex) - 4.2771 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(SecondIndex) = 211.02 - 0.96798 * FourthInput - 0.015424 * (FourthInput ^ ThirdIndex) - 0.00048196 * (FourthInput ^ FourthIndex) - 1.1297 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                ' 0.00000142 is 1.42 * 10^-6, carried to three significant digits where most
                ' neighbouring coefficients carry four or five. It continues the climb from 1.2799
                ' * 10^-6 at level 30.
                _fourthModelAngles(ThirdIndex) = 194.63 - 1.1943 * FourthInput - 0.019134 * (FourthInput ^ ThirdIndex) - 0.00062696 * (FourthInput ^ FourthIndex) - 0.00004827 * (FourthInput ^ FifthIndex) - 0.00000142 * (FourthInput ^ SixthIndex)
                _fourthModelAngles(FourthIndex) = 178.86 - 1.4479 * FourthInput - 0.03495 * (FourthInput ^ ThirdIndex) - 0.0011504 * (FourthInput ^ FourthIndex) - 2.1395 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 163.64 - 1.7159 * FourthInput - 0.045628 * (FourthInput ^ ThirdIndex) - 0.0013715 * (FourthInput ^ FourthIndex) - 2.1773 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 28
                _fourthModelAngles(FirstIndex) = 225.49 - 0.78994 * FourthInput - 0.010349 * (FourthInput ^ ThirdIndex) - 0.00023161 * (FourthInput ^ FourthIndex) - 4.5197 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' 209 is an Integer literal. Since 0.9765 * FourthInput is Double, Visual Basic
                ' widens 209 to Double for the subtraction, so the row gives the same result as
                ' 209.0.
                _fourthModelAngles(SecondIndex) = 209 - 0.9765 * FourthInput - 0.015758 * (FourthInput ^ ThirdIndex) - 0.00050555 * (FourthInput ^ FourthIndex) - 1.2028 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                ' From this level down, this slot gains a seventh term raised to SeventhIndex, so
                ' it runs one power longer than at levels 29 to 40.
                _fourthModelAngles(ThirdIndex) = 192.7 - 1.2193 * FourthInput - 0.022265 * (FourthInput ^ ThirdIndex) - 0.00039639 * (FourthInput ^ FourthIndex) - 0.00002397 * (FourthInput ^ FifthIndex) - 0.000002376 * (FourthInput ^ SixthIndex) - 0.000000066987 * (FourthInput ^ SeventhIndex)
                ' FirstIndex, FourthIndex and FifthIndex keep five terms at every level from 40 to
                ' 25. Only SecondIndex and ThirdIndex change length, so those two rows need
                ' term-by-term comparison when moving between levels.
                _fourthModelAngles(FourthIndex) = 176.95 - 1.4614 * FourthInput - 0.035854 * (FourthInput ^ ThirdIndex) - 0.001197 * (FourthInput ^ FourthIndex) - 2.2397 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 161.79 - 1.7316 * FourthInput - 0.046664 * (FourthInput ^ ThirdIndex) - 0.0014142 * (FourthInput ^ FourthIndex) - 2.2495 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 27
                _fourthModelAngles(FirstIndex) = 223.42 - 0.79747 * FourthInput - 0.010573 * (FourthInput ^ ThirdIndex) - 0.00024164 * (FourthInput ^ FourthIndex) - 4.7757 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' Here the top coefficient is written without the 10.0 ^ -5.0 factor. 0.000012800
                ' is 1.28 * 10^-5, the same form as the other levels.
                _fourthModelAngles(SecondIndex) = 206.97 - 0.98509 * FourthInput - 0.016102 * (FourthInput ^ ThirdIndex) - 0.00053033 * (FourthInput ^ FourthIndex) - 0.000012800 * (FourthInput ^ FifthIndex)
                ' Once the form changes, the coefficients no longer follow the earlier trend: the
                ' FourthIndex-power coefficient is 0.00062696 at 29, 0.00039639 at 28 and
                ' 0.00038637 here. Level-to-level comparisons only hold between rows with the same
                ' number of terms.
                _fourthModelAngles(ThirdIndex) = 190.71 - 1.232 * FourthInput - 0.022694 * (FourthInput ^ ThirdIndex) - 0.00038637 * (FourthInput ^ FourthIndex) - 0.00002515 * (FourthInput ^ FifthIndex) - 0.0000026407 * (FourthInput ^ SixthIndex) - 0.000000075374 * (FourthInput ^ SeventhIndex)
                _fourthModelAngles(FourthIndex) = 175.02 - 1.4752 * FourthInput - 0.036787 * (FourthInput ^ ThirdIndex) - 0.0012458 * (FourthInput ^ FourthIndex) - 2.3452 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                ' From level 27 down, this slot's top coefficient is smaller than FourthIndex's
                ' (2.3211 against 2.3452, times 10^-5). At 28 and above it is the larger of the
                ' two, so the top terms do not keep one order across slots.
                _fourthModelAngles(FifthIndex) = 159.93 - 1.7477 * FourthInput - 0.047723 * (FourthInput ^ ThirdIndex) - 0.0014575 * (FourthInput ^ FourthIndex) - 2.3211 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 26
                _fourthModelAngles(FirstIndex) = 221.34 - 0.80508 * FourthInput - 0.010802 * (FourthInput ^ ThirdIndex) - 0.00025214 * (FourthInput ^ FourthIndex) - 5.0473 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' At this level the slot reaches SixthIndex, one term more than at levels 27 to
                ' 40.
                _fourthModelAngles(SecondIndex) = 204.9 - 1.0053 * FourthInput - 0.015446 * (FourthInput ^ ThirdIndex) - 0.00039946 * (FourthInput ^ FourthIndex) - 0.000017812 * (FourthInput ^ FifthIndex) - 0.00000042006 * (FourthInput ^ SixthIndex)
                ' The SeventhIndex coefficient here, 0.000000084476, sits between level 27's
                ' 0.000000075374 and level 25's 0.000000095114. Across levels 28 to 25 it grows by
                ' about 12 percent per level.
                _fourthModelAngles(ThirdIndex) = 188.72 - 1.2448 * FourthInput - 0.023132 * (FourthInput ^ ThirdIndex) - 0.00037441 * (FourthInput ^ FourthIndex) - 0.000026356 * (FourthInput ^ FifthIndex) - 0.0000029258 * (FourthInput ^ SixthIndex) - 0.000000084476 * (FourthInput ^ SeventhIndex)
                _fourthModelAngles(FourthIndex) = 173.09 - 1.4891 * FourthInput - 0.037752 * (FourthInput ^ ThirdIndex) - 0.0012966 * (FourthInput ^ FourthIndex) - 2.4551 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                _fourthModelAngles(FifthIndex) = 158.06 - 1.764 * FourthInput - 0.048806 * (FourthInput ^ ThirdIndex) - 0.0015012 * (FourthInput ^ FourthIndex) - 2.3922 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
            Case 25
                ' At FourthInput = 1 this row gives 219.24 - 0.8127 - 0.011043 - 0.00026257 -
                ' 0.0000052926 ≈ 218.4160, against level 40's constant of 249.29 for the same
                ' slot.
                _fourthModelAngles(FirstIndex) = 219.24 - 0.8127 * FourthInput - 0.011043 * (FourthInput ^ ThirdIndex) - 0.00026257 * (FourthInput ^ FourthIndex) - 5.2926 * (10.0 ^ -6.0) * (FourthInput ^ FifthIndex)
                ' At the lowest level this slot runs to SeventhIndex, the longest form it takes.
                ' Its last coefficient, 0.000000014922, is multiplied by the highest power of
                ' FourthInput, so for large inputs this term dominates the error from rounding to
                ' Single.
                _fourthModelAngles(SecondIndex) = 202.85 - 1.0183 * FourthInput - 0.016393 * (FourthInput ^ ThirdIndex) - 0.00035533 * (FourthInput ^ FourthIndex) - 0.000012677 * (FourthInput ^ FifthIndex) - 0.00000064104 * (FourthInput ^ SixthIndex) - 0.000000014922 * (FourthInput ^ SeventhIndex)
                ' In the seven-term form this row's FourthIndex-power coefficient keeps falling,
                ' from 0.00037441 at 26 to 0.00035903 here. Its FifthIndex-power and
                ' SixthIndex-power coefficients keep rising, so one row mixes rising and falling
                ' trends.
                _fourthModelAngles(ThirdIndex) = 186.7 - 1.2578 * FourthInput - 0.023624 * (FourthInput ^ ThirdIndex) - 0.00035903 * (FourthInput ^ FourthIndex) - 0.000027397 * (FourthInput ^ FifthIndex) - 0.0000032485 * (FourthInput ^ SixthIndex) - 0.000000095114 * (FourthInput ^ SeventhIndex)
                ' The FourthInput = 1 check gives 171.14 - 1.5036 - 0.038758 - 0.0013434 -
                ' 0.000025412 ≈ 169.5963, compared with about 196.0679 for the same slot at level
                ' 39.
                _fourthModelAngles(FourthIndex) = 171.14 - 1.5036 * FourthInput - 0.038758 * (FourthInput ^ ThirdIndex) - 0.0013434 * (FourthInput ^ FourthIndex) - 2.5412 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
                ' The FifthIndex constants fall from 183.35 at level 40 to 156.18 here, 27.17 over
                ' fifteen steps, or about 1.81 per level. 156.18 is the smallest leading constant
                ' among the eighty rows.
                _fourthModelAngles(FifthIndex) = 156.18 - 1.7802 * FourthInput - 0.049981 * (FourthInput ^ ThirdIndex) - 0.0015602 * (FourthInput ^ FourthIndex) - 2.5155 * (10.0 ^ -5.0) * (FourthInput ^ FifthIndex)
        End Select
    End Sub
End Class
End Namespace
