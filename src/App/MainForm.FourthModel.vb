Namespace App
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Fills _slopeTable and _rateTable at all five indices, and _curveA and _curveB at three of
    ''' them, from polynomials in FourthInput. The coefficient set comes from the current Power
    ''' setting. It then shifts _angleBuffer and _slopeTable by the gap between _currentLevel and
    ''' _defaultValue and runs the simulation. The tables are fields and are not cleared first, so
    ''' any entry not written on a call keeps its earlier value. A Power outside the sixteen listed
    ''' values, 25 to 40, matches no branch and leaves all four tables as they were. The buffer
    ''' copy, the midpoints, the level shift and the simulation still run in that case. Nothing here
    ''' bounds FourthInput, and the higher powers grow quickly for inputs far from zero.
    ''' </summary>
    Private Sub RunFourthModel()

        ' Every branch has to write the same entries: all five of _slopeTable and _rateTable, and
        ' the first, third and fifth of _curveA and _curveB. An entry left out of one branch keeps
        ' the value from whichever Power was used on an earlier call. The index constants also
        ' serve as the powers of FourthInput in every row. Changing one of them therefore changes
        ' the terms of every curve as well as which entry is written.
        If My.Settings.Power = "40" Then
            ' Each row is a leading constant plus coefficients times powers of FourthInput. The
            ' sign of each term sits in the operator, so a coefficient copied without its sign
            ' flips that term. Taking only the leading constants, this set starts the slope
            ' entries at 1.5409, 1.2736, 1.0458, 0.86472 and 0.71537, falling with the index.
            _slopeTable(FirstIndex) = 1.5409 - 0.015337 * FourthInput - 0.0001065 * FourthInput ^ ThirdIndex - 0.0000013511 * FourthInput ^ FourthIndex + 0.0000000045602 * FourthInput ^ FifthIndex
            ' With FourthInput at 1 every power is 1 whatever the exponents, so the row reduces to
            ' the signed sum of its numbers: 1.2736 - 0.016153 - 0.00017958 - 0.0000028448 +
            ' 0.000000069316 ≈ 1.257265. The FifthIndex term adds here, as it does in the row
            ' above, while the three rows below subtract it.
            _slopeTable(SecondIndex) = 1.2736 - 0.016153 * FourthInput - 0.00017958 * FourthInput ^ ThirdIndex - 0.0000028448 * FourthInput ^ FourthIndex + 0.000000069316 * FourthInput ^ FifthIndex
            ' Each slope constant in this set is about 0.82 to 0.83 times the one before it. For
            ' example, 1.0458 / 1.2736 ≈ 0.821 and 1.2736 / 1.5409 ≈ 0.827. A constant far off
            ' that ratio stands out when a row is checked.
            _slopeTable(ThirdIndex) = 1.0458 - 0.016548 * FourthInput - 0.00014244 * FourthInput ^ ThirdIndex - 0.0000056677 * FourthInput ^ FourthIndex - 0.00000016894 * FourthInput ^ FifthIndex
            ' The linear coefficients grow in size down the rows, from 0.015337 in the first row
            ' to 0.017293 in the fifth, so later entries fall faster as FourthInput rises. At
            ' FourthInput 10 the linear term alone takes 0.17263 off this row. The ^ operator
            ' works in Double, so every power term is a Double.
            _slopeTable(FourthIndex) = 0.86472 - 0.017263 * FourthInput - 0.00025822 * FourthInput ^ ThirdIndex - 0.000011742 * FourthInput ^ FourthIndex - 0.00000026202 * FourthInput ^ FifthIndex
            ' This fifth row has the largest FourthIndex and FifthIndex coefficients of the set,
            ' 0.000020728 and 0.00000061115. The higher-order terms therefore weigh more here than
            ' in any other slope row of "40".
            _slopeTable(FifthIndex) = 0.71537 - 0.017293 * FourthInput - 0.00030461 * FourthInput ^ ThirdIndex - 0.000020728 * FourthInput ^ FourthIndex - 0.00000061115 * FourthInput ^ FifthIndex

            ' _rateTable follows the same five-row layout as _slopeTable with its own
            ' coefficients. Its leading constants here run from 1.1428 down to 0.55348.
            _rateTable(FirstIndex) = 1.1428 - 0.012378 * FourthInput - 0.000085337 * FourthInput ^ ThirdIndex - 0.0000018315 * FourthInput ^ FourthIndex - 0.000000021964 * FourthInput ^ FifthIndex
            ' At FourthInput 1 this row gives 0.94922 - 0.013025 - 0.000095548 - 0.0000031444 -
            ' 0.00000011367 ≈ 0.936096. Every term after the constant subtracts, so for any
            ' positive FourthInput this entry stays below 0.94922.
            _rateTable(SecondIndex) = 0.94922 - 0.013025 * FourthInput - 0.000095548 * FourthInput ^ ThirdIndex - 0.0000031444 * FourthInput ^ FourthIndex - 0.00000011367 * FourthInput ^ FifthIndex
            ' In this set each rate constant is below the slope constant at the same index:
            ' 0.79069 against 1.0458 here, and 1.1428 against 1.5409 in the first row. Keep rows
            ' of the two tables paired by index when editing.
            _rateTable(ThirdIndex) = 0.79069 - 0.013566 * FourthInput - 0.00015626 * FourthInput ^ ThirdIndex - 0.000004668 * FourthInput ^ FourthIndex - 0.000000062177 * FourthInput ^ FifthIndex
            ' Unlike the slope rows, the FourthIndex coefficients of the rate rows do not rise
            ' steadily down the set: 0.000004668 in the row above, 0.0000031179 here and
            ' 0.0000058322 below. A steady trend can't be used to check this column.
            _rateTable(FourthIndex) = 0.66003 - 0.014283 * FourthInput - 0.00017405 * FourthInput ^ ThirdIndex - 0.0000031179 * FourthInput ^ FourthIndex - 0.000000020498 * FourthInput ^ FifthIndex
            ' The FifthIndex term subtracts 0.00000012122 here. Across the sets this coefficient
            ' shrinks step by step, 0.00000009518 at "39" and 0.0000000010989 at "33", before the
            ' term turns to adding at "32".
            _rateTable(FifthIndex) = 0.55348 - 0.014562 * FourthInput - 0.00020005 * FourthInput ^ ThirdIndex - 0.0000058322 * FourthInput ^ FourthIndex - 0.00000012122 * FourthInput ^ FifthIndex

            ' _curveA and _curveB rows exist only for the first, third and fifth entries; the
            ' second and fourth are averaged after the branch. Rows do not all have the same
            ' number of terms. Here the first _curveA and _curveB rows carry an extra SixthIndex
            ' term that the third and fifth rows lack, so copy a row whole rather than patching it
            ' term by term.
            _curveA(FirstIndex) = 0.74587 + 0.00036886 * FourthInput + 0.0000095282 * FourthInput ^ ThirdIndex + 0.0000010558 * FourthInput ^ FourthIndex + 0.000000089688 * FourthInput ^ FifthIndex + 0.0000000019405 * FourthInput ^ SixthIndex
            ' At FourthInput 1 this gives 0.74582 + 0.0014952 + 0.000094364 + 0.0000050295 +
            ' 0.00000011713 ≈ 0.747415. Every _curveA term here adds, the opposite of the slope
            ' and rate rows, so for positive FourthInput these entries only rise above their
            ' constants.
            _curveA(ThirdIndex) = 0.74582 + 0.0014952 * FourthInput + 0.000094364 * FourthInput ^ ThirdIndex + 0.0000050295 * FourthInput ^ FourthIndex + 0.00000011713 * FourthInput ^ FifthIndex
            ' The linear coefficient grows with the index across the three _curveA rows,
            ' 0.00036886, 0.0014952 and 0.0032381. The fifth entry therefore responds to
            ' FourthInput close to nine times as strongly as the first.
            _curveA(FifthIndex) = 0.73967 + 0.0032381 * FourthInput + 0.00025568 * FourthInput ^ ThirdIndex + 0.000014546 * FourthInput ^ FourthIndex + 0.00000034473 * FourthInput ^ FifthIndex

            ' At FourthInput 1 this row sums to about 0.782753, against about 0.746250 for the
            ' first _curveA row. In this set each _curveB constant is above the _curveA constant
            ' at the same index, so near that input the _curveB regime moves the buffer further
            ' per unit of gap.
            _curveB(FirstIndex) = 0.78234 + 0.0004002 * FourthInput + 0.000011949 * FourthInput ^ ThirdIndex + 0.00000093202 * FourthInput ^ FourthIndex + 0.000000081228 * FourthInput ^ FifthIndex + 0.0000000018633 * FourthInput ^ SixthIndex
            ' The third row feeds both averages after the branch, the second entry from the first
            ' and third and the fourth entry from the third and fifth. An error in this row
            ' therefore moves three of the five _curveB entries.
            _curveB(ThirdIndex) = 0.78098 + 0.0015294 * FourthInput + 0.00010177 * FourthInput ^ ThirdIndex + 0.0000056559 * FourthInput ^ FourthIndex + 0.00000013539 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.77352 + 0.0035113 * FourthInput + 0.00026151 * FourthInput ^ ThirdIndex + 0.000012476 * FourthInput ^ FourthIndex + 0.0000002545 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "39" Then
            ' Neighbouring Power sets differ by small steps, which helps spot a mistyped
            ' coefficient. The first slope constant is 1.5409 at "40" and 1.5298 here, a step of
            ' 0.0111. It keeps stepping by about 0.011 down to 1.3746 at "25".
            _slopeTable(FirstIndex) = 1.5298 - 0.015321 * FourthInput - 0.00010254 * FourthInput ^ ThirdIndex - 0.0000018144 * FourthInput ^ FourthIndex - 0.000000021529 * FourthInput ^ FifthIndex
            ' The FifthIndex coefficient of this second slope row adds 0.000000051013. Across the
            ' sets it falls by about 0.000000017 per step: 0.000000069316 at "40", 0.000000033258
            ' at "38", 0.000000016049 at "37", then -0.00000000061396 at "36". It keeps
            ' subtracting down to "25".
            _slopeTable(SecondIndex) = 1.2635 - 0.016179 * FourthInput - 0.00017495 * FourthInput ^ ThirdIndex - 0.0000031078 * FourthInput ^ FourthIndex + 0.000000051013 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 1.0382 - 0.016676 * FourthInput - 0.00014556 * FourthInput ^ ThirdIndex - 0.0000057478 * FourthInput ^ FourthIndex - 0.00000017896 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.8565 - 0.017507 * FourthInput - 0.0002478 * FourthInput ^ ThirdIndex - 0.0000095708 * FourthInput ^ FourthIndex - 0.00000019721 * FourthInput ^ FifthIndex
            ' The linear coefficient of the fifth slope row grows in size at every step down the
            ' sets, from 0.017293 at "40" to 0.017468 here and 0.01929 at "25". A value that
            ' breaks that order between neighbouring sets stands out.
            _slopeTable(FifthIndex) = 0.70849 - 0.017468 * FourthInput - 0.00033175 * FourthInput ^ ThirdIndex - 0.000022549 * FourthInput ^ FourthIndex - 0.00000064311 * FourthInput ^ FifthIndex

            ' The first rate constant steps down by 0.0069 to 0.0071 per set: 1.1428 at "40",
            ' 1.1359 here, 1.0379 at "25". That is roughly two thirds of the 0.011 step of the
            ' first slope constant.
            _rateTable(FirstIndex) = 1.1359 - 0.012436 * FourthInput - 0.000087928 * FourthInput ^ ThirdIndex - 0.0000018737 * FourthInput ^ FourthIndex - 0.000000022397 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.94336 - 0.01313 * FourthInput - 0.00010245 * FourthInput ^ ThirdIndex - 0.0000029658 * FourthInput ^ FourthIndex - 0.000000096503 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.78567 - 0.013659 * FourthInput - 0.00015732 * FourthInput ^ ThirdIndex - 0.000004698 * FourthInput ^ FourthIndex - 0.000000070303 * FourthInput ^ FifthIndex
            ' The FifthIndex term of the fourth rate row adds in every set from "39" to "28" and
            ' is largest at "33", with 0.00000008151. It subtracts at "40" and again from "27"
            ' down. Keep the operator with its coefficient when copying a row between sets.
            _rateTable(FourthIndex) = 0.65565 - 0.014402 * FourthInput - 0.00017974 * FourthInput ^ ThirdIndex - 0.0000026177 * FourthInput ^ FourthIndex + 0.0000000084994 * FourthInput ^ FifthIndex
            _rateTable(FifthIndex) = 0.54934 - 0.014637 * FourthInput - 0.00019692 * FourthInput ^ ThirdIndex - 0.0000051725 * FourthInput ^ FourthIndex - 0.00000009518 * FourthInput ^ FifthIndex

            ' The SixthIndex term subtracts 0.00000000031305 here, while the same term adds in the
            ' "40" set. It is the only subtracting term in any _curveA row. At FourthInput 1 it
            ' changes the entry by only that amount.
            _curveA(FirstIndex) = 0.7442 + 0.00037856 * FourthInput + 0.00001943 * FourthInput ^ ThirdIndex + 0.0000012951 * FourthInput ^ FourthIndex + 0.000000034601 * FourthInput ^ FifthIndex - 0.00000000031305 * FourthInput ^ SixthIndex
            _curveA(ThirdIndex) = 0.74359 + 0.0015277 * FourthInput + 0.00009994 * FourthInput ^ ThirdIndex + 0.0000050212 * FourthInput ^ FourthIndex + 0.00000010958 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.73729 + 0.0033336 * FourthInput + 0.00026151 * FourthInput ^ ThirdIndex + 0.000014129 * FourthInput ^ FourthIndex + 0.00000031868 * FourthInput ^ FifthIndex

            ' In this set only the first _curveA row has a SixthIndex term. The first _curveB row
            ' ends at FifthIndex, unlike the "40" set.
            _curveB(FirstIndex) = 0.78035 + 0.00042031 * FourthInput + 0.000021526 * FourthInput ^ ThirdIndex + 0.0000010739 * FourthInput ^ FourthIndex + 0.000000030411 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.77877 + 0.0015614 * FourthInput + 0.00010578 * FourthInput ^ ThirdIndex + 0.0000057377 * FourthInput ^ FourthIndex + 0.00000013354 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.77078 + 0.0035666 * FourthInput + 0.00026361 * FourthInput ^ ThirdIndex + 0.000012044 * FourthInput ^ FourthIndex + 0.0000002345 * FourthInput ^ FifthIndex


        ElseIf My.Settings.Power = "38" Then
            ' At FourthInput 1 this row gives 1.5187 - 0.01532 - 0.000099474 - 0.0000022175 -
            ' 0.00000004425 ≈ 1.503278. The linear coefficient barely moves across these sets:
            ' 0.015337, 0.015321, 0.01532 and 0.015336 from "40" to "37".
            _slopeTable(FirstIndex) = 1.5187 - 0.01532 * FourthInput - 0.000099474 * FourthInput ^ ThirdIndex - 0.0000022175 * FourthInput ^ FourthIndex - 0.00000004425 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.2534 - 0.016218 * FourthInput - 0.00017071 * FourthInput ^ ThirdIndex - 0.0000033361 * FourthInput ^ FourthIndex + 0.000000033258 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 1.0304 - 0.016801 * FourthInput - 0.0001489 * FourthInput ^ ThirdIndex - 0.0000058609 * FourthInput ^ FourthIndex - 0.00000018901 * FourthInput ^ FifthIndex
            ' The FifthIndex coefficient of the fourth slope row falls in size from 0.00000026202
            ' at "40" through 0.0000001436 here to 0.000000041798 at "34". It then grows again to
            ' 0.00000054007 at "25".
            _slopeTable(FourthIndex) = 0.84841 - 0.017725 * FourthInput - 0.00023925 * FourthInput ^ ThirdIndex - 0.0000077603 * FourthInput ^ FourthIndex - 0.0000001436 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.7017 - 0.017636 * FourthInput - 0.00035505 * FourthInput ^ ThirdIndex - 0.000023999 * FourthInput ^ FourthIndex - 0.00000066618 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.1289 - 0.012497 * FourthInput - 0.000090604 * FourthInput ^ ThirdIndex - 0.0000019153 * FourthInput ^ FourthIndex - 0.000000022579 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.93747 - 0.01323 * FourthInput - 0.00010891 * FourthInput ^ ThirdIndex - 0.000002838 * FourthInput ^ FourthIndex - 0.000000081957 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.78062 - 0.013747 * FourthInput - 0.0001585 * FourthInput ^ ThirdIndex - 0.0000047953 * FourthInput ^ FourthIndex - 0.00000008041 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.65123 - 0.01452 * FourthInput - 0.00018534 * FourthInput ^ ThirdIndex - 0.0000022208 * FourthInput ^ FourthIndex + 0.000000032697 * FourthInput ^ FifthIndex
            _rateTable(FifthIndex) = 0.5452 - 0.014718 * FourthInput - 0.00019497 * FourthInput ^ ThirdIndex - 0.0000046076 * FourthInput ^ FourthIndex - 0.000000072101 * FourthInput ^ FifthIndex

            ' From "38" down, every _curveA first row ends at FifthIndex. Only the "40" and "39"
            ' sets carry a SixthIndex term in _curveA, so those two rows are the ones to check if
            ' SixthIndex changes.
            _curveA(FirstIndex) = 0.74263 + 0.0004012 * FourthInput + 0.000020578 * FourthInput ^ ThirdIndex + 0.0000011244 * FourthInput ^ FourthIndex + 0.000000032346 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.74132 + 0.0015564 * FourthInput + 0.00010535 * FourthInput ^ ThirdIndex + 0.0000050836 * FourthInput ^ FourthIndex + 0.00000010516 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.73481 + 0.00342 * FourthInput + 0.00026736 * FourthInput ^ ThirdIndex + 0.000013831 * FourthInput ^ FourthIndex + 0.00000029797 * FourthInput ^ FifthIndex

            ' The linear coefficient of the first _curveB row rises from 0.0004002 at "40" to
            ' 0.00044816 here and peaks at 0.00055654 at "30". It then eases to 0.00053445 at
            ' "26". The "25" row, which has more terms, uses 0.00057384.
            _curveB(FirstIndex) = 0.77844 + 0.00044816 * FourthInput + 0.000024581 * FourthInput ^ ThirdIndex + 0.00000093043 * FourthInput ^ FourthIndex + 0.000000018855 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.77649 + 0.0015891 * FourthInput + 0.00010993 * FourthInput ^ ThirdIndex + 0.0000058945 * FourthInput ^ FourthIndex + 0.00000013467 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.76795 + 0.0036204 * FourthInput + 0.00026672 * FourthInput ^ ThirdIndex + 0.000011751 * FourthInput ^ FourthIndex + 0.00000021896 * FourthInput ^ FifthIndex


        ElseIf My.Settings.Power = "37" Then
            ' The FifthIndex term of the first slope row adds only at "40". From "39" on it
            ' subtracts, growing in size to 0.00000010981 at "32" and shrinking again to
            ' 0.000000054082 at "26". "25" breaks that trend with 0.000000060323.
            _slopeTable(FirstIndex) = 1.5076 - 0.015336 * FourthInput - 0.000097316 * FourthInput ^ ThirdIndex - 0.0000025605 * FourthInput ^ FourthIndex - 0.000000063599 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.2433 - 0.016272 * FourthInput - 0.00016687 * FourthInput ^ ThirdIndex - 0.0000035296 * FourthInput ^ FourthIndex + 0.000000016049 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 1.0226 - 0.016921 * FourthInput - 0.00015243 * FourthInput ^ ThirdIndex - 0.0000060068 * FourthInput ^ FourthIndex - 0.00000019912 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.84046 - 0.017917 * FourthInput - 0.00023256 * FourthInput ^ ThirdIndex - 0.0000063122 * FourthInput ^ FourthIndex - 0.00000010128 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.69497 - 0.017798 * FourthInput - 0.00037452 * FourthInput ^ ThirdIndex - 0.000025079 * FourthInput ^ FourthIndex - 0.00000068039 * FourthInput ^ FifthIndex

            ' At FourthInput 1 this gives 1.122 - 0.012562 - 0.000093365 - 0.0000019564 -
            ' 0.000000022513 ≈ 1.109343. The constant 1.122 has three decimals and equals 1.1220,
            ' so it keeps the 0.007 step down from 1.1289 at "38".
            _rateTable(FirstIndex) = 1.122 - 0.012562 * FourthInput - 0.000093365 * FourthInput ^ ThirdIndex - 0.0000019564 * FourthInput ^ FourthIndex - 0.000000022513 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.93157 - 0.013325 * FourthInput - 0.00011494 * FourthInput ^ ThirdIndex - 0.000002761 * FourthInput ^ FourthIndex - 0.000000070027 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.77554 - 0.01383 * FourthInput - 0.00015979 * FourthInput ^ ThirdIndex - 0.0000049602 * FourthInput ^ FourthIndex - 0.000000092496 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.64677 - 0.014635 * FourthInput - 0.00019085 * FourthInput ^ ThirdIndex - 0.0000019277 * FourthInput ^ FourthIndex + 0.000000052075 * FourthInput ^ FifthIndex
            _rateTable(FifthIndex) = 0.54107 - 0.014804 * FourthInput - 0.0001942 * FourthInput ^ ThirdIndex - 0.0000041376 * FourthInput ^ FourthIndex - 0.000000051988 * FourthInput ^ FifthIndex

            ' The first _curveA constant steps down 0.00166 from 0.74263 at "38" to 0.74097 here.
            ' These steps widen as Power falls, from about 0.0016 near the top of the range to
            ' 0.00246 between "26" and "25".
            _curveA(FirstIndex) = 0.74097 + 0.00041986 * FourthInput + 0.000022493 * FourthInput ^ ThirdIndex + 0.0000010301 * FourthInput ^ FourthIndex + 0.000000025338 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.73902 + 0.0015812 * FourthInput + 0.00011059 * FourthInput ^ ThirdIndex + 0.0000052168 * FourthInput ^ FourthIndex + 0.00000010388 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.73225 + 0.0034974 * FourthInput + 0.00027321 * FourthInput ^ ThirdIndex + 0.000013651 * FourthInput ^ FourthIndex + 0.00000028258 * FourthInput ^ FifthIndex

            ' This FifthIndex coefficient, 0.0000000092963, is about half the "38" value of
            ' 0.000000018855. It keeps shrinking to 0.0000000017288 at "36", and the term then
            ' subtracts from "35" through "30".
            _curveB(FirstIndex) = 0.77649 + 0.00047283 * FourthInput + 0.000027278 * FourthInput ^ ThirdIndex + 0.00000081641 * FourthInput ^ FourthIndex + 0.0000000092963 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.77414 + 0.0016125 * FourthInput + 0.00011421 * FourthInput ^ ThirdIndex + 0.0000061261 * FourthInput ^ FourthIndex + 0.0000001388 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.76505 + 0.0036727 * FourthInput + 0.00027081 * FourthInput ^ ThirdIndex + 0.000011596 * FourthInput ^ FourthIndex + 0.00000020789 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "36" Then
            _slopeTable(FirstIndex) = 1.4965 - 0.015368 * FourthInput - 0.000096058 * FourthInput ^ ThirdIndex - 0.0000028432 * FourthInput ^ FourthIndex - 0.000000079578 * FourthInput ^ FifthIndex
            ' The FifthIndex coefficient here, 0.00000000061396, is the smallest in size of any
            ' second slope row and the first one that subtracts. At FourthInput 1 the row gives
            ' 1.2332 - 0.016339 - 0.00016344 - 0.0000036884 - 0.00000000061396 ≈ 1.216694.
            _slopeTable(SecondIndex) = 1.2332 - 0.016339 * FourthInput - 0.00016344 * FourthInput ^ ThirdIndex - 0.0000036884 * FourthInput ^ FourthIndex - 0.00000000061396 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 1.0146 - 0.017036 * FourthInput - 0.00015616 * FourthInput ^ ThirdIndex - 0.0000061856 * FourthInput ^ FourthIndex - 0.00000020927 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.83265 - 0.018083 * FourthInput - 0.00022773 * FourthInput ^ ThirdIndex - 0.0000052255 * FourthInput ^ FourthIndex - 0.000000070209 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.68833 - 0.017954 * FourthInput - 0.00039016 * FourthInput ^ ThirdIndex - 0.000025788 * FourthInput ^ FourthIndex - 0.00000068571 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.115 - 0.01263 * FourthInput - 0.000096212 * FourthInput ^ ThirdIndex - 0.000001997 * FourthInput ^ FourthIndex - 0.000000022192 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.92565 - 0.013414 * FourthInput - 0.00012054 * FourthInput ^ ThirdIndex - 0.0000027349 * FourthInput ^ FourthIndex - 0.000000060718 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.77043 - 0.013908 * FourthInput - 0.00016119 * FourthInput ^ ThirdIndex - 0.0000051924 * FourthInput ^ FourthIndex - 0.00000010657 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.64227 - 0.014749 * FourthInput - 0.00019626 * FourthInput ^ ThirdIndex - 0.0000017383 * FourthInput ^ FourthIndex + 0.000000066644 * FourthInput ^ FifthIndex
            _rateTable(FifthIndex) = 0.53696 - 0.014896 * FourthInput - 0.0001946 * FourthInput ^ ThirdIndex - 0.000003762 * FourthInput ^ FourthIndex - 0.000000034825 * FourthInput ^ FifthIndex

            ' At FourthInput 1 this gives 0.73926 + 0.00043642 + 0.000024139 + 0.00000095933 +
            ' 0.000000019828 ≈ 0.739722. That is only about 0.00046 above the constant, so near
            ' that input the first _curveA entry is set mostly by which Power branch ran.
            _curveA(FirstIndex) = 0.73926 + 0.00043642 * FourthInput + 0.000024139 * FourthInput ^ ThirdIndex + 0.00000095933 * FourthInput ^ FourthIndex + 0.000000019828 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.73669 + 0.0016023 * FourthInput + 0.00011565 * FourthInput ^ ThirdIndex + 0.0000054208 * FourthInput ^ FourthIndex + 0.00000010575 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.72959 + 0.0035658 * FourthInput + 0.00027907 * FourthInput ^ ThirdIndex + 0.000013589 * FourthInput ^ FourthIndex + 0.00000027252 * FourthInput ^ FifthIndex

            _curveB(FirstIndex) = 0.77449 + 0.00049433 * FourthInput + 0.000029616 * FourthInput ^ ThirdIndex + 0.00000073171 * FourthInput ^ FourthIndex + 0.0000000017288 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.77171 + 0.0016315 * FourthInput + 0.00011862 * FourthInput ^ ThirdIndex + 0.0000064325 * FourthInput ^ FourthIndex + 0.0000001459 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.76205 + 0.0037236 * FourthInput + 0.00027589 * FourthInput ^ ThirdIndex + 0.00001158 * FourthInput ^ FourthIndex + 0.00000020129 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "35" Then
            ' The ThirdIndex coefficient of the first slope row is smallest here, 0.0000957, after
            ' falling from 0.0001065 at "40". Below "35" it grows at every step, up to 0.000133 at
            ' "26".
            _slopeTable(FirstIndex) = 1.4854 - 0.015417 * FourthInput - 0.0000957 * FourthInput ^ ThirdIndex - 0.0000030657 * FourthInput ^ FourthIndex - 0.000000092189 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.2232 - 0.01642 * FourthInput - 0.0001604 * FourthInput ^ ThirdIndex - 0.0000038124 * FourthInput ^ FourthIndex - 0.000000016729 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 1.0066 - 0.017147 * FourthInput - 0.00016009 * FourthInput ^ ThirdIndex - 0.0000063974 * FourthInput ^ FourthIndex - 0.00000021947 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.82497 - 0.018222 * FourthInput - 0.00022477 * FourthInput ^ ThirdIndex - 0.0000045003 * FourthInput ^ FourthIndex - 0.000000050381 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.68176 - 0.018103 * FourthInput - 0.00040196 * FourthInput ^ ThirdIndex - 0.000026125 * FourthInput ^ FourthIndex - 0.00000068216 * FourthInput ^ FifthIndex

            ' At FourthInput 1 this gives 1.108 - 0.012702 - 0.000099142 - 0.000002037 -
            ' 0.000000021625 ≈ 1.095197. The linear coefficient of the first rate row grows in
            ' size at every step, from 0.012378 at "40" to 0.013607 at "25".
            _rateTable(FirstIndex) = 1.108 - 0.012702 * FourthInput - 0.000099142 * FourthInput ^ ThirdIndex - 0.000002037 * FourthInput ^ FourthIndex - 0.000000021625 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.9197 - 0.013499 * FourthInput - 0.00012569 * FourthInput ^ ThirdIndex - 0.0000027595 * FourthInput ^ FourthIndex - 0.000000054023 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.7653 - 0.013981 * FourthInput - 0.00016271 * FourthInput ^ ThirdIndex - 0.0000054921 * FourthInput ^ FourthIndex - 0.00000012261 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.63774 - 0.014862 * FourthInput - 0.00020159 * FourthInput ^ ThirdIndex - 0.0000016522 * FourthInput ^ FourthIndex + 0.000000076411 * FourthInput ^ FifthIndex
            _rateTable(FifthIndex) = 0.53285 - 0.014994 * FourthInput - 0.00019617 * FourthInput ^ ThirdIndex - 0.0000034813 * FourthInput ^ FourthIndex - 0.00000002063 * FourthInput ^ FifthIndex

            _curveA(FirstIndex) = 0.73748 + 0.00045085 * FourthInput + 0.000025519 * FourthInput ^ ThirdIndex + 0.00000091204 * FourthInput ^ FourthIndex + 0.000000015819 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.73433 + 0.0016194 * FourthInput + 0.00012055 * FourthInput ^ ThirdIndex + 0.0000056956 * FourthInput ^ FourthIndex + 0.00000011076 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.72685 + 0.003625 * FourthInput + 0.00028494 * FourthInput ^ ThirdIndex + 0.000013646 * FourthInput ^ FourthIndex + 0.00000026778 * FourthInput ^ FifthIndex

            ' This is the first set whose first _curveB row subtracts its FifthIndex term, by
            ' 0.0000000038435. The subtraction holds through "30", and the term adds again from
            ' "29".
            _curveB(FirstIndex) = 0.77246 + 0.00051264 * FourthInput + 0.000031594 * FourthInput ^ ThirdIndex + 0.00000067642 * FourthInput ^ FourthIndex - 0.0000000038435 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.76922 + 0.0016461 * FourthInput + 0.00012316 * FourthInput ^ ThirdIndex + 0.0000068139 * FourthInput ^ FourthIndex + 0.00000015599 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.75897 + 0.0037731 * FourthInput + 0.00028198 * FourthInput ^ ThirdIndex + 0.000011703 * FourthInput ^ FourthIndex + 0.00000019916 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "34" Then
            _slopeTable(FirstIndex) = 1.4743 - 0.015482 * FourthInput - 0.000096243 * FourthInput ^ ThirdIndex - 0.0000032281 * FourthInput ^ FourthIndex - 0.00000010143 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.2132 - 0.016516 * FourthInput - 0.00015777 * FourthInput ^ ThirdIndex - 0.0000039018 * FourthInput ^ FourthIndex - 0.000000032298 * FourthInput ^ FifthIndex
            ' The third slope constant drops below one here for the first time: 0.99853, against
            ' 1.0066 at "35". That step of about 0.008 matches its neighbours.
            _slopeTable(ThirdIndex) = 0.99853 - 0.017254 * FourthInput - 0.00016422 * FourthInput ^ ThirdIndex - 0.000006642 * FourthInput ^ FourthIndex - 0.00000022971 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.81742 - 0.018336 * FourthInput - 0.00022368 * FourthInput ^ ThirdIndex - 0.0000041365 * FourthInput ^ FourthIndex - 0.000000041798 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.67527 - 0.018245 * FourthInput - 0.00040992 * FourthInput ^ ThirdIndex - 0.000026092 * FourthInput ^ FourthIndex - 0.00000066972 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.101 - 0.012777 * FourthInput - 0.00010216 * FourthInput ^ ThirdIndex - 0.0000020764 * FourthInput ^ FourthIndex - 0.000000020805 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.91374 - 0.01358 * FourthInput - 0.00013041 * FourthInput ^ ThirdIndex - 0.0000028349 * FourthInput ^ FourthIndex - 0.000000049949 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.76014 - 0.014049 * FourthInput - 0.00016434 * FourthInput ^ ThirdIndex - 0.0000058592 * FourthInput ^ FourthIndex - 0.00000014064 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.63316 - 0.014972 * FourthInput - 0.00020683 * FourthInput ^ ThirdIndex - 0.0000016698 * FourthInput ^ FourthIndex + 0.000000081369 * FourthInput ^ FifthIndex
            ' This FifthIndex coefficient, 0.0000000093847, is less than half the "35" value. It
            ' falls to 0.0000000010989 at "33", and the term then adds from "32" through "29".
            _rateTable(FifthIndex) = 0.52876 - 0.015098 * FourthInput - 0.00019892 * FourthInput ^ ThirdIndex - 0.0000032951 * FourthInput ^ FourthIndex - 0.0000000093847 * FourthInput ^ FifthIndex

            _curveA(FirstIndex) = 0.73564 + 0.00046316 * FourthInput + 0.00002663 * FourthInput ^ ThirdIndex + 0.00000088831 * FourthInput ^ FourthIndex + 0.000000013317 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.73194 + 0.0016328 * FourthInput + 0.00012528 * FourthInput ^ ThirdIndex + 0.0000060411 * FourthInput ^ FourthIndex + 0.0000001189 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.72401 + 0.0036753 * FourthInput + 0.00029082 * FourthInput ^ ThirdIndex + 0.000013821 * FourthInput ^ FourthIndex + 0.00000026837 * FourthInput ^ FifthIndex

            _curveB(FirstIndex) = 0.77038 + 0.00052777 * FourthInput + 0.000033214 * FourthInput ^ ThirdIndex + 0.00000065055 * FourthInput ^ FourthIndex - 0.0000000074202 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.76665 + 0.0016564 * FourthInput + 0.00012783 * FourthInput ^ ThirdIndex + 0.0000072701 * FourthInput ^ FourthIndex + 0.00000016906 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.75581 + 0.003821 * FourthInput + 0.00028905 * FourthInput ^ ThirdIndex + 0.000011965 * FourthInput ^ FourthIndex + 0.0000002015 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "33" Then
            ' At FourthInput 1 this gives 1.4632 - 0.015563 - 0.000097686 - 0.0000033302 -
            ' 0.0000001073 ≈ 1.447536. The FourthIndex coefficient of the first slope row is close
            ' to its largest size here; the peak is 0.0000033721 at "32".
            _slopeTable(FirstIndex) = 1.4632 - 0.015563 * FourthInput - 0.000097686 * FourthInput ^ ThirdIndex - 0.0000033302 * FourthInput ^ FourthIndex - 0.0000001073 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.2032 - 0.016625 * FourthInput - 0.00015554 * FourthInput ^ ThirdIndex - 0.0000039564 * FourthInput ^ FourthIndex - 0.000000047324 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 0.99035 - 0.017356 * FourthInput - 0.00016855 * FourthInput ^ ThirdIndex - 0.0000069195 * FourthInput ^ FourthIndex - 0.00000024 * FourthInput ^ FifthIndex
            ' The FourthIndex coefficient of the fourth slope row is smallest in size here,
            ' 0.0000041341, just under the "34" value of 0.0000041365. It grows on both sides, to
            ' 0.000011742 at "40" and 0.000018249 at "25".
            _slopeTable(FourthIndex) = 0.81001 - 0.018423 * FourthInput - 0.00022445 * FourthInput ^ ThirdIndex - 0.0000041341 * FourthInput ^ FourthIndex - 0.00000004446 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.66885 - 0.018381 * FourthInput - 0.00041404 * FourthInput ^ ThirdIndex - 0.000025688 * FourthInput ^ FourthIndex - 0.0000006484 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.094 - 0.012855 * FourthInput - 0.00010526 * FourthInput ^ ThirdIndex - 0.0000021153 * FourthInput ^ FourthIndex - 0.000000019735 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.90775 - 0.013655 * FourthInput - 0.00013469 * FourthInput ^ ThirdIndex - 0.0000029612 * FourthInput ^ FourthIndex - 0.000000048492 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.75496 - 0.014112 * FourthInput - 0.00016609 * FourthInput ^ ThirdIndex - 0.0000062938 * FourthInput ^ FourthIndex - 0.00000016065 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.62854 - 0.015081 * FourthInput - 0.00021197 * FourthInput ^ ThirdIndex - 0.000001791 * FourthInput ^ FourthIndex + 0.00000008151 * FourthInput ^ FifthIndex
            ' The FifthIndex coefficient here, 0.0000000010989, is the smallest in size of any
            ' fifth rate row. One set further down, at "32", the term turns to adding.
            _rateTable(FifthIndex) = 0.52467 - 0.015208 * FourthInput - 0.00020284 * FourthInput ^ ThirdIndex - 0.0000032036 * FourthInput ^ FourthIndex - 0.0000000010989 * FourthInput ^ FifthIndex

            ' The first _curveA constant, 0.73374, is 0.0019 below the "34" value. Its FourthIndex
            ' coefficient, 0.00000088806, is the smallest in that column across all sixteen sets.
            _curveA(FirstIndex) = 0.73374 + 0.00047335 * FourthInput + 0.000027474 * FourthInput ^ ThirdIndex + 0.00000088806 * FourthInput ^ FourthIndex + 0.000000012315 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.72951 + 0.0016424 * FourthInput + 0.00012984 * FourthInput ^ ThirdIndex + 0.0000064574 * FourthInput ^ FourthIndex + 0.00000013019 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.72109 + 0.0037165 * FourthInput + 0.00029671 * FourthInput ^ ThirdIndex + 0.000014115 * FourthInput ^ FourthIndex + 0.00000027429 * FourthInput ^ FifthIndex

            _curveB(FirstIndex) = 0.76826 + 0.00053973 * FourthInput + 0.000034475 * FourthInput ^ ThirdIndex + 0.00000065397 * FourthInput ^ FourthIndex - 0.0000000090071 * FourthInput ^ FifthIndex
            ' The FourthIndex coefficient of the third _curveB row rises at every step:
            ' 0.0000056559 at "40", 0.0000078012 here and 0.000013615 at "26". The "25" row has
            ' 0.0000042933 and also carries two more terms than this one.
            _curveB(ThirdIndex) = 0.76402 + 0.0016624 * FourthInput + 0.00013263 * FourthInput ^ ThirdIndex + 0.0000078012 * FourthInput ^ FourthIndex + 0.00000018512 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.75256 + 0.0038676 * FourthInput + 0.00029711 * FourthInput ^ ThirdIndex + 0.000012364 * FourthInput ^ FourthIndex + 0.0000002083 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "32" Then
            _slopeTable(FirstIndex) = 1.4522 - 0.015661 * FourthInput - 0.00010003 * FourthInput ^ ThirdIndex - 0.0000033721 * FourthInput ^ FourthIndex - 0.00000010981 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.1933 - 0.016748 * FourthInput - 0.0001537 * FourthInput ^ ThirdIndex - 0.0000039763 * FourthInput ^ FourthIndex - 0.000000061801 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 0.98208 - 0.017454 * FourthInput - 0.00017308 * FourthInput ^ ThirdIndex - 0.00000723 * FourthInput ^ FourthIndex - 0.00000025034 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.80273 - 0.018484 * FourthInput - 0.00022709 * FourthInput ^ ThirdIndex - 0.0000044931 * FourthInput ^ FourthIndex - 0.000000058369 * FourthInput ^ FifthIndex
            ' The ThirdIndex coefficient of the fifth slope row peaks in this set at 0.00041434,
            ' just above the 0.00041404 of "33". It falls on both sides, to 0.00030461 at "40" and
            ' 0.00030587 at "25".
            _slopeTable(FifthIndex) = 0.66251 - 0.018511 * FourthInput - 0.00041434 * FourthInput ^ ThirdIndex - 0.000024913 * FourthInput ^ FourthIndex - 0.00000061822 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.0871 - 0.012937 * FourthInput - 0.00010844 * FourthInput ^ ThirdIndex - 0.0000021537 * FourthInput ^ FourthIndex - 0.000000018415 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.90174 - 0.013725 * FourthInput - 0.00013854 * FourthInput ^ ThirdIndex - 0.0000031383 * FourthInput ^ FourthIndex - 0.000000049652 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.74975 - 0.01417 * FourthInput - 0.00016795 * FourthInput ^ ThirdIndex - 0.0000067958 * FourthInput ^ FourthIndex - 0.00000018264 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.62389 - 0.015189 * FourthInput - 0.00021702 * FourthInput ^ ThirdIndex - 0.0000020157 * FourthInput ^ FourthIndex + 0.000000076852 * FourthInput ^ FifthIndex
            ' The fifth rate row adds its FifthIndex term in this set and the next three, "32" to
            ' "29", and subtracts it in every other set. The largest addition is 0.0000000065797
            ' at "31".
            _rateTable(FifthIndex) = 0.5206 - 0.015323 * FourthInput - 0.00020794 * FourthInput ^ ThirdIndex - 0.0000032072 * FourthInput ^ FourthIndex + 0.0000000042152 * FourthInput ^ FifthIndex

            _curveA(FirstIndex) = 0.73178 + 0.00048142 * FourthInput + 0.00002805 * FourthInput ^ ThirdIndex + 0.00000091134 * FourthInput ^ FourthIndex + 0.000000012816 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.72706 + 0.0016481 * FourthInput + 0.00013423 * FourthInput ^ ThirdIndex + 0.0000069445 * FourthInput ^ FourthIndex + 0.00000014463 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.71807 + 0.0037486 * FourthInput + 0.00030261 * FourthInput ^ ThirdIndex + 0.000014527 * FourthInput ^ FourthIndex + 0.00000028554 * FourthInput ^ FifthIndex

            _curveB(FirstIndex) = 0.7661 + 0.00054851 * FourthInput + 0.000035377 * FourthInput ^ ThirdIndex + 0.00000068683 * FourthInput ^ FourthIndex - 0.0000000085976 * FourthInput ^ FifthIndex
            ' The linear coefficient of the third _curveB row peaks here at 0.001664 and falls on
            ' both sides. The seven-term "25" row jumps to 0.0019433.
            _curveB(ThirdIndex) = 0.76132 + 0.001664 * FourthInput + 0.00013756 * FourthInput ^ ThirdIndex + 0.0000084071 * FourthInput ^ FourthIndex + 0.00000020416 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.74922 + 0.0039127 * FourthInput + 0.00030617 * FourthInput ^ ThirdIndex + 0.000012903 * FourthInput ^ FourthIndex + 0.00000021958 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "31" Then
            _slopeTable(FirstIndex) = 1.4411 - 0.015775 * FourthInput - 0.00010327 * FourthInput ^ ThirdIndex - 0.0000033537 * FourthInput ^ FourthIndex - 0.00000010894 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.1834 - 0.016886 * FourthInput - 0.00015227 * FourthInput ^ ThirdIndex - 0.0000039615 * FourthInput ^ FourthIndex - 0.000000075734 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 0.97373 - 0.017548 * FourthInput - 0.00017782 * FourthInput ^ ThirdIndex - 0.0000075733 * FourthInput ^ FourthIndex - 0.00000026072 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.79559 - 0.018518 * FourthInput - 0.00023159 * FourthInput ^ ThirdIndex - 0.0000052137 * FourthInput ^ FourthIndex - 0.000000083525 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.65625 - 0.018634 * FourthInput - 0.0004108 * FourthInput ^ ThirdIndex - 0.000023767 * FourthInput ^ FourthIndex - 0.00000057916 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.0801 - 0.013022 * FourthInput - 0.00011171 * FourthInput ^ ThirdIndex - 0.0000021915 * FourthInput ^ FourthIndex - 0.000000016843 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.89571 - 0.01379 * FourthInput - 0.00014194 * FourthInput ^ ThirdIndex - 0.0000033662 * FourthInput ^ FourthIndex - 0.000000053431 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.74451 - 0.014223 * FourthInput - 0.00016993 * FourthInput ^ ThirdIndex - 0.0000073653 * FourthInput ^ FourthIndex - 0.00000020661 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.61919 - 0.015294 * FourthInput - 0.00022199 * FourthInput ^ ThirdIndex - 0.000002344 * FourthInput ^ FourthIndex + 0.000000067379 * FourthInput ^ FifthIndex
            _rateTable(FifthIndex) = 0.51653 - 0.015444 * FourthInput - 0.0002142 * FourthInput ^ ThirdIndex - 0.0000033051 * FourthInput ^ FourthIndex + 0.0000000065797 * FourthInput ^ FifthIndex

            ' The FourthIndex coefficient is written with seven significant digits,
            ' 0.0000009581599, where its neighbours use five. Its value lies between 0.00000091134
            ' at "32" and 0.0000010284 at "30".
            _curveA(FirstIndex) = 0.72976 + 0.00048737 * FourthInput + 0.000028357 * FourthInput ^ ThirdIndex + 0.0000009581599 * FourthInput ^ FourthIndex + 0.000000014821 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.72458 + 0.00165 * FourthInput + 0.00013845 * FourthInput ^ ThirdIndex + 0.0000075025 * FourthInput ^ FourthIndex + 0.0000001622 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.71496 + 0.0037717 * FourthInput + 0.00030852 * FourthInput ^ ThirdIndex + 0.000015057 * FourthInput ^ FourthIndex + 0.00000030211 * FourthInput ^ FifthIndex

            _curveB(FirstIndex) = 0.7639 + 0.00055411 * FourthInput + 0.00003592 * FourthInput ^ ThirdIndex + 0.00000074906 * FourthInput ^ FourthIndex - 0.000000006193 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.75854 + 0.0016613 * FourthInput + 0.00014263 * FourthInput ^ ThirdIndex + 0.000009088 * FourthInput ^ FourthIndex + 0.00000022619 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.7458 + 0.0039563 * FourthInput + 0.00031622 * FourthInput ^ ThirdIndex + 0.000013581 * FourthInput ^ FourthIndex + 0.00000023532 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "30" Then
            ' At FourthInput 1 this gives 1.4301 - 0.015906 - 0.00010742 - 0.0000032752 -
            ' 0.00000010471 ≈ 1.414083. The "40" row gives about 1.525455 at the same input, so
            ' ten sets lower this entry by about 0.111.
            _slopeTable(FirstIndex) = 1.4301 - 0.015906 * FourthInput - 0.00010742 * FourthInput ^ ThirdIndex - 0.0000032752 * FourthInput ^ FourthIndex - 0.00000010471 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.1735 - 0.017037 * FourthInput - 0.00015124 * FourthInput ^ ThirdIndex - 0.000003912 * FourthInput ^ FourthIndex - 0.000000089121 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 0.96529 - 0.017637 * FourthInput - 0.00018275 * FourthInput ^ ThirdIndex - 0.0000079495 * FourthInput ^ FourthIndex - 0.00000027114 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.78859 - 0.018527 * FourthInput - 0.00023796 * FourthInput ^ ThirdIndex - 0.0000062956 * FourthInput ^ FourthIndex - 0.00000011993 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.65006 - 0.01875 * FourthInput - 0.00040342 * FourthInput ^ ThirdIndex - 0.00002225 * FourthInput ^ FourthIndex - 0.00000053122 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.0731 - 0.013111 * FourthInput - 0.00011507 * FourthInput ^ ThirdIndex - 0.0000022288 * FourthInput ^ FourthIndex - 0.000000015021 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.88966 - 0.013851 * FourthInput - 0.00014492 * FourthInput ^ ThirdIndex - 0.0000036448 * FourthInput ^ FourthIndex - 0.000000059826 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.73924 - 0.014271 * FourthInput - 0.00017202 * FourthInput ^ ThirdIndex - 0.0000080022 * FourthInput ^ FourthIndex - 0.00000023256 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.61446 - 0.015398 * FourthInput - 0.00022686 * FourthInput ^ ThirdIndex - 0.0000027759 * FourthInput ^ FourthIndex + 0.000000053098 * FourthInput ^ FifthIndex
            _rateTable(FifthIndex) = 0.51248 - 0.015571 * FourthInput - 0.00022165 * FourthInput ^ ThirdIndex - 0.0000034974 * FourthInput ^ FourthIndex + 0.0000000059945 * FourthInput ^ FifthIndex

            _curveA(FirstIndex) = 0.72768 + 0.0004912 * FourthInput + 0.000028397 * FourthInput ^ ThirdIndex + 0.0000010284 * FourthInput ^ FourthIndex + 0.000000018326 * FourthInput ^ FifthIndex
            ' The ThirdIndex coefficient of the third _curveA row rises at every step, from
            ' 0.000094364 at "40" through 0.0001425 here to 0.00016081 at "25".
            _curveA(ThirdIndex) = 0.72206 + 0.0016481 * FourthInput + 0.0001425 * FourthInput ^ ThirdIndex + 0.0000081311 * FourthInput ^ FourthIndex + 0.00000018291 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.71176 + 0.0037857 * FourthInput + 0.00031444 * FourthInput ^ ThirdIndex + 0.000015706 * FourthInput ^ FourthIndex + 0.00000032401 * FourthInput ^ FifthIndex

            ' The FifthIndex coefficient of the first _curveB row is nearly zero here,
            ' 0.0000000017958. It is the last subtracting value before the term adds again at
            ' "29".
            _curveB(FirstIndex) = 0.76165 + 0.00055654 * FourthInput + 0.000036104 * FourthInput ^ ThirdIndex + 0.00000084066 * FourthInput ^ FourthIndex - 0.0000000017958 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.7557 + 0.0016542 * FourthInput + 0.00014782 * FourthInput ^ ThirdIndex + 0.0000098436 * FourthInput ^ FourthIndex + 0.00000025119 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.74229 + 0.0039985 * FourthInput + 0.00032727 * FourthInput ^ ThirdIndex + 0.000014397 * FourthInput ^ FourthIndex + 0.00000025553 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "29" Then
            ' The constant 1.419 has three decimals and equals 1.4190. It sits 0.0111 below the
            ' "30" constant, keeping the step of the sets above it.
            _slopeTable(FirstIndex) = 1.419 - 0.016053 * FourthInput - 0.00011246 * FourthInput ^ ThirdIndex - 0.0000031364 * FourthInput ^ FourthIndex - 0.000000097107 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.1636 - 0.017202 * FourthInput - 0.00015061 * FourthInput ^ ThirdIndex - 0.0000038278 * FourthInput ^ FourthIndex - 0.00000010196 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 0.95677 - 0.017721 * FourthInput - 0.00018788 * FourthInput ^ ThirdIndex - 0.0000083587 * FourthInput ^ FourthIndex - 0.00000028161 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.78172 - 0.018509 * FourthInput - 0.00024619 * FourthInput ^ ThirdIndex - 0.0000077388 * FourthInput ^ FourthIndex - 0.00000016756 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.64395 - 0.018861 * FourthInput - 0.00039221 * FourthInput ^ ThirdIndex - 0.000020362 * FourthInput ^ FourthIndex - 0.0000004744 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.066 - 0.013203 * FourthInput - 0.00011851 * FourthInput ^ ThirdIndex - 0.0000022654 * FourthInput ^ FourthIndex - 0.000000012951 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.88359 - 0.013906 * FourthInput - 0.00014745 * FourthInput ^ ThirdIndex - 0.0000039743 * FourthInput ^ FourthIndex - 0.000000068841 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.73395 - 0.014314 * FourthInput - 0.00017423 * FourthInput ^ ThirdIndex - 0.0000087065 * FourthInput ^ FourthIndex - 0.00000026049 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.60969 - 0.015501 * FourthInput - 0.00023164 * FourthInput ^ ThirdIndex - 0.0000033114 * FourthInput ^ FourthIndex + 0.000000034011 * FourthInput ^ FifthIndex
            ' The fifth rate row adds its FifthIndex term here for the last time, by
            ' 0.0000000024319. At "28" the term subtracts 0.0000000040983.
            _rateTable(FifthIndex) = 0.50844 - 0.015704 * FourthInput - 0.00023027 * FourthInput ^ ThirdIndex - 0.000003785 * FourthInput ^ FourthIndex + 0.0000000024319 * FourthInput ^ FifthIndex

            _curveA(FirstIndex) = 0.72554 + 0.00049291 * FourthInput + 0.00002817 * FourthInput ^ ThirdIndex + 0.0000011222 * FourthInput ^ FourthIndex + 0.000000023334 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.71951 + 0.0016423 * FourthInput + 0.00014638 * FourthInput ^ ThirdIndex + 0.0000088306 * FourthInput ^ FourthIndex + 0.00000020677 * FourthInput ^ FifthIndex
            ' The linear coefficient of the fifth _curveA row grows from 0.0032381 at "40" to its
            ' peak here, 0.0037907. It falls back to 0.0037044 at "25".
            _curveA(FifthIndex) = 0.70847 + 0.0037907 * FourthInput + 0.00032037 * FourthInput ^ ThirdIndex + 0.000016473 * FourthInput ^ FourthIndex + 0.00000035123 * FourthInput ^ FifthIndex

            _curveB(FirstIndex) = 0.75937 + 0.00055578 * FourthInput + 0.000035929 * FourthInput ^ ThirdIndex + 0.00000096163 * FourthInput ^ FourthIndex + 0.0000000045953 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.75278 + 0.0016427 * FourthInput + 0.00015315 * FourthInput ^ ThirdIndex + 0.000010674 * FourthInput ^ FourthIndex + 0.00000027919 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.7387 + 0.0040392 * FourthInput + 0.0003393 * FourthInput ^ ThirdIndex + 0.000015351 * FourthInput ^ FourthIndex + 0.00000028021 * FourthInput ^ FifthIndex


        ElseIf My.Settings.Power = "28" Then
            _slopeTable(FirstIndex) = 1.408 - 0.016216 * FourthInput - 0.00011841 * FourthInput ^ ThirdIndex - 0.0000029374 * FourthInput ^ FourthIndex - 0.000000086133 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.1538 - 0.017381 * FourthInput - 0.00015038 * FourthInput ^ ThirdIndex - 0.0000037088 * FourthInput ^ FourthIndex - 0.00000011425 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 0.94817 - 0.017801 * FourthInput - 0.00019321 * FourthInput ^ ThirdIndex - 0.0000088007 * FourthInput ^ FourthIndex - 0.00000029213 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.77498 - 0.018465 * FourthInput - 0.00025629 * FourthInput ^ ThirdIndex - 0.0000095435 * FourthInput ^ FourthIndex - 0.00000022645 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.63792 - 0.018964 * FourthInput - 0.00037716 * FourthInput ^ ThirdIndex - 0.000018104 * FourthInput ^ FourthIndex - 0.0000004087 * FourthInput ^ FifthIndex

            ' At FourthInput 1 this gives 1.059 - 0.013299 - 0.00012203 - 0.0000023017 -
            ' 0.000000010628 ≈ 1.045577. The ThirdIndex coefficient of the first rate row grows in
            ' size at every step, from 0.000085337 at "40" to 0.00013143 at "25".
            _rateTable(FirstIndex) = 1.059 - 0.013299 * FourthInput - 0.00012203 * FourthInput ^ ThirdIndex - 0.0000023017 * FourthInput ^ FourthIndex - 0.000000010628 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.8775 - 0.013957 * FourthInput - 0.00014955 * FourthInput ^ ThirdIndex - 0.0000043546 * FourthInput ^ FourthIndex - 0.000000080473 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.72863 - 0.014353 * FourthInput - 0.00017655 * FourthInput ^ ThirdIndex - 0.0000094783 * FourthInput ^ FourthIndex - 0.0000002904 * FourthInput ^ FifthIndex
            ' The fourth rate row adds its FifthIndex term here for the last time, by
            ' 0.000000010114. From "27" down it subtracts, reaching 0.00000010358 at "25".
            _rateTable(FourthIndex) = 0.60488 - 0.015601 * FourthInput - 0.00023632 * FourthInput ^ ThirdIndex - 0.0000039504 * FourthInput ^ FourthIndex + 0.000000010114 * FourthInput ^ FifthIndex
            _rateTable(FifthIndex) = 0.50441 - 0.015842 * FourthInput - 0.00024006 * FourthInput ^ ThirdIndex - 0.0000041676 * FourthInput ^ FourthIndex - 0.0000000040983 * FourthInput ^ FifthIndex

            _curveA(FirstIndex) = 0.72333 + 0.0004925 * FourthInput + 0.000027674 * FourthInput ^ ThirdIndex + 0.0000012395 * FourthInput ^ FourthIndex + 0.000000029843 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.71693 + 0.0016327 * FourthInput + 0.00015009 * FourthInput ^ ThirdIndex + 0.0000096008 * FourthInput ^ FourthIndex + 0.00000023377 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.70509 + 0.0037867 * FourthInput + 0.00032631 * FourthInput ^ ThirdIndex + 0.000017358 * FourthInput ^ FourthIndex + 0.00000038379 * FourthInput ^ FifthIndex

            _curveB(FirstIndex) = 0.75704 + 0.00055184 * FourthInput + 0.000035394 * FourthInput ^ ThirdIndex + 0.0000011121 * FourthInput ^ FourthIndex + 0.000000012984 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.7498 + 0.0016269 * FourthInput + 0.0001586 * FourthInput ^ ThirdIndex + 0.00001158 * FourthInput ^ FourthIndex + 0.00000031017 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.73502 + 0.0040784 * FourthInput + 0.00035233 * FourthInput ^ ThirdIndex + 0.000016445 * FourthInput ^ FourthIndex + 0.00000030937 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "27" Then
            _slopeTable(FirstIndex) = 1.3969 - 0.016396 * FourthInput - 0.00012525 * FourthInput ^ ThirdIndex - 0.0000026782 * FourthInput ^ FourthIndex - 0.000000071793 * FourthInput ^ FifthIndex
            ' The constant 1.144 equals 1.1440. The second slope constant steps down by 0.0096 to
            ' 0.0101 per set; here the step is 0.0098, from 1.1538 at "28".
            _slopeTable(SecondIndex) = 1.144 - 0.017574 * FourthInput - 0.00015055 * FourthInput ^ ThirdIndex - 0.0000035551 * FourthInput ^ FourthIndex - 0.000000126 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 0.93948 - 0.017877 * FourthInput - 0.00019875 * FourthInput ^ ThirdIndex - 0.0000092756 * FourthInput ^ FourthIndex - 0.00000030269 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.76838 - 0.018395 * FourthInput - 0.00026826 * FourthInput ^ ThirdIndex - 0.00001171 * FourthInput ^ FourthIndex - 0.00000029659 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.63196 - 0.019061 * FourthInput - 0.00035828 * FourthInput ^ ThirdIndex - 0.000015475 * FourthInput ^ FourthIndex - 0.00000033413 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.052 - 0.013398 * FourthInput - 0.00012564 * FourthInput ^ ThirdIndex - 0.0000023373 * FourthInput ^ FourthIndex - 0.0000000080573 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.87139 - 0.014003 * FourthInput - 0.00015121 * FourthInput ^ ThirdIndex - 0.0000047858 * FourthInput ^ FourthIndex - 0.000000094711 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.72328 - 0.014386 * FourthInput - 0.00017899 * FourthInput ^ ThirdIndex - 0.000010317 * FourthInput ^ FourthIndex - 0.00000032229 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.60003 - 0.0157 * FourthInput - 0.00024092 * FourthInput ^ ThirdIndex - 0.000004693 * FourthInput ^ FourthIndex - 0.000000018593 * FourthInput ^ FifthIndex
            _rateTable(FifthIndex) = 0.50038 - 0.015987 * FourthInput - 0.00025102 * FourthInput ^ ThirdIndex - 0.0000046436 * FourthInput ^ FourthIndex - 0.000000013549 * FourthInput ^ FifthIndex

            ' At FourthInput 1 this gives 0.72107 + 0.00048996 + 0.000026911 + 0.0000013804 +
            ' 0.000000037856 ≈ 0.721588. That is about 0.0247 below the 0.746250 of the "40" row
            ' at the same input.
            _curveA(FirstIndex) = 0.72107 + 0.00048996 * FourthInput + 0.000026911 * FourthInput ^ ThirdIndex + 0.0000013804 * FourthInput ^ FourthIndex + 0.000000037856 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.71432 + 0.0016194 * FourthInput + 0.00015363 * FourthInput ^ ThirdIndex + 0.000010442 * FourthInput ^ FourthIndex + 0.0000002639 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.70162 + 0.0037736 * FourthInput + 0.00033226 * FourthInput ^ ThirdIndex + 0.000018362 * FourthInput ^ FourthIndex + 0.00000042167 * FourthInput ^ FifthIndex

            _curveB(FirstIndex) = 0.75467 + 0.00054474 * FourthInput + 0.000034501 * FourthInput ^ ThirdIndex + 0.0000012918 * FourthInput ^ FourthIndex + 0.000000023362 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.74674 + 0.0016067 * FourthInput + 0.00016419 * FourthInput ^ ThirdIndex + 0.00001256 * FourthInput ^ FourthIndex + 0.00000034413 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.73125 + 0.0041163 * FourthInput + 0.00036635 * FourthInput ^ ThirdIndex + 0.000017677 * FourthInput ^ FourthIndex + 0.00000034298 * FourthInput ^ FifthIndex

        ElseIf My.Settings.Power = "26" Then
            ' The ThirdIndex coefficient of the first slope row is largest here, 0.000133. The
            ' "25" row is slightly lower at 0.00013187. From "35" up to "26" it grows at every
            ' step.
            _slopeTable(FirstIndex) = 1.3859 - 0.016592 * FourthInput - 0.000133 * FourthInput ^ ThirdIndex - 0.0000023588 * FourthInput ^ FourthIndex - 0.000000054082 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.1342 - 0.017781 * FourthInput - 0.00015112 * FourthInput ^ ThirdIndex - 0.0000033667 * FourthInput ^ FourthIndex - 0.0000001372 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 0.9307 - 0.017948 * FourthInput - 0.00020448 * FourthInput ^ ThirdIndex - 0.0000097835 * FourthInput ^ FourthIndex - 0.0000003133 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.76191 - 0.018299 * FourthInput - 0.00028209 * FourthInput ^ ThirdIndex - 0.000014237 * FourthInput ^ FourthIndex - 0.00000037797 * FourthInput ^ FifthIndex
            _slopeTable(FifthIndex) = 0.62608 - 0.019152 * FourthInput - 0.00033556 * FourthInput ^ ThirdIndex - 0.000012474 * FourthInput ^ FourthIndex - 0.00000025067 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.045 - 0.0135 * FourthInput - 0.00012934 * FourthInput ^ ThirdIndex - 0.0000023724 * FourthInput ^ FourthIndex - 0.0000000052349 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.86526 - 0.014044 * FourthInput - 0.00015244 * FourthInput ^ ThirdIndex - 0.0000052676 * FourthInput ^ FourthIndex - 0.00000011159 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.71791 - 0.014414 * FourthInput - 0.00018154 * FourthInput ^ ThirdIndex - 0.000011224 * FourthInput ^ FourthIndex - 0.00000035616 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.59514 - 0.015798 * FourthInput - 0.00024543 * FourthInput ^ ThirdIndex - 0.0000055392 * FourthInput ^ FourthIndex - 0.000000052107 * FourthInput ^ FifthIndex
            _rateTable(FifthIndex) = 0.49637 - 0.016137 * FourthInput - 0.00026317 * FourthInput ^ ThirdIndex - 0.0000052155 * FourthInput ^ FourthIndex - 0.000000025994 * FourthInput ^ FifthIndex

            _curveA(FirstIndex) = 0.71874 + 0.00048531 * FourthInput + 0.000025879 * FourthInput ^ ThirdIndex + 0.0000015447 * FourthInput ^ FourthIndex + 0.000000047372 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.71168 + 0.0016021 * FourthInput + 0.000157 * FourthInput ^ ThirdIndex + 0.000011354 * FourthInput ^ FourthIndex + 0.00000029719 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.69806 + 0.0037515 * FourthInput + 0.00033821 * FourthInput ^ ThirdIndex + 0.000019485 * FourthInput ^ FourthIndex + 0.00000046487 * FourthInput ^ FifthIndex

            _curveB(FirstIndex) = 0.75226 + 0.00053445 * FourthInput + 0.00003325 * FourthInput ^ ThirdIndex + 0.0000015009 * FourthInput ^ FourthIndex + 0.000000035736 * FourthInput ^ FifthIndex
            _curveB(ThirdIndex) = 0.74362 + 0.0015822 * FourthInput + 0.00016991 * FourthInput ^ ThirdIndex + 0.000013615 * FourthInput ^ FourthIndex + 0.00000038108 * FourthInput ^ FifthIndex
            _curveB(FifthIndex) = 0.72741 + 0.0041526 * FourthInput + 0.00038137 * FourthInput ^ ThirdIndex + 0.000019047 * FourthInput ^ FourthIndex + 0.00000038107 * FourthInput ^ FifthIndex


        ElseIf My.Settings.Power = "25" Then
            ' At FourthInput 1 this gives 1.3746 - 0.01677 - 0.00013187 - 0.0000020791 -
            ' 0.000000060323 ≈ 1.357696. The "40" row gives about 1.525455, so at that input the
            ' lowest Power lowers this entry by about 0.168.
            _slopeTable(FirstIndex) = 1.3746 - 0.01677 * FourthInput - 0.00013187 * FourthInput ^ ThirdIndex - 0.0000020791 * FourthInput ^ FourthIndex - 0.000000060323 * FourthInput ^ FifthIndex
            _slopeTable(SecondIndex) = 1.1246 - 0.017963 * FourthInput - 0.00015248 * FourthInput ^ ThirdIndex - 0.0000033296 * FourthInput ^ FourthIndex - 0.00000014683 * FourthInput ^ FifthIndex
            _slopeTable(ThirdIndex) = 0.92224 - 0.018025 * FourthInput - 0.00021194 * FourthInput ^ ThirdIndex - 0.000010168 * FourthInput ^ FourthIndex - 0.00000031642 * FourthInput ^ FifthIndex
            _slopeTable(FourthIndex) = 0.75559 - 0.018129 * FourthInput - 0.00029107 * FourthInput ^ ThirdIndex - 0.000018249 * FourthInput ^ FourthIndex - 0.00000054007 * FourthInput ^ FifthIndex
            ' The FourthIndex coefficient of the fifth slope row is smallest in size here,
            ' 0.000009154, after peaking at 0.000026125 at "35". It roughly halves between "28"
            ' and "25".
            _slopeTable(FifthIndex) = 0.62016 - 0.01929 * FourthInput - 0.00030587 * FourthInput ^ ThirdIndex - 0.000009154 * FourthInput ^ FourthIndex - 0.00000017756 * FourthInput ^ FifthIndex

            _rateTable(FirstIndex) = 1.0379 - 0.013607 * FourthInput - 0.00013143 * FourthInput ^ ThirdIndex - 0.0000024312 * FourthInput ^ FourthIndex - 0.0000000056898 * FourthInput ^ FifthIndex
            _rateTable(SecondIndex) = 0.85917 - 0.01407 * FourthInput - 0.00015313 * FourthInput ^ ThirdIndex - 0.000005823 * FourthInput ^ FourthIndex - 0.00000013032 * FourthInput ^ FifthIndex
            _rateTable(ThirdIndex) = 0.7126 - 0.014465 * FourthInput - 0.00018435 * FourthInput ^ ThirdIndex - 0.00001215 * FourthInput ^ FourthIndex - 0.00000039495 * FourthInput ^ FifthIndex
            _rateTable(FourthIndex) = 0.59039 - 0.015882 * FourthInput - 0.0002526 * FourthInput ^ ThirdIndex - 0.000006905 * FourthInput ^ FourthIndex - 0.00000010358 * FourthInput ^ FifthIndex
            ' At FourthInput 1 this gives 0.49233 - 0.016361 - 0.0002848 - 0.0000061948 -
            ' 0.000000044391 ≈ 0.475678. The "40" row gives about 0.538712 at that input, a gap of
            ' about 0.063.
            _rateTable(FifthIndex) = 0.49233 - 0.016361 * FourthInput - 0.0002848 * FourthInput ^ ThirdIndex - 0.0000061948 * FourthInput ^ FourthIndex - 0.000000044391 * FourthInput ^ FifthIndex

            _curveA(FirstIndex) = 0.71628 + 0.00049553 * FourthInput + 0.000026005 * FourthInput ^ ThirdIndex + 0.0000015904 * FourthInput ^ FourthIndex + 0.00000005008 * FourthInput ^ FifthIndex
            _curveA(ThirdIndex) = 0.70901 + 0.0015928 * FourthInput + 0.00016081 * FourthInput ^ ThirdIndex + 0.000012315 * FourthInput ^ FourthIndex + 0.00000033235 * FourthInput ^ FifthIndex
            _curveA(FifthIndex) = 0.69422 + 0.0037044 * FourthInput + 0.00034233 * FourthInput ^ ThirdIndex + 0.000020439 * FourthInput ^ FourthIndex + 0.00000050308 * FourthInput ^ FifthIndex

            ' The "25" set is the only one whose _curveB rows reach SeventhIndex, and all three of
            ' its _curveB rows do. These rows have more terms than any row in the other branches.
            _curveB(FirstIndex) = 0.75002 + 0.00057384 * FourthInput + 0.000018049 * FourthInput ^ ThirdIndex + 0.00000041017 * FourthInput ^ FourthIndex + 0.00000011616 * FourthInput ^ FifthIndex + 0.0000000069691 * FourthInput ^ SixthIndex + 0.00000000011301 * FourthInput ^ SeventhIndex
            ' At FourthInput 1 this gives 0.74169 + 0.0019433 + 0.00011399 + 0.0000042933 +
            ' 0.00000060089 + 0.000000054727 + 0.0000000014626 ≈ 0.743752. Every term adds in this
            ' row, while the row below subtracts its last three terms.
            _curveB(ThirdIndex) = 0.74169 + 0.0019433 * FourthInput + 0.00011399 * FourthInput ^ ThirdIndex + 0.0000042933 * FourthInput ^ FourthIndex + 0.00000060089 * FourthInput ^ FifthIndex + 0.000000054727 * FourthInput ^ SixthIndex + 0.0000000014626 * FourthInput ^ SeventhIndex
            ' At FourthInput 1 this row gives about 0.727935. Together with the third row, the
            ' averaging after the branch then sets _curveB(FourthIndex) to (0.743752 + 0.727935) *
            ' 0.5 ≈ 0.735844 for this set at that input.
            _curveB(FifthIndex) = 0.7233 + 0.0041879 * FourthInput + 0.00042698 * FourthInput ^ ThirdIndex + 0.000020866 * FourthInput ^ FourthIndex - 0.00000048018 * FourthInput ^ FifthIndex - 0.000000085047 * FourthInput ^ SixthIndex - 0.0000000021363 * FourthInput ^ SeventhIndex

        End If

        ' The buffer is refreshed from _fourthModelAngles on every call before the level adjustment.
        ' The shifts below therefore start from _fourthModelAngles each time, not from the previous
        ' call's adjusted buffer. The copy runs even when no Power branch matched.
        For i = FirstIndex To FifthIndex Step 1
            ' The copy runs over the FirstIndex to FifthIndex bounds of the tables, while the
            ' regime loops further down run 0 to 4. Nothing in this method writes
            ' _fourthModelAngles, so it stays the fixed source that each call's shift starts from.
            _angleBuffer(i) = _fourthModelAngles(i)
        Next

        ' Only the first, third and fifth entries of _curveA and _curveB come from the
        ' polynomials. The second and fourth are the plain averages of their neighbours. They must
        ' be computed after the branch so they use this call's endpoints and not those of an
        ' earlier Power. Example with Power "40", taking only the leading constants: (0.74587 +
        ' 0.74582) * 0.5 = 0.745845.
        _curveA(SecondIndex) = (_curveA(FirstIndex) + _curveA(ThirdIndex)) * 0.5
        ' The fourth entry follows the same rule. With Power "40" and only the leading constants:
        ' (0.74582 + 0.73967) * 0.5 = 0.742745. It reads the third entry, so it has to come after
        ' the branch has written that row.
        _curveA(FourthIndex) = (_curveA(ThirdIndex) + _curveA(FifthIndex)) * 0.5
        ' Same averaging for _curveB. With Power "40" and only the leading constants: (0.78234 +
        ' 0.78098) * 0.5 = 0.78166.
        _curveB(SecondIndex) = (_curveB(FirstIndex) + _curveB(ThirdIndex)) * 0.5
        ' With Power "40" and only the leading constants: (0.78098 + 0.77352) * 0.5 = 0.77725.
        ' When no Power matched, both averages are rebuilt from endpoints an earlier call left,
        ' which gives back the averages that call made.
        _curveB(FourthIndex) = (_curveB(ThirdIndex) + _curveB(FifthIndex)) * 0.5

        ' Three regimes by level. At or above _breakpoint1 the _curveA values apply. From
        ' _breakpoint3 up to _breakpoint1 a blend of both curves applies. Below _breakpoint3 the
        ' _curveB values apply. _breakpoint1 is tested first, so the middle regime is reached only
        ' when _breakpoint3 is below _breakpoint1. Otherwise every level at or above _breakpoint1
        ' takes _curveA and the rest take _curveB. The regime depends only on the level, not on
        ' whether it lies above or below _defaultValue; the sign of the gap carries the direction.
        ' The empty equal branch only skips work, because a zero gap would make every adjustment
        ' below zero anyway.
        If _currentLevel = _defaultValue Then
        ElseIf _currentLevel >= _breakpoint1 Then
            ' These loops index 0 to 4 directly, while the tables above are filled at FirstIndex
            ' to FifthIndex. They touch the same five entries only while those constants run 0 to
            ' 4.
            For i = 0 To 4 Step 1

                ' The gap is _defaultValue minus _currentLevel, so a level below the default
                ' lowers the buffer and a level above raises it. Example: _defaultValue 20,
                ' _currentLevel 18 and _curveA(i) 0.75 give a gap of 2 and a shift of 2 * 0.75 =
                ' 1.5 downward.
                _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _curveA(i)
                ' The slope shift is 0.001 per unit of gap in every regime and uses neither curve.
                ' For a gap of 2 it lowers each slope entry by 0.002. It lands on the values the
                ' Power branch just wrote. With no matching Power, it lands on whatever the table
                ' already held.
                _slopeTable(i) = _slopeTable(i) - (_defaultValue - _currentLevel) * 0.001
            Next
        ElseIf _currentLevel >= _breakpoint3 Then
            ' _interpolated is written only in this regime. In the other two regimes it keeps
            ' whatever an earlier call left in it.
            For i = 0 To 4 Step 1
                ' Blends from _curveB toward _curveA by one tenth per unit of level above
                ' _breakpoint3. Example: with _currentLevel four above _breakpoint3, _curveA(i) =
                ' 0.75 and _curveB(i) = 0.78, the weight is 0.4. The result is 0.78 + 0.4 * (0.75
                ' - 0.78) = 0.768. The weight reaches 1, the pure _curveA value, only ten units
                ' above _breakpoint3. So this regime joins the _curveA regime without a jump only
                ' when _breakpoint1 sits exactly ten above _breakpoint3.
                _interpolated(i) = _curveB(i) + (_currentLevel - _breakpoint3) * (_curveA(i) - _curveB(i)) * 0.1
                ' Same gap as in the other regimes, scaled by the blended value instead of a
                ' single curve.
                _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _interpolated(i)
                ' In this regime, too, the slope shift ignores the blend. Example: _defaultValue
                ' 20 and _currentLevel 23 give a gap of -3, so each slope entry rises by 0.003 and
                ' each buffer entry rises by 3 times _interpolated(i).
                _slopeTable(i) = _slopeTable(i) - (_defaultValue - _currentLevel) * 0.001
            Next
        Else
            ' Reached only when _currentLevel differs from _defaultValue and is below both
            ' _breakpoint1 and _breakpoint3. If _breakpoint3 is not below _breakpoint1, that
            ' covers every level below _breakpoint1.
            For i = 0 To 4 Step 1

                ' Below _breakpoint3 only _curveB is used, with no blending toward _curveA.
                _angleBuffer(i) = _angleBuffer(i) - (_defaultValue - _currentLevel) * _curveB(i)
                ' Example: _defaultValue 20, _currentLevel 12 and _curveB(i) 0.78 give a gap of 8.
                ' That makes a buffer shift of 8 * 0.78 = 6.24 downward and a slope drop of 8 *
                ' 0.001 = 0.008.
                _slopeTable(i) = _slopeTable(i) - (_defaultValue - _currentLevel) * 0.001
            Next
        End If
        ' Runs only after the tables and the buffer hold their final values for this call. Placed
        ' before the level adjustment, it would see the unshifted buffer and slope table.
        RunSimulation(FirstIndex)
    End Sub



End Class
End Namespace
