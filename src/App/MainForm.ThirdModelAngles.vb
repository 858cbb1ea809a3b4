' Maps the saved power level and the current FourthInput to five numbers in _thirdModelAngles, one
' per slot from FirstIndex to FifthIndex, using a fixed polynomial for each slot at each level.
' FillThirdModelAngles picks a level block by string match and works out each slot from
' FourthInput alone. The index fields play two roles: they pick the array slot on the left and act
' as exponents on the right. Changing their values therefore moves both the target slot and the
' shape of every curve. FourthInput, the index fields and the array are form state that must be
' ready before the call, and the results stay in the array after it returns.
Namespace App
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    '-----------------
    'VAR OLAN MALZEME
    '-----------------
    ''' <summary>
    ''' Writes five curve values into _thirdModelAngles at FirstIndex to FifthIndex for the current
    ''' power level and FourthInput. Each assignment reads only FourthInput and the index fields,
    ''' never another slot, so the five lines in a case can run in any order. Nothing here reads the
    ''' results back.
    ''' </summary>
    Private Sub FillThirdModelAngles()
        ' The level must match one of the sixteen labels "25" to "40" exactly. Any other value
        ' matches no case, so nothing is assigned and _thirdModelAngles keeps whatever the previous
        ' call or initializer left in it. There is no Case Else and no interpolation between levels.
        Select Case My.Settings.Power
            ' At level 40 the leading constants fall from slot to slot: 248.08, 231.31, 214.62,
            ' 198.34, 182.59. The gaps shrink from 16.77 to 16.69, then 16.28, then 15.75, so the
            ' slots are not evenly spaced.
            Case "40"
                ' When FourthInput is 1, every power is 1 whatever the exponent fields hold. The
                ' slot is then the constant minus the sum of the coefficients: 248.08 - 0.71251 -
                ' 0.0083042 - 0.00014956 - 0.0000024338 ≈ 247.359.
                _thirdModelAngles(FirstIndex) = 248.08 - 0.71251 * FourthInput - 0.0083042 * FourthInput ^ ThirdIndex - 0.00014956 * FourthInput ^ FourthIndex - 0.0000024338 * FourthInput ^ FifthIndex ' Düz
                ' A positive base raised to any power stays positive. So for positive FourthInput,
                ' every subtracted term takes something away, and this slot always stays below
                ' 231.31.
                _thirdModelAngles(SecondIndex) = 231.31 - 0.88501 * FourthInput - 0.012481 * FourthInput ^ ThirdIndex - 0.00030935 * FourthInput ^ FourthIndex - 0.0000062536 * FourthInput ^ FifthIndex '1
                ' In every level, the ThirdIndex slot has one more term than its neighbours,
                ' raised to SixthIndex. SixthIndex is only ever an exponent, never a slot. With
                ' FourthInput = 1 this line gives 214.62 - 1.0896 - 0.017084 - 0.00044928 -
                ' 0.000022 - 0.00000056175 ≈ 213.5128.
                _thirdModelAngles(ThirdIndex) = 214.62 - 1.0896 * FourthInput - 0.017084 * FourthInput ^ ThirdIndex - 0.00044928 * FourthInput ^ FourthIndex - 0.000022 * FourthInput ^ FifthIndex - 0.00000056175 * FourthInput ^ SixthIndex '2
                ' If FourthInput is 0 and the exponent fields are positive, every power term drops
                ' out and this slot is exactly 198.34. The ^ operator follows Math.Pow, so a zero
                ' exponent field would instead turn 0 ^ 0 into 1.
                _thirdModelAngles(FourthIndex) = 198.34 - 1.3191 * FourthInput - 0.027337 * FourthInput ^ ThirdIndex - 0.00076938 * FourthInput ^ FourthIndex - 0.000013123 * FourthInput ^ FifthIndex '3
                ' The ^ operator works in Double, so this expression never raises an overflow
                ' exception for a very large FourthInput. The high powers grow until the result
                ' can reach negative infinity instead.
                _thirdModelAngles(FifthIndex) = 182.59 - 1.5638 * FourthInput - 0.036375 * FourthInput ^ ThirdIndex - 0.00098221 * FourthInput ^ FourthIndex - 0.000014673 * FourthInput ^ FifthIndex '4
            ' Each level block has the same five-slot layout, with slightly shifted coefficients.
            ' The FirstIndex constant here, 246.18, is 1.90 below level 40.
            Case "39"
                ' The linear coefficients grow in size as the level falls: 0.71251 at 40, 0.71902
                ' here, and on down to 0.82042 at 25. A lower level therefore makes the FirstIndex
                ' slot drop faster as FourthInput rises.
                _thirdModelAngles(FirstIndex) = 246.18 - 0.71902 * FourthInput - 0.0084469 * FourthInput ^ ThirdIndex - 0.00015498 * FourthInput ^ FourthIndex - 0.000002592 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 229.43 - 0.89281 * FourthInput - 0.012733 * FourthInput ^ ThirdIndex - 0.00032012 * FourthInput ^ FourthIndex - 0.0000065185 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 212.78 - 1.099 * FourthInput - 0.017436 * FourthInput ^ ThirdIndex - 0.00046637 * FourthInput ^ FourthIndex - 0.000022693 * FourthInput ^ FifthIndex - 0.0000005736 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 196.55 - 1.3303 * FourthInput - 0.027922 * FourthInput ^ ThirdIndex - 0.0007949 * FourthInput ^ FourthIndex - 0.00001361 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 180.85 - 1.5766 * FourthInput - 0.037058 * FourthInput ^ ThirdIndex - 0.0010101 * FourthInput ^ FourthIndex - 0.000015205 * FourthInput ^ FifthIndex '4
            ' The FirstIndex constant is 244.26, 1.92 below level 39. Moving down the table, the
            ' level-to-level gap widens slowly from 1.90 to 2.10 at level 25, so each step is not
            ' a fixed offset.
            Case "38"
                _thirdModelAngles(FirstIndex) = 244.26 - 0.72564 * FourthInput - 0.0085979 * FourthInput ^ ThirdIndex - 0.0001607 * FourthInput ^ FourthIndex - 0.0000027532 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 227.54 - 0.90066 * FourthInput - 0.012993 * FourthInput ^ ThirdIndex - 0.00033216 * FourthInput ^ FourthIndex - 0.0000068293 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 210.93 - 1.1085 * FourthInput - 0.017758 * FourthInput ^ ThirdIndex - 0.00048372 * FourthInput ^ FourthIndex - 0.000023756 * FourthInput ^ FifthIndex - 0.00000059941 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 194.75 - 1.3418 * FourthInput - 0.028537 * FourthInput ^ ThirdIndex - 0.00082268 * FourthInput ^ FourthIndex - 0.000014157 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 179.1 - 1.5896 * FourthInput - 0.037784 * FourthInput ^ ThirdIndex - 0.00104 * FourthInput ^ FourthIndex - 0.000015769 * FourthInput ^ FifthIndex '4
            ' A fractional level such as "37.5" matches neither this label nor "38". Only the
            ' whole-number labels written here select a block.
            Case "37"
                _thirdModelAngles(FirstIndex) = 242.32 - 0.73235 * FourthInput - 0.0087575 * FourthInput ^ ThirdIndex - 0.0001668 * FourthInput ^ FourthIndex - 0.0000029193 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 225.64 - 0.90858 * FourthInput - 0.013261 * FourthInput ^ ThirdIndex - 0.00034547 * FourthInput ^ FourthIndex - 0.0000071834 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 209.06 - 1.1181 * FourthInput - 0.018053 * FourthInput ^ ThirdIndex - 0.00050132 * FourthInput ^ FourthIndex - 0.000025186 * FourthInput ^ FifthIndex - 0.00000063915 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 192.93 - 1.3534 * FourthInput - 0.029182 * FourthInput ^ ThirdIndex - 0.00085244 * FourthInput ^ FourthIndex - 0.000014753 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 177.34 - 1.603 * FourthInput - 0.038547 * FourthInput ^ ThirdIndex - 0.001072 * FourthInput ^ FourthIndex - 0.000016372 * FourthInput ^ FifthIndex '4
            ' Lines written for the same slot at different levels must keep the same exponent
            ' fields in the same order. The term-by-term trends, such as the FirstIndex constant
            ' moving 242.32 to 240.38 to 238.42, only hold when like terms are compared.
            Case "36"
                _thirdModelAngles(FirstIndex) = 240.38 - 0.73916 * FourthInput - 0.0089255 * FourthInput ^ ThirdIndex - 0.00017324 * FourthInput ^ FourthIndex - 0.0000030896 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 223.73 - 0.91655 * FourthInput - 0.013536 * FourthInput ^ ThirdIndex - 0.00036004 * FourthInput ^ FourthIndex - 0.000007585 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 207.18 - 1.1278 * FourthInput - 0.018319 * FourthInput ^ ThirdIndex - 0.00051902 * FourthInput ^ FourthIndex - 0.000026984 * FourthInput ^ FifthIndex - 0.00000069317 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 191.11 - 1.3653 * FourthInput - 0.029857 * FourthInput ^ ThirdIndex - 0.00088423 * FourthInput ^ FourthIndex - 0.000015401 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 175.58 - 1.6167 * FourthInput - 0.039347 * FourthInput ^ ThirdIndex - 0.0011056 * FourthInput ^ FourthIndex - 0.000016999 * FourthInput ^ FifthIndex '4
            ' At level 35 the FourthIndex slot starts at 189.27, and its linear coefficient 1.3773
            ' is larger than the FirstIndex one, 0.74606. Lower slots therefore fall off faster
            ' with FourthInput at the same level.
            Case "35"
                _thirdModelAngles(FirstIndex) = 238.42 - 0.74606 * FourthInput - 0.0091015 * FourthInput ^ ThirdIndex - 0.00018004 * FourthInput ^ FourthIndex - 0.0000032651 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 221.8 - 0.92459 * FourthInput - 0.013819 * FourthInput ^ ThirdIndex - 0.00037589 * FourthInput ^ FourthIndex - 0.0000080325 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 205.29 - 1.1377 * FourthInput - 0.018556 * FourthInput ^ ThirdIndex - 0.00053691 * FourthInput ^ FourthIndex - 0.00002915 * FourthInput ^ FifthIndex - 0.00000076129 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 189.27 - 1.3773 * FourthInput - 0.03056 * FourthInput ^ ThirdIndex - 0.00091809 * FourthInput ^ FourthIndex - 0.000016104 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 173.8 - 1.6306 * FourthInput - 0.040185 * FourthInput ^ ThirdIndex - 0.001141 * FourthInput ^ FourthIndex - 0.000017656 * FourthInput ^ FifthIndex '4
            ' No term raises FourthInput to SecondIndex. In every line, the exponent after the
            ' linear term is ThirdIndex, so SecondIndex only ever selects a slot.
            Case "34"
                _thirdModelAngles(FirstIndex) = 236.45 - 0.75307 * FourthInput - 0.0092862 * FourthInput ^ ThirdIndex - 0.00018717 * FourthInput ^ FourthIndex - 0.0000034436 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 219.86 - 0.93269 * FourthInput - 0.01411 * FourthInput ^ ThirdIndex - 0.000393 * FourthInput ^ FourthIndex - 0.0000085257 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 203.39 - 1.1477 * FourthInput - 0.018765 * FourthInput ^ ThirdIndex - 0.00055501 * FourthInput ^ FourthIndex - 0.000031684 * FourthInput ^ FifthIndex - 0.00000084346 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 187.43 - 1.3896 * FourthInput - 0.031293 * FourthInput ^ ThirdIndex - 0.00095395 * FourthInput ^ FourthIndex - 0.000016855 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 172.01 - 1.6449 * FourthInput - 0.041061 * FourthInput ^ ThirdIndex - 0.0011783 * FourthInput ^ FourthIndex - 0.000018343 * FourthInput ^ FifthIndex '4
            ' The labels are all different, so the order of the Case branches does not change
            ' which block runs. Each level can be edited on its own without touching the others.
            Case "33"
                _thirdModelAngles(FirstIndex) = 234.47 - 0.76018 * FourthInput - 0.0094793 * FourthInput ^ ThirdIndex - 0.00019464 * FourthInput ^ FourthIndex - 0.0000036261 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 217.91 - 0.94085 * FourthInput - 0.014409 * FourthInput ^ ThirdIndex - 0.00041138 * FourthInput ^ FourthIndex - 0.0000090646 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 201.48 - 1.1578 * FourthInput - 0.018945 * FourthInput ^ ThirdIndex - 0.00057332 * FourthInput ^ FourthIndex - 0.000034587 * FourthInput ^ FifthIndex - 0.00000093971 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 185.57 - 1.4021 * FourthInput - 0.032055 * FourthInput ^ ThirdIndex - 0.00099185 * FourthInput ^ FourthIndex - 0.000017659 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 170.21 - 1.6594 * FourthInput - 0.041974 * FourthInput ^ ThirdIndex - 0.0012173 * FourthInput ^ FourthIndex - 0.000019059 * FourthInput ^ FifthIndex '4
            ' The five assignments are separate statements. If an index field points outside the
            ' array bounds, the first bad assignment raises an exception, and the slots written
            ' before it keep their new values.
            Case "32"
                _thirdModelAngles(FirstIndex) = 232.47 - 0.76738 * FourthInput - 0.0096807 * FourthInput ^ ThirdIndex - 0.00020246 * FourthInput ^ FourthIndex - 0.000003813 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 215.94 - 0.94907 * FourthInput - 0.014716 * FourthInput ^ ThirdIndex - 0.00043102 * FourthInput ^ FourthIndex - 0.0000096492 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 199.55 - 1.1681 * FourthInput - 0.019096 * FourthInput ^ ThirdIndex - 0.00059183 * FourthInput ^ FourthIndex - 0.000037859 * FourthInput ^ FifthIndex - 0.00000105 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 183.71 - 1.4148 * FourthInput - 0.032847 * FourthInput ^ ThirdIndex - 0.0010318 * FourthInput ^ FourthIndex - 0.000018514 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 168.41 - 1.6742 * FourthInput - 0.042925 * FourthInput ^ ThirdIndex - 0.0012582 * FourthInput ^ FourthIndex - 0.000019804 * FourthInput ^ FifthIndex '4
            ' With FourthInput = 1, the FirstIndex slot at level 31 is 230.46 - 0.77468 -
            ' 0.0098906 - 0.00021063 - 0.0000040037 ≈ 229.675, about 1.98 below level 32 at the
            ' same input.
            Case "31"
                _thirdModelAngles(FirstIndex) = 230.46 - 0.77468 * FourthInput - 0.0098906 * FourthInput ^ ThirdIndex - 0.00021063 * FourthInput ^ FourthIndex - 0.0000040037 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 213.97 - 0.95735 * FourthInput - 0.015031 * FourthInput ^ ThirdIndex - 0.00045192 * FourthInput ^ FourthIndex - 0.000010279 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 197.62 - 1.1785 * FourthInput - 0.019219 * FourthInput ^ ThirdIndex - 0.00061052 * FourthInput ^ FourthIndex - 0.000041498 * FourthInput ^ FifthIndex - 0.0000011744 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 181.83 - 1.4277 * FourthInput - 0.033668 * FourthInput ^ ThirdIndex - 0.0010737 * FourthInput ^ FourthIndex - 0.000019421 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 166.59 - 1.6893 * FourthInput - 0.043915 * FourthInput ^ ThirdIndex - 0.0013009 * FourthInput ^ FourthIndex - 0.000020579 * FourthInput ^ FifthIndex '4
            ' Level 30 keeps the five-term form for FirstIndex, FourthIndex and FifthIndex, and
            ' the six-term form for ThirdIndex. This is the same shape as every level from 40 down
            ' to 29.
            Case "30"
                _thirdModelAngles(FirstIndex) = 228.43 - 0.78208 * FourthInput - 0.010109 * FourthInput ^ ThirdIndex - 0.00021913 * FourthInput ^ FourthIndex - 0.0000041987 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 211.98 - 0.9657 * FourthInput - 0.015353 * FourthInput ^ ThirdIndex - 0.00047409 * FourthInput ^ FourthIndex - 0.000010955 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 195.67 - 1.189 * FourthInput - 0.019312 * FourthInput ^ ThirdIndex - 0.00062942 * FourthInput ^ FourthIndex - 0.000045507 * FourthInput ^ FifthIndex - 0.0000013129 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 179.94 - 1.4408 * FourthInput - 0.034519 * FourthInput ^ ThirdIndex - 0.0011177 * FourthInput ^ FourthIndex - 0.00002038 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 164.77 - 1.7047 * FourthInput - 0.044941 * FourthInput ^ ThirdIndex - 0.0013454 * FourthInput ^ FourthIndex - 0.000021384 * FourthInput ^ FifthIndex '4
            ' Level 29 is the last level where the ThirdIndex slot uses six terms. From level 28
            ' downward it gains a seventh.
            Case "29"
                _thirdModelAngles(FirstIndex) = 226.4 - 0.78958 * FourthInput - 0.010335 * FourthInput ^ ThirdIndex - 0.00022798 * FourthInput ^ FourthIndex - 0.0000043974 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 209.98 - 0.9741 * FourthInput - 0.015684 * FourthInput ^ ThirdIndex - 0.00049752 * FourthInput ^ FourthIndex - 0.000011676 * FourthInput ^ FifthIndex '1
                _thirdModelAngles(ThirdIndex) = 193.7 - 1.1996 * FourthInput - 0.019378 * FourthInput ^ ThirdIndex - 0.00064853 * FourthInput ^ FourthIndex - 0.000049882 * FourthInput ^ FifthIndex - 0.0000014654 * FourthInput ^ SixthIndex '2
                _thirdModelAngles(FourthIndex) = 178.05 - 1.4541 * FourthInput - 0.035399 * FourthInput ^ ThirdIndex - 0.0011637 * FourthInput ^ FourthIndex - 0.000021391 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 162.93 - 1.7204 * FourthInput - 0.046006 * FourthInput ^ ThirdIndex - 0.0013917 * FourthInput ^ FourthIndex - 0.00002222 * FourthInput ^ FifthIndex '4
            ' At level 28 the ThirdIndex slot adds a SeventhIndex term. Its other coefficients
            ' change shape along with it: the FourthIndex coefficient drops from 0.00064853 at
            ' level 29 to 0.00039727 here. Compare these two levels by evaluated values, not term
            ' by term.
            Case "28"
                _thirdModelAngles(FirstIndex) = 224.35 - 0.79718 * FourthInput - 0.01057 * FourthInput ^ ThirdIndex - 0.00023717 * FourthInput ^ FourthIndex - 0.0000046004 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 207.96 - 0.98257 * FourthInput - 0.016022 * FourthInput ^ ThirdIndex - 0.00052222 * FourthInput ^ FourthIndex - 0.000012443 * FourthInput ^ FifthIndex '1
                ' SeventhIndex, like SixthIndex, is only an exponent. With FourthInput = 1 this
                ' line still works out to 191.78 minus the sum of its six coefficients, about
                ' 190.528.
                _thirdModelAngles(ThirdIndex) = 191.78 - 1.2257 * FourthInput - 0.022709 * FourthInput ^ ThirdIndex - 0.00039727 * FourthInput ^ FourthIndex - 0.000023691 * FourthInput ^ FifthIndex - 0.0000024972 * FourthInput ^ SixthIndex - 0.000000072097 * FourthInput ^ SeventhIndex '2
                _thirdModelAngles(FourthIndex) = 176.14 - 1.4676 * FourthInput - 0.036308 * FourthInput ^ ThirdIndex - 0.0012118 * FourthInput ^ FourthIndex - 0.000022453 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 161.09 - 1.7364 * FourthInput - 0.047108 * FourthInput ^ ThirdIndex - 0.0014398 * FourthInput ^ FourthIndex - 0.000023083 * FourthInput ^ FifthIndex '4
            ' At level 27 the SecondIndex slot also gains a SixthIndex term. Its linear
            ' coefficient jumps to 1.003, from 0.98257 at level 28, so values at the boundary are
            ' not on one smooth trend.
            Case "27"
                _thirdModelAngles(FirstIndex) = 222.28 - 0.80488 * FourthInput - 0.010813 * FourthInput ^ ThirdIndex - 0.00024672 * FourthInput ^ FourthIndex - 0.000004809 * FourthInput ^ FifthIndex ' Düz
                ' With FourthInput = 1 this slot is 205.91 - 1.003 - 0.015332 - 0.00038709 -
                ' 0.000017571 - 0.00000043152 ≈ 204.891.
                _thirdModelAngles(SecondIndex) = 205.91 - 1.003 * FourthInput - 0.015332 * FourthInput ^ ThirdIndex - 0.00038709 * FourthInput ^ FourthIndex - 0.000017571 * FourthInput ^ FifthIndex - 0.00000043152 * FourthInput ^ SixthIndex '1
                _thirdModelAngles(ThirdIndex) = 189.8 - 1.2386 * FourthInput - 0.023139 * FourthInput ^ ThirdIndex - 0.00038215 * FourthInput ^ FourthIndex - 0.000024845 * FourthInput ^ FifthIndex - 0.0000027887 * FourthInput ^ SixthIndex - 0.000000081324 * FourthInput ^ SeventhIndex '2
                _thirdModelAngles(FourthIndex) = 174.22 - 1.4813 * FourthInput - 0.037247 * FourthInput ^ ThirdIndex - 0.0012619 * FourthInput ^ FourthIndex - 0.000023567 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 159.24 - 1.7527 * FourthInput - 0.048249 * FourthInput ^ ThirdIndex - 0.0014898 * FourthInput ^ FourthIndex - 0.000023977 * FourthInput ^ FifthIndex '4
            ' Level 26 has the same term layout as level 27: six terms for SecondIndex and seven
            ' for ThirdIndex. The constants are about 2.07 lower throughout.
            Case "26"
                _thirdModelAngles(FirstIndex) = 220.21 - 0.81267 * FourthInput - 0.011065 * FourthInput ^ ThirdIndex - 0.0002566 * FourthInput ^ FourthIndex - 0.0000050201 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 203.87 - 1.0126 * FourthInput - 0.015598 * FourthInput ^ ThirdIndex - 0.00040057 * FourthInput ^ FourthIndex - 0.000018798 * FourthInput ^ FifthIndex - 0.00000046837 * FourthInput ^ SixthIndex '1
                _thirdModelAngles(ThirdIndex) = 187.81 - 1.2517 * FourthInput - 0.023575 * FourthInput ^ ThirdIndex - 0.0003643 * FourthInput ^ FourthIndex - 0.000026035 * FourthInput ^ FifthIndex - 0.0000031035 * FourthInput ^ SixthIndex - 0.000000091327 * FourthInput ^ SeventhIndex '2
                _thirdModelAngles(FourthIndex) = 172.29 - 1.4952 * FourthInput - 0.038215 * FourthInput ^ ThirdIndex - 0.001314 * FourthInput ^ FourthIndex - 0.000024736 * FourthInput ^ FifthIndex '3
                _thirdModelAngles(FifthIndex) = 157.38 - 1.7693 * FourthInput - 0.049427 * FourthInput ^ ThirdIndex - 0.0015415 * FourthInput ^ FourthIndex - 0.000024899 * FourthInput ^ FifthIndex '4
            ' Level 25 is the lowest label. A setting below it matches nothing and leaves the
            ' array unchanged. Here SecondIndex also gains a SeventhIndex term, so the SecondIndex
            ' and ThirdIndex lines both have seven terms.
            Case "25"
                ' With FourthInput = 1 this gives 218.11 - 0.82042 - 0.011329 - 0.00026752 -
                ' 0.0000052355 ≈ 217.278. That is about 30.08 below the same slot at level 40.
                _thirdModelAngles(FirstIndex) = 218.11 - 0.82042 * FourthInput - 0.011329 * FourthInput ^ ThirdIndex - 0.00026752 * FourthInput ^ FourthIndex - 0.0000052355 * FourthInput ^ FifthIndex ' Düz
                _thirdModelAngles(SecondIndex) = 201.83 - 1.0258 * FourthInput - 0.016718 * FourthInput ^ ThirdIndex - 0.00035033 * FourthInput ^ FourthIndex - 0.000012144 * FourthInput ^ FifthIndex - 0.00000071758 * FourthInput ^ SixthIndex - 0.00000001848 * FourthInput ^ SeventhIndex '1
                _thirdModelAngles(ThirdIndex) = 185.8 - 1.2653 * FourthInput - 0.023901 * FourthInput ^ ThirdIndex - 0.00034215 * FourthInput ^ FourthIndex - 0.000027778 * FourthInput ^ FifthIndex - 0.0000034591 * FourthInput ^ SixthIndex - 0.00000010223 * FourthInput ^ SeventhIndex '2
                _thirdModelAngles(FourthIndex) = 170.35 - 1.5098 * FourthInput - 0.039227 * FourthInput ^ ThirdIndex - 0.0013632 * FourthInput ^ FourthIndex - 0.000025709 * FourthInput ^ FifthIndex '3
                ' The FifthIndex constant, 155.51, is the smallest leading constant in the table.
                ' Across the levels it falls from 182.59 at level 40, while the slot keeps its
                ' five-term form at every level.
                _thirdModelAngles(FifthIndex) = 155.51 - 1.7862 * FourthInput - 0.050665 * FourthInput ^ ThirdIndex - 0.0015968 * FourthInput ^ FourthIndex - 0.000025893 * FourthInput ^ FifthIndex '4
        End Select
    End Sub
End Class
End Namespace
