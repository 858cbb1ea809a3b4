Namespace App
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Fills the correction tables for the current power setting from fitted polynomials in
    ''' FourthInput and completes the curve midpoints. It then adjusts the angles and slopes for the
    ''' current level and reruns the simulation. Each step reads what the one before it wrote, so
    ''' the order must stay as it is.
    ''' </summary>
    Private Sub RunThirdModel()
        ' The counter i drives the three level loops and j drives only the copy into _angleBuffer.
        ' Both are declared once at method scope, and each For statement sets its own counter at
        ' the start, so neither carries a value from one block into the next.
        Dim i As Integer
        Dim j As Integer
        ' Every whole Power value from 25 through 40 has its own case, and only those values
        ' match. Any other value assigns nothing, so all four tables keep what they held before
        ' this call, and the steps after the Select still run on them. Each matching case writes
        ' every _slopeTable and _rateTable entry, and the First, Third and Fifth entries of
        ' _curveA and _curveB.
        Select Case My.Settings.Power
            ' Each case evaluates fitted polynomials in FourthInput. Each has a constant and a
            ' linear term, then terms raised to ThirdIndex, FourthIndex, FifthIndex and, in a few
            ' rows, SixthIndex and SeventhIndex. Signs differ between rows and between cases, so
            ' keep each coefficient with its own sign when editing.
            Case 40
                ' VB evaluates ^ before * and before + or -, so each term is its coefficient times
                ' FourthInput raised to the index, never the coefficient raised to the index. For
                ' example, with FourthInput at 10 the linear term here is -0.015242 * 10 =
                ' -0.15242, so the constant and linear terms together give 1.36378 before the
                ' higher terms are subtracted.
                _slopeTable(FirstIndex)=1.5162 - 0.015242*FourthInput - 0.000097369*FourthInput^ThirdIndex - 0.0000013205*FourthInput^FourthIndex - 0.000000036856*FourthInput^FifthIndex
                ' The index names serve both as array positions and as exponents. Because they
                ' index arrays they are whole numbers, so a negative FourthInput still gives a
                ' real result, and whether its index is odd or even decides the sign of each
                ' power.
                _slopeTable(SecondIndex)=1.251 - 0.01565*FourthInput - 0.00012178*FourthInput^ThirdIndex - 0.0000042205*FourthInput^FourthIndex - 0.000000091184*FourthInput^FifthIndex
                ' Within this case the slope constants fall from entry to entry (1.5162, 1.251,
                ' 1.0317, 0.84963, 0.70385), while the linear coefficients stay between -0.0152
                ' and -0.0174. The five entries therefore differ mostly by their constants and
                ' move almost in parallel as FourthInput changes.
                _slopeTable(ThirdIndex)=1.0317 - 0.016915*FourthInput - 0.00017416*FourthInput^ThirdIndex - 0.0000034643*FourthInput^FourthIndex - 0.000000056476*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.84963 - 0.017338*FourthInput - 0.00015733*FourthInput^ThirdIndex - 0.000002848*FourthInput^FourthIndex - 0.000000078716*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.70385 - 0.017306*FourthInput - 0.00017058*FourthInput^ThirdIndex - 0.0000026813*FourthInput^FourthIndex - 0.00000002953*FourthInput^FifthIndex

                ' The rate table has the same shape with smaller constants: 1.1238 here against
                ' 1.5162 for the first slope entry. The level branches after the Select never
                ' touch _rateTable, so when this method returns its entries are exactly as fitted,
                ' or unchanged from before when no case matched.
                _rateTable(FirstIndex)=1.1238 - 0.012316*FourthInput - 0.000071836*FourthInput^ThirdIndex - 0.0000017764*FourthInput^FourthIndex - 0.000000079217*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.93658 - 0.01299*FourthInput - 0.00011207*FourthInput^ThirdIndex - 0.0000028994*FourthInput^FourthIndex - 0.000000078957*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.78066 - 0.013381*FourthInput - 0.00014557*FourthInput^ThirdIndex - 0.0000053826*FourthInput^FourthIndex - 0.00000011413*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.65217 - 0.013962*FourthInput - 0.00018334*FourthInput^ThirdIndex - 0.0000062863*FourthInput^FourthIndex - 0.00000012817*FourthInput^FifthIndex
                ' In this row the FourthIndex and FifthIndex terms are added while the lower terms
                ' are subtracted, so for a large positive FourthInput the highest terms pull this
                ' entry back up. This entry keeps that mixed pattern from power 40 down to 33. At
                ' 32 only the FifthIndex term is still added, and from 31 down every term is
                ' subtracted.
                _rateTable(FifthIndex)=0.54563 - 0.014259*FourthInput - 0.00010477*FourthInput^ThirdIndex + 0.0000035656*FourthInput^FourthIndex + 0.000000165*FourthInput^FifthIndex

                ' Only the First, Third and Fifth entries of _curveA and _curveB are fitted in
                ' every case; Second and Fourth are filled in as midpoints after the Select. At
                ' power 40 the first entry of each curve adds a SixthIndex term.
                _curveA(FirstIndex)=0.74587 + 0.00036886*FourthInput + 0.0000095282*FourthInput^ThirdIndex + 0.0000010558*FourthInput^FourthIndex + 0.000000089688*FourthInput^FifthIndex + 0.0000000019405*FourthInput^SixthIndex
                ' Only First, Third and Fifth are fitted, and the midpoint lines after the Select
                ' use this Third value in both Second and Fourth. An edit to this row therefore
                ' shifts three of the five _curveA values that the level branches read.
                _curveA(ThirdIndex)=0.74582 + 0.0014952*FourthInput + 0.000094364*FourthInput^ThirdIndex + 0.0000050295*FourthInput^FourthIndex + 0.00000011713*FourthInput^FifthIndex
                ' Here the fitted constants are 0.74587, 0.74582 and 0.73967. Taking a mean is
                ' linear, so after the midpoint step the constant part of _curveA at Fourth is
                ' (0.74582 + 0.73967) / 2 = 0.742745.
                _curveA(FifthIndex)=0.73967 + 0.0032381*FourthInput + 0.00025568*FourthInput^ThirdIndex + 0.000014546*FourthInput^FourthIndex + 0.00000034473*FourthInput^FifthIndex

                ' At this power every _curveB constant is larger than the matching _curveA
                ' constant, as in 0.78234 against 0.74587 here. When the middle level branch
                ' blends from _curveB toward _curveA, the constant part of the blend therefore
                ' shrinks as the level rises.
                _curveB(FirstIndex)=0.78234 + 0.0004002*FourthInput + 0.000011949*FourthInput^ThirdIndex + 0.00000093202*FourthInput^FourthIndex + 0.000000081228*FourthInput^FifthIndex + 0.0000000018633*FourthInput^SixthIndex
                _curveB(ThirdIndex)=0.78098 + 0.0015294*FourthInput + 0.00010177*FourthInput^ThirdIndex + 0.0000056559*FourthInput^FourthIndex + 0.00000013539*FourthInput^FifthIndex
                ' At this power the linear coefficients of both curves grow from First to Fifth
                ' (0.0004002, 0.0015294 and 0.0035113 for _curveB), so Fifth reacts most to
                ' FourthInput. At FourthInput 10 the linear part alone adds 0.035113 here against
                ' 0.004002 at First.
                _curveB(FifthIndex)=0.77352 + 0.0035113*FourthInput + 0.00026151*FourthInput^ThirdIndex + 0.000012476*FourthInput^FourthIndex + 0.0000002545*FourthInput^FifthIndex

            ' Every case assigns the same sixteen entries in the same order: five slope entries,
            ' five rate entries, then three entries of each curve. A new power value needs all
            ' sixteen rows, because any entry a case leaves out keeps its value from an earlier
            ' call. The Select does no blending between cases, so power 39 uses these rows alone
            ' and shares nothing with 40 or 38.
            Case 39
                ' The constants change by about a hundredth from one case to the next. The first
                ' slope constant is 1.5162 at 40, 1.5048 here and 1.4936 at 38, which are steps of
                ' 0.0114 and 0.0112.
                _slopeTable(FirstIndex)=1.5048 - 0.015269*FourthInput - 0.000092688*FourthInput^ThirdIndex - 0.000001691*FourthInput^FourthIndex - 0.000000058571*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.2415 - 0.015746*FourthInput - 0.00012868*FourthInput^ThirdIndex - 0.0000043441*FourthInput^FourthIndex - 0.000000084356*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=1.0234 - 0.016972*FourthInput - 0.000172*FourthInput^ThirdIndex - 0.0000037175*FourthInput^FourthIndex - 0.000000075279*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.84285 - 0.017462*FourthInput - 0.00017296*FourthInput^ThirdIndex - 0.0000030272*FourthInput^FourthIndex - 0.00000005948*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.69851 - 0.017401*FourthInput - 0.000225*FourthInput^ThirdIndex - 0.0000085372*FourthInput^FourthIndex - 0.00000019408*FourthInput^FifthIndex

                ' The rate constants step evenly here. The first is 1.1238 at 40, 1.117 here and
                ' 1.1102 at 38, a drop of 0.0068 at each step.
                _rateTable(FirstIndex)=1.117 - 0.012405*FourthInput - 0.000080449*FourthInput^ThirdIndex - 0.0000016153*FourthInput^FourthIndex - 0.000000053403*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.93051 - 0.01305*FourthInput - 0.00011387*FourthInput^ThirdIndex - 0.0000030166*FourthInput^FourthIndex - 0.000000078387*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.77573 - 0.013505*FourthInput - 0.00015081*FourthInput^ThirdIndex - 0.0000052627*FourthInput^FourthIndex - 0.00000010644*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.64753 - 0.014031*FourthInput - 0.00018566*FourthInput^ThirdIndex - 0.0000067443*FourthInput^FourthIndex - 0.00000014666*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.54192 - 0.014349*FourthInput - 0.00010864*FourthInput^ThirdIndex + 0.0000036931*FourthInput^FourthIndex + 0.00000017387*FourthInput^FifthIndex

                ' At power 39 only the first _curveA entry carries a SixthIndex term, and that
                ' term is subtracted. The first _curveB entry stops at FifthIndex.
                _curveA(FirstIndex)=0.7442 + 0.00037856*FourthInput + 0.00001943*FourthInput^ThirdIndex + 0.0000012951*FourthInput^FourthIndex + 0.000000034601*FourthInput^FifthIndex - 0.00000000031305*FourthInput^SixthIndex
                _curveA(ThirdIndex)=0.74359 + 0.0015277*FourthInput + 0.00009994*FourthInput^ThirdIndex + 0.0000050212*FourthInput^FourthIndex + 0.00000010958*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.73729 + 0.0033336*FourthInput + 0.00026151*FourthInput^ThirdIndex + 0.000014129*FourthInput^FourthIndex + 0.00000031868*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.78035 + 0.00042031*FourthInput + 0.000021526*FourthInput^ThirdIndex + 0.0000010739*FourthInput^FourthIndex + 0.000000030411*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.77877 + 0.0015614*FourthInput + 0.00010578*FourthInput^ThirdIndex + 0.0000057377*FourthInput^FourthIndex + 0.00000013354*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.77078 + 0.0035666*FourthInput + 0.00026361*FourthInput^ThirdIndex + 0.000012044*FourthInput^FourthIndex + 0.0000002345*FourthInput^FifthIndex

            ' From this case down to 26 every row in all four tables stops at FifthIndex.
            ' SixthIndex terms appear only at 40 and 39, and SeventhIndex terms only at 25.
            Case 38
                _slopeTable(FirstIndex)=1.4936 - 0.015308*FourthInput - 0.000089391*FourthInput^ThirdIndex - 0.0000020053*FourthInput^FourthIndex - 0.000000076192*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.232 - 0.015847*FourthInput - 0.00013486*FourthInput^ThirdIndex - 0.0000044495*FourthInput^FourthIndex - 0.000000079296*FourthInput^FifthIndex
                ' The linear coefficient of the third slope entry grows steadily in size as power
                ' falls. It is -0.016915 at 40, -0.017028 here and -0.01763 at 26, about 0.00005
                ' more per step.
                _slopeTable(ThirdIndex)=1.0151 - 0.017028*FourthInput - 0.00017047*FourthInput^ThirdIndex - 0.00000401*FourthInput^FourthIndex - 0.000000094071*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.83599 - 0.017586*FourthInput - 0.00018729*FourthInput^ThirdIndex - 0.0000032022*FourthInput^FourthIndex - 0.000000042766*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.69304 - 0.017505*FourthInput - 0.00027426*FourthInput^ThirdIndex - 0.000013714*FourthInput^FourthIndex - 0.00000033849*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.1102 - 0.012491*FourthInput - 0.000088019*FourthInput^ThirdIndex - 0.0000014996*FourthInput^FourthIndex - 0.000000031902*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.92445 - 0.013112*FourthInput - 0.0001158*FourthInput^ThirdIndex - 0.0000031408*FourthInput^FourthIndex - 0.000000078321*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.77075 - 0.013619*FourthInput - 0.0001556*FourthInput^ThirdIndex - 0.0000052306*FourthInput^FourthIndex - 0.0000001028*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.64289 - 0.014105*FourthInput - 0.00018816*FourthInput^ThirdIndex - 0.0000071509*FourthInput^FourthIndex - 0.00000016272*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.53818 - 0.014438*FourthInput - 0.00011358*FourthInput^ThirdIndex + 0.000003629*FourthInput^FourthIndex + 0.00000017593*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.74263 + 0.0004012*FourthInput + 0.000020578*FourthInput^ThirdIndex + 0.0000011244*FourthInput^FourthIndex + 0.000000032346*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.74132 + 0.0015564*FourthInput + 0.00010535*FourthInput^ThirdIndex + 0.0000050836*FourthInput^FourthIndex + 0.00000010516*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.73481 + 0.00342*FourthInput + 0.00026736*FourthInput^ThirdIndex + 0.000013831*FourthInput^FourthIndex + 0.00000029797*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.77844 + 0.00044816*FourthInput + 0.000024581*FourthInput^ThirdIndex + 0.00000093043*FourthInput^FourthIndex + 0.000000018855*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.77649 + 0.0015891*FourthInput + 0.00010993*FourthInput^ThirdIndex + 0.0000058945*FourthInput^FourthIndex + 0.00000013467*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.76795 + 0.0036204*FourthInput + 0.00026672*FourthInput^ThirdIndex + 0.000011751*FourthInput^FourthIndex + 0.00000021896*FourthInput^FifthIndex

            Case 37
                _slopeTable(FirstIndex)=1.4823 - 0.015361*FourthInput - 0.000087483*FourthInput^ThirdIndex - 0.0000022628*FourthInput^FourthIndex - 0.000000089715*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.2225 - 0.015953*FourthInput - 0.00014032*FourthInput^ThirdIndex - 0.0000045364*FourthInput^FourthIndex - 0.000000076016*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=1.0068 - 0.017083*FourthInput - 0.00016957*FourthInput^ThirdIndex - 0.0000043418*FourthInput^FourthIndex - 0.00000011287*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.82906 - 0.01771*FourthInput - 0.00020032*FourthInput^ThirdIndex - 0.0000033725*FourthInput^FourthIndex - 0.000000028556*FourthInput^FifthIndex
                ' The ThirdIndex coefficient of the fifth slope entry grows in size from
                ' 0.00017058 at 40 through 0.00031837 here. It peaks at 0.0004858 at 29 and eases
                ' again below that, so no single trend across powers predicts it.
                _slopeTable(FifthIndex)=0.68744 - 0.01762*FourthInput - 0.00031837*FourthInput^ThirdIndex - 0.000018212*FourthInput^FourthIndex - 0.00000046278*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.1034 - 0.012572*FourthInput - 0.000094545*FourthInput^ThirdIndex - 0.0000014293*FourthInput^FourthIndex - 0.000000014718*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.9184 - 0.013176*FourthInput - 0.00011784*FourthInput^ThirdIndex - 0.0000032718*FourthInput^FourthIndex - 0.000000078751*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.76572 - 0.013723*FourthInput - 0.00015992*FourthInput^ThirdIndex - 0.0000052861*FourthInput^FourthIndex - 0.00000010324*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.63826 - 0.014183*FourthInput - 0.00019082*FourthInput^ThirdIndex - 0.000007506*FourthInput^FourthIndex - 0.00000017633*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.5344 - 0.014528*FourthInput - 0.00011958*FourthInput^ThirdIndex + 0.0000033738*FourthInput^FourthIndex + 0.00000017122*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.74097 + 0.00041986*FourthInput + 0.000022493*FourthInput^ThirdIndex + 0.0000010301*FourthInput^FourthIndex + 0.000000025338*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.73902 + 0.0015812*FourthInput + 0.00011059*FourthInput^ThirdIndex + 0.0000052168*FourthInput^FourthIndex + 0.00000010388*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.73225 + 0.0034974*FourthInput + 0.00027321*FourthInput^ThirdIndex + 0.000013651*FourthInput^FourthIndex + 0.00000028258*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.77649 + 0.00047283*FourthInput + 0.000027278*FourthInput^ThirdIndex + 0.00000081641*FourthInput^FourthIndex + 0.0000000092963*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.77414 + 0.0016125*FourthInput + 0.00011421*FourthInput^ThirdIndex + 0.0000061261*FourthInput^FourthIndex + 0.0000001388*FourthInput^FifthIndex
                ' At this power the linear coefficient of _curveB at Fifth (0.0036727) is larger
                ' than that of _curveA at Fifth (0.0034974). For a rising FourthInput the two
                ' curves therefore drift apart at this entry, which widens the gap that the middle
                ' level branch blends across.
                _curveB(FifthIndex)=0.76505 + 0.0036727*FourthInput + 0.00027081*FourthInput^ThirdIndex + 0.000011596*FourthInput^FourthIndex + 0.00000020789*FourthInput^FifthIndex

            Case 36
                _slopeTable(FirstIndex)=1.4712 - 0.015426*FourthInput - 0.000086963*FourthInput^ThirdIndex - 0.0000024638*FourthInput^FourthIndex - 0.000000099139*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.213 - 0.016065*FourthInput - 0.00014507*FourthInput^ThirdIndex - 0.000004605*FourthInput^FourthIndex - 0.000000074513*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.99851 - 0.017137*FourthInput - 0.00016931*FourthInput^ThirdIndex - 0.0000047129*FourthInput^FourthIndex - 0.00000013168*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.82206 - 0.017835*FourthInput - 0.00021205*FourthInput^ThirdIndex - 0.0000035387*FourthInput^FourthIndex - 0.000000016868*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.68169 - 0.017745*FourthInput - 0.00035733*FourthInput^ThirdIndex - 0.000022032*FourthInput^FourthIndex - 0.00000056695*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.0965 - 0.012649*FourthInput - 0.00010003*FourthInput^ThirdIndex - 0.0000014043*FourthInput^FourthIndex - 0.0000000018436*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.91235 - 0.013242*FourthInput - 0.00012001*FourthInput^ThirdIndex - 0.0000034098*FourthInput^FourthIndex - 0.000000079686*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.76066 - 0.013819*FourthInput - 0.00016377*FourthInput^ThirdIndex - 0.0000054293*FourthInput^FourthIndex - 0.00000010773*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.63364 - 0.014265*FourthInput - 0.00019365*FourthInput^ThirdIndex - 0.0000078096*FourthInput^FourthIndex - 0.0000001875*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.5306 - 0.014617*FourthInput - 0.00012665*FourthInput^ThirdIndex + 0.0000029261*FourthInput^FourthIndex + 0.00000015967*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.73926 + 0.00043642*FourthInput + 0.000024139*FourthInput^ThirdIndex + 0.00000095933*FourthInput^FourthIndex + 0.000000019828*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.73669 + 0.0016023*FourthInput + 0.00011565*FourthInput^ThirdIndex + 0.0000054208*FourthInput^FourthIndex + 0.00000010575*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.72959 + 0.0035658*FourthInput + 0.00027907*FourthInput^ThirdIndex + 0.000013589*FourthInput^FourthIndex + 0.00000027252*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.77449 + 0.00049433*FourthInput + 0.000029616*FourthInput^ThirdIndex + 0.00000073171*FourthInput^FourthIndex + 0.0000000017288*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.77171 + 0.0016315*FourthInput + 0.00011862*FourthInput^ThirdIndex + 0.0000064325*FourthInput^FourthIndex + 0.0000001459*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.76205 + 0.0037236*FourthInput + 0.00027589*FourthInput^ThirdIndex + 0.00001158*FourthInput^FourthIndex + 0.00000020129*FourthInput^FifthIndex

            Case 35
                _slopeTable(FirstIndex)=1.4601 - 0.015503*FourthInput - 0.000087829*FourthInput^ThirdIndex - 0.0000026081*FourthInput^FourthIndex - 0.00000010447*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.2035 - 0.016182*FourthInput - 0.0001491*FourthInput^ThirdIndex - 0.0000046552*FourthInput^FourthIndex - 0.000000074786*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.9902 - 0.017191*FourthInput - 0.00016968*FourthInput^ThirdIndex - 0.0000051234*FourthInput^FourthIndex - 0.00000015048*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.81498 - 0.017959*FourthInput - 0.00022248*FourthInput^ThirdIndex - 0.0000037007*FourthInput^FourthIndex - 0.000000007703*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.67582 - 0.01788*FourthInput - 0.00039113*FourthInput^ThirdIndex - 0.000025172*FourthInput^FourthIndex - 0.000000651*FourthInput^FifthIndex

                ' Here the FifthIndex term of the first rate entry changes from subtracted to
                ' added. It stays added through power 32 and is subtracted again from 31 down, so
                ' the sign of this term belongs to each case and is not shared between neighbours.
                _rateTable(FirstIndex)=1.0896 - 0.012722*FourthInput - 0.00010447*FourthInput^ThirdIndex - 0.0000014247*FourthInput^FourthIndex + 0.0000000067157*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.90631 - 0.013311*FourthInput - 0.00012229*FourthInput^ThirdIndex - 0.0000035547*FourthInput^FourthIndex - 0.00000008112*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.75555 - 0.013904*FourthInput - 0.00016716*FourthInput^ThirdIndex - 0.0000056603*FourthInput^FourthIndex - 0.00000011629*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.62903 - 0.014351*FourthInput - 0.00019664*FourthInput^ThirdIndex - 0.0000080618*FourthInput^FourthIndex - 0.00000019623*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.52677 - 0.014708*FourthInput - 0.00013479*FourthInput^ThirdIndex + 0.0000022867*FourthInput^FourthIndex + 0.00000014131*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.73748 + 0.00045085*FourthInput + 0.000025519*FourthInput^ThirdIndex + 0.00000091204*FourthInput^FourthIndex + 0.000000015819*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.73433 + 0.0016194*FourthInput + 0.00012055*FourthInput^ThirdIndex + 0.0000056956*FourthInput^FourthIndex + 0.00000011076*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.72685 + 0.003625*FourthInput + 0.00028494*FourthInput^ThirdIndex + 0.000013646*FourthInput^FourthIndex + 0.00000026778*FourthInput^FifthIndex

                ' Here the FifthIndex term of the first _curveB entry is subtracted, as it is in
                ' every case from 35 down to 30. At 36 and above, and at 29 and below, it is
                ' added.
                _curveB(FirstIndex)=0.77246 + 0.00051264*FourthInput + 0.000031594*FourthInput^ThirdIndex + 0.00000067642*FourthInput^FourthIndex - 0.0000000038435*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.76922 + 0.0016461*FourthInput + 0.00012316*FourthInput^ThirdIndex + 0.0000068139*FourthInput^FourthIndex + 0.00000015599*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.75897 + 0.0037731*FourthInput + 0.00028198*FourthInput^ThirdIndex + 0.000011703*FourthInput^FourthIndex + 0.00000019916*FourthInput^FifthIndex

            Case 34
                _slopeTable(FirstIndex)=1.4491 - 0.015594*FourthInput - 0.000090082*FourthInput^ThirdIndex - 0.0000026959*FourthInput^FourthIndex - 0.00000010569*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.1939 - 0.016305*FourthInput - 0.00015242*FourthInput^ThirdIndex - 0.0000046872*FourthInput^FourthIndex - 0.000000076836*FourthInput^FifthIndex
                ' The fourth slope entry's FifthIndex coefficient at this power, -0.0000000010391,
                ' is the smallest in size in that row across all cases. The sign of that term
                ' changes just below here, in the next case.
                _slopeTable(ThirdIndex)=0.98189 - 0.017243*FourthInput - 0.00017068*FourthInput^ThirdIndex - 0.0000055732*FourthInput^FourthIndex - 0.00000016928*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.80783 - 0.018084*FourthInput - 0.00023161*FourthInput^ThirdIndex - 0.000003858*FourthInput^FourthIndex - 0.0000000010391*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.6698 - 0.018026*FourthInput - 0.00041979*FourthInput^ThirdIndex - 0.000027635*FourthInput^FourthIndex - 0.00000071492*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.0827 - 0.012791*FourthInput - 0.00010787*FourthInput^ThirdIndex - 0.0000014904*FourthInput^FourthIndex + 0.000000010962*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.90028 - 0.013382*FourthInput - 0.0001247*FourthInput^ThirdIndex - 0.0000037065*FourthInput^FourthIndex - 0.000000083055*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.75039 - 0.013981*FourthInput - 0.00017009*FourthInput^ThirdIndex - 0.0000059788*FourthInput^FourthIndex - 0.00000012892*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.62443 - 0.014441*FourthInput - 0.0001998*FourthInput^ThirdIndex - 0.0000082623*FourthInput^FourthIndex - 0.00000020252*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.52292 - 0.014798*FourthInput - 0.00014399*FourthInput^ThirdIndex + 0.000001456*FourthInput^FourthIndex + 0.00000011617*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.73564 + 0.00046316*FourthInput + 0.00002663*FourthInput^ThirdIndex + 0.00000088831*FourthInput^FourthIndex + 0.000000013317*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.73194 + 0.0016328*FourthInput + 0.00012528*FourthInput^ThirdIndex + 0.0000060411*FourthInput^FourthIndex + 0.0000001189*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.72401 + 0.0036753*FourthInput + 0.00029082*FourthInput^ThirdIndex + 0.000013821*FourthInput^FourthIndex + 0.00000026837*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.77038 + 0.00052777*FourthInput + 0.000033214*FourthInput^ThirdIndex + 0.00000065055*FourthInput^FourthIndex - 0.0000000074202*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.76665 + 0.0016564*FourthInput + 0.00012783*FourthInput^ThirdIndex + 0.0000072701*FourthInput^FourthIndex + 0.00000016906*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.75581 + 0.003821*FourthInput + 0.00028905*FourthInput^ThirdIndex + 0.000011965*FourthInput^FourthIndex + 0.0000002015*FourthInput^FifthIndex

            Case 33
                _slopeTable(FirstIndex)=1.4381 - 0.015697*FourthInput - 0.000093722*FourthInput^ThirdIndex - 0.0000027271*FourthInput^FourthIndex - 0.00000010283*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.1843 - 0.016432*FourthInput - 0.00015502*FourthInput^ThirdIndex - 0.0000047008*FourthInput^FourthIndex - 0.000000080661*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.97357 - 0.017295*FourthInput - 0.00017232*FourthInput^ThirdIndex - 0.0000060624*FourthInput^FourthIndex - 0.00000018809*FourthInput^FifthIndex
                ' From this case down to 30 the FifthIndex term of the fourth slope entry is
                ' added. At 34 and above, and at 29 and below, it is subtracted.
                _slopeTable(FourthIndex)=0.80061 - 0.018208*FourthInput - 0.00023944*FourthInput^ThirdIndex - 0.0000040112*FourthInput^FourthIndex + 0.0000000030985*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.66366 - 0.018181*FourthInput - 0.0004433*FourthInput^ThirdIndex - 0.000029418*FourthInput^FourthIndex - 0.00000075872*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.0758 - 0.012856*FourthInput - 0.00011023*FourthInput^ThirdIndex - 0.0000016016*FourthInput^FourthIndex + 0.000000010891*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.89426 - 0.013456*FourthInput - 0.00012723*FourthInput^ThirdIndex - 0.0000038653*FourthInput^FourthIndex - 0.000000085491*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.74519 - 0.014048*FourthInput - 0.00017255*FourthInput^ThirdIndex - 0.0000063851*FourthInput^FourthIndex - 0.0000001456*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.61984 - 0.014536*FourthInput - 0.00020313*FourthInput^ThirdIndex - 0.0000084115*FourthInput^FourthIndex - 0.00000020637*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.51903 - 0.014889*FourthInput - 0.00015425*FourthInput^ThirdIndex + 0.00000043327*FourthInput^FourthIndex + 0.000000084206*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.73374 + 0.00047335*FourthInput + 0.000027474*FourthInput^ThirdIndex + 0.00000088806*FourthInput^FourthIndex + 0.000000012315*FourthInput^FifthIndex
                ' The ThirdIndex coefficient of _curveA at Third rises as power falls: 0.000094364
                ' at 40, 0.00012984 here and 0.00016081 at 25. Lower powers therefore bend this
                ' curve more strongly as FourthInput grows.
                _curveA(ThirdIndex)=0.72951 + 0.0016424*FourthInput + 0.00012984*FourthInput^ThirdIndex + 0.0000064574*FourthInput^FourthIndex + 0.00000013019*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.72109 + 0.0037165*FourthInput + 0.00029671*FourthInput^ThirdIndex + 0.000014115*FourthInput^FourthIndex + 0.00000027429*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.76826 + 0.00053973*FourthInput + 0.000034475*FourthInput^ThirdIndex + 0.00000065397*FourthInput^FourthIndex - 0.0000000090071*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.76402 + 0.0016624*FourthInput + 0.00013263*FourthInput^ThirdIndex + 0.0000078012*FourthInput^FourthIndex + 0.00000018512*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.75256 + 0.0038676*FourthInput + 0.00029711*FourthInput^ThirdIndex + 0.000012364*FourthInput^FourthIndex + 0.0000002083*FourthInput^FifthIndex

            Case 32
                _slopeTable(FirstIndex)=1.4273 - 0.015813*FourthInput - 0.000098749*FourthInput^ThirdIndex - 0.0000027017*FourthInput^FourthIndex - 0.000000095859*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.1748 - 0.016565*FourthInput - 0.0001569*FourthInput^ThirdIndex - 0.000004696*FourthInput^FourthIndex - 0.00000008626*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.96525 - 0.017345*FourthInput - 0.00017459*FourthInput^ThirdIndex - 0.0000065908*FourthInput^FourthIndex - 0.00000020689*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.79331 - 0.018333*FourthInput - 0.00024598*FourthInput^ThirdIndex - 0.00000416*FourthInput^FourthIndex + 0.0000000047285*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.65737 - 0.018347*FourthInput - 0.00046165*FourthInput^ThirdIndex - 0.000030523*FourthInput^FourthIndex - 0.0000007824*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.0688 - 0.012916*FourthInput - 0.00011154*FourthInput^ThirdIndex - 0.0000017581*FourthInput^FourthIndex + 0.0000000065093*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.88825 - 0.013531*FourthInput - 0.00012988*FourthInput^ThirdIndex - 0.0000040309*FourthInput^FourthIndex - 0.000000088428*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.73995 - 0.014105*FourthInput - 0.00017455*FourthInput^ThirdIndex - 0.0000068791*FourthInput^FourthIndex - 0.00000016635*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.61525 - 0.014635*FourthInput - 0.00020662*FourthInput^ThirdIndex - 0.0000085091*FourthInput^FourthIndex - 0.00000020777*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.51511 - 0.01498*FourthInput - 0.00016558*FourthInput^ThirdIndex - 0.0000007814*FourthInput^FourthIndex + 0.000000045434*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.73178 + 0.00048142*FourthInput + 0.00002805*FourthInput^ThirdIndex + 0.00000091134*FourthInput^FourthIndex + 0.000000012816*FourthInput^FifthIndex
                ' The FourthIndex coefficient of _curveA at Third is smallest at 39
                ' (0.0000050212). It climbs to 0.0000069445 here and 0.000012315 at 25, so the
                ' curve's higher terms matter more at low power.
                _curveA(ThirdIndex)=0.72706 + 0.0016481*FourthInput + 0.00013423*FourthInput^ThirdIndex + 0.0000069445*FourthInput^FourthIndex + 0.00000014463*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.71807 + 0.0037486*FourthInput + 0.00030261*FourthInput^ThirdIndex + 0.000014527*FourthInput^FourthIndex + 0.00000028554*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.7661 + 0.00054851*FourthInput + 0.000035377*FourthInput^ThirdIndex + 0.00000068683*FourthInput^FourthIndex - 0.0000000085976*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.76132 + 0.001664*FourthInput + 0.00013756*FourthInput^ThirdIndex + 0.0000084071*FourthInput^FourthIndex + 0.00000020416*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.74922 + 0.0039127*FourthInput + 0.00030617*FourthInput^ThirdIndex + 0.000012903*FourthInput^FourthIndex + 0.00000021958*FourthInput^FifthIndex

            Case 31
                _slopeTable(FirstIndex)=1.4164 - 0.015942*FourthInput - 0.00010516*FourthInput^ThirdIndex - 0.0000026197*FourthInput^FourthIndex - 0.000000084796*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.1652 - 0.016704*FourthInput - 0.00015807*FourthInput^ThirdIndex - 0.000004673*FourthInput^FourthIndex - 0.000000093635*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.95692 - 0.017395*FourthInput - 0.0001775*FourthInput^ThirdIndex - 0.0000071587*FourthInput^FourthIndex - 0.00000022569*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.78594 - 0.018458*FourthInput - 0.00025121*FourthInput^ThirdIndex - 0.0000043045*FourthInput^FourthIndex + 0.000000003836*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.65096 - 0.018523*FourthInput - 0.00047485*FourthInput^ThirdIndex - 0.000030949*FourthInput^FourthIndex - 0.00000078596*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.0619 - 0.012973*FourthInput - 0.00011181*FourthInput^ThirdIndex - 0.00000196*FourthInput^FourthIndex - 0.0000000021851*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.88224 - 0.013609*FourthInput - 0.00013265*FourthInput^ThirdIndex - 0.0000042035*FourthInput^FourthIndex - 0.000000091867*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.73466 - 0.014153*FourthInput - 0.00017609*FourthInput^ThirdIndex - 0.0000074607*FourthInput^FourthIndex - 0.00000019116*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.61067 - 0.014738*FourthInput - 0.00021029*FourthInput^ThirdIndex - 0.0000085553*FourthInput^FourthIndex - 0.00000020674*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.51117 - 0.015072*FourthInput - 0.00017798*FourthInput^ThirdIndex - 0.0000021876*FourthInput^FourthIndex - 0.00000000013582*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.72976 + 0.00048737*FourthInput + 0.000028357*FourthInput^ThirdIndex + 0.0000009581599*FourthInput^FourthIndex + 0.000000014821*FourthInput^FifthIndex
                ' The linear coefficient of _curveA at Third peaks in this case at 0.00165. It
                ' falls off on both sides, to 0.0014952 at 40 and 0.0015928 at 25, so these
                ' coefficients do not change in one direction across powers.
                _curveA(ThirdIndex)=0.72458 + 0.00165*FourthInput + 0.00013845*FourthInput^ThirdIndex + 0.0000075025*FourthInput^FourthIndex + 0.0000001622*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.71496 + 0.0037717*FourthInput + 0.00030852*FourthInput^ThirdIndex + 0.000015057*FourthInput^FourthIndex + 0.00000030211*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.7639 + 0.00055411*FourthInput + 0.00003592*FourthInput^ThirdIndex + 0.00000074906*FourthInput^FourthIndex - 0.000000006193*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.75854 + 0.0016613*FourthInput + 0.00014263*FourthInput^ThirdIndex + 0.000009088*FourthInput^FourthIndex + 0.00000022619*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.7458 + 0.0039563*FourthInput + 0.00031622*FourthInput^ThirdIndex + 0.000013581*FourthInput^FourthIndex + 0.00000023532*FourthInput^FifthIndex

            Case 30
                _slopeTable(FirstIndex)=1.4057 - 0.016084*FourthInput - 0.00011296*FourthInput^ThirdIndex - 0.0000024812*FourthInput^FourthIndex - 0.000000069635*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.1555 - 0.016847*FourthInput - 0.00015852*FourthInput^ThirdIndex - 0.0000046316*FourthInput^FourthIndex - 0.00000010278*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.94859 - 0.017444*FourthInput - 0.00018104*FourthInput^ThirdIndex - 0.0000077659*FourthInput^FourthIndex - 0.0000002445*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.77849 - 0.018582*FourthInput - 0.00025514*FourthInput^ThirdIndex - 0.0000044447*FourthInput^FourthIndex + 0.00000000043193*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.6444 - 0.018709*FourthInput - 0.0004829*FourthInput^ThirdIndex - 0.000030697*FourthInput^FourthIndex - 0.00000076938*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.0549 - 0.013025*FourthInput - 0.00011104*FourthInput^ThirdIndex - 0.0000022073*FourthInput^FourthIndex - 0.000000015195*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.87624 - 0.01369*FourthInput - 0.00013554*FourthInput^ThirdIndex - 0.000004383*FourthInput^FourthIndex - 0.000000095803*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.72933 - 0.014192*FourthInput - 0.00017716*FourthInput^ThirdIndex - 0.0000081301*FourthInput^FourthIndex - 0.00000022004*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.60611 - 0.014846*FourthInput - 0.00021412*FourthInput^ThirdIndex - 0.00000855*FourthInput^FourthIndex - 0.00000020326*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.50719 - 0.015163*FourthInput - 0.00019144*FourthInput^ThirdIndex - 0.0000037857*FourthInput^FourthIndex - 0.000000052519*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.72768 + 0.0004912*FourthInput + 0.000028397*FourthInput^ThirdIndex + 0.0000010284*FourthInput^FourthIndex + 0.000000018326*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.72206 + 0.0016481*FourthInput + 0.0001425*FourthInput^ThirdIndex + 0.0000081311*FourthInput^FourthIndex + 0.00000018291*FourthInput^FifthIndex
                ' The Fifth _curveA constant falls by roughly 0.003 per power step, from 0.73967
                ' at 40 through 0.71176 here to 0.69422 at 25. That is a drop of 0.04545 across
                ' the sixteen cases.
                _curveA(FifthIndex)=0.71176 + 0.0037857*FourthInput + 0.00031444*FourthInput^ThirdIndex + 0.000015706*FourthInput^FourthIndex + 0.00000032401*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.76165 + 0.00055654*FourthInput + 0.000036104*FourthInput^ThirdIndex + 0.00000084066*FourthInput^FourthIndex - 0.0000000017958*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.7557 + 0.0016542*FourthInput + 0.00014782*FourthInput^ThirdIndex + 0.0000098436*FourthInput^FourthIndex + 0.00000025119*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.74229 + 0.0039985*FourthInput + 0.00032727*FourthInput^ThirdIndex + 0.000014397*FourthInput^FourthIndex + 0.00000025553*FourthInput^FifthIndex

            Case 29
                _slopeTable(FirstIndex)=1.395 - 0.016238*FourthInput - 0.00012215*FourthInput^ThirdIndex - 0.0000022861*FourthInput^FourthIndex - 0.000000050378*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.1459 - 0.016996*FourthInput - 0.00015825*FourthInput^ThirdIndex - 0.0000045718*FourthInput^FourthIndex - 0.00000011371*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.94026 - 0.017492*FourthInput - 0.00018521*FourthInput^ThirdIndex - 0.0000084124*FourthInput^FourthIndex - 0.00000026331*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.77097 - 0.018707*FourthInput - 0.00025777*FourthInput^ThirdIndex - 0.0000045803*FourthInput^FourthIndex - 0.000000005485*FourthInput^FifthIndex
                ' The fifth slope entry's ThirdIndex coefficient reaches its largest size across
                ' all cases here, at 0.0004858. At 28 it is 0.00048354, slightly smaller again.
                _slopeTable(FifthIndex)=0.63772 - 0.018905*FourthInput - 0.0004858*FourthInput^ThirdIndex - 0.000029766*FourthInput^FourthIndex - 0.00000073269*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.0479 - 0.013073*FourthInput - 0.00010923*FourthInput^ThirdIndex - 0.0000024999*FourthInput^FourthIndex - 0.000000032519*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.87024 - 0.013773*FourthInput - 0.00013855*FourthInput^ThirdIndex - 0.0000045694*FourthInput^FourthIndex - 0.00000010024*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.72396 - 0.014222*FourthInput - 0.00017777*FourthInput^ThirdIndex - 0.0000088871*FourthInput^FourthIndex - 0.00000025298*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.60154 - 0.014957*FourthInput - 0.00021811*FourthInput^ThirdIndex - 0.0000084931*FourthInput^FourthIndex - 0.00000019734*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.50319 - 0.015255*FourthInput - 0.00020597*FourthInput^ThirdIndex - 0.0000055753*FourthInput^FourthIndex - 0.0000001117*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.72554 + 0.00049291*FourthInput + 0.00002817*FourthInput^ThirdIndex + 0.0000011222*FourthInput^FourthIndex + 0.000000023334*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.71951 + 0.0016423*FourthInput + 0.00014638*FourthInput^ThirdIndex + 0.0000088306*FourthInput^FourthIndex + 0.00000020677*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.70847 + 0.0037907*FourthInput + 0.00032037*FourthInput^ThirdIndex + 0.000016473*FourthInput^FourthIndex + 0.00000035123*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.75937 + 0.00055578*FourthInput + 0.000035929*FourthInput^ThirdIndex + 0.00000096163*FourthInput^FourthIndex + 0.0000000045953*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.75278 + 0.0016427*FourthInput + 0.00015315*FourthInput^ThirdIndex + 0.000010674*FourthInput^FourthIndex + 0.00000027919*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.7387 + 0.0040392*FourthInput + 0.0003393*FourthInput^ThirdIndex + 0.000015351*FourthInput^FourthIndex + 0.00000028021*FourthInput^FifthIndex

            Case 28
                _slopeTable(FirstIndex)=1.3844 - 0.016405*FourthInput - 0.00013273*FourthInput^ThirdIndex - 0.0000020344*FourthInput^FourthIndex - 0.000000027021*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.1363 - 0.01715*FourthInput - 0.00015727*FourthInput^ThirdIndex - 0.0000044938*FourthInput^FourthIndex - 0.00000012642*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.93193 - 0.017539*FourthInput - 0.00019002*FourthInput^ThirdIndex - 0.0000090982*FourthInput^FourthIndex - 0.00000028211*FourthInput^FifthIndex
                ' The fourth slope constant falls evenly with power, about 0.0076 per step here:
                ' 0.77097 at 29, 0.76338 here and 0.75571 at 27.
                _slopeTable(FourthIndex)=0.76338 - 0.018832*FourthInput - 0.00025911*FourthInput^ThirdIndex - 0.0000047118*FourthInput^FourthIndex - 0.000000013923*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.63089 - 0.019112*FourthInput - 0.00048354*FourthInput^ThirdIndex - 0.000028156*FourthInput^FourthIndex - 0.00000067587*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.0409 - 0.013117*FourthInput - 0.00010637*FourthInput^ThirdIndex - 0.0000028379*FourthInput^FourthIndex - 0.000000054156*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.86426 - 0.013858*FourthInput - 0.00014169*FourthInput^ThirdIndex - 0.0000047628*FourthInput^FourthIndex - 0.00000010518*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.71854 - 0.014241*FourthInput - 0.00017792*FourthInput^ThirdIndex - 0.0000097318*FourthInput^FourthIndex - 0.00000028998*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.59699 - 0.015073*FourthInput - 0.00022228*FourthInput^ThirdIndex - 0.0000083848*FourthInput^FourthIndex - 0.00000018898*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.49915 - 0.015348*FourthInput - 0.00022156*FourthInput^ThirdIndex - 0.000007557*FourthInput^FourthIndex - 0.0000001777*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.72333 + 0.0004925*FourthInput + 0.000027674*FourthInput^ThirdIndex + 0.0000012395*FourthInput^FourthIndex + 0.000000029843*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.71693 + 0.0016327*FourthInput + 0.00015009*FourthInput^ThirdIndex + 0.0000096008*FourthInput^FourthIndex + 0.00000023377*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.70509 + 0.0037867*FourthInput + 0.00032631*FourthInput^ThirdIndex + 0.000017358*FourthInput^FourthIndex + 0.00000038379*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.75704 + 0.00055184*FourthInput + 0.000035394*FourthInput^ThirdIndex + 0.0000011121*FourthInput^FourthIndex + 0.000000012984*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.7498 + 0.0016269*FourthInput + 0.0001586*FourthInput^ThirdIndex + 0.00001158*FourthInput^FourthIndex + 0.00000031017*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.73502 + 0.0040784*FourthInput + 0.00035233*FourthInput^ThirdIndex + 0.000016445*FourthInput^FourthIndex + 0.00000030937*FourthInput^FifthIndex

            Case 27
                ' From this case down to 25 the FifthIndex term of the first slope entry is added.
                ' From 28 up it is subtracted.
                _slopeTable(FirstIndex)=1.3739 - 0.016585*FourthInput - 0.00014469*FourthInput^ThirdIndex - 0.0000017262*FourthInput^FourthIndex + 0.00000000043188*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.1266 - 0.017309*FourthInput - 0.00015557*FourthInput^ThirdIndex - 0.0000043974*FourthInput^FourthIndex - 0.00000014089*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.92359 - 0.017585*FourthInput - 0.00019546*FourthInput^ThirdIndex - 0.0000098234*FourthInput^FourthIndex - 0.00000030091*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.75571 - 0.018957*FourthInput - 0.00025914*FourthInput^ThirdIndex - 0.0000048388*FourthInput^FourthIndex - 0.000000024869*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.62393 - 0.019329*FourthInput - 0.00047614*FourthInput^ThirdIndex - 0.000025867*FourthInput^FourthIndex - 0.00000059893*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.0339 - 0.013157*FourthInput - 0.00010247*FourthInput^ThirdIndex - 0.0000032213*FourthInput^FourthIndex - 0.000000080109*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.85828 - 0.013945*FourthInput - 0.00014494*FourthInput^ThirdIndex - 0.0000049631*FourthInput^FourthIndex - 0.00000011062*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.71308 - 0.014252*FourthInput - 0.0001776*FourthInput^ThirdIndex - 0.000010664*FourthInput^FourthIndex - 0.00000033105*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.59245 - 0.015193*FourthInput - 0.00022661*FourthInput^ThirdIndex - 0.000008225*FourthInput^FourthIndex - 0.00000017818*FourthInput^FifthIndex
                ' Every rate row at this power subtracts all of its terms after the constant. For
                ' a positive FourthInput each rate entry is therefore at most its constant, with
                ' 0.49509 as the ceiling here for Fifth.
                _rateTable(FifthIndex)=0.49509 - 0.01544*FourthInput - 0.00023822*FourthInput^ThirdIndex - 0.0000097301*FourthInput^FourthIndex - 0.00000025049*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.72107 + 0.00048996*FourthInput + 0.000026911*FourthInput^ThirdIndex + 0.0000013804*FourthInput^FourthIndex + 0.000000037856*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.71432 + 0.0016194*FourthInput + 0.00015363*FourthInput^ThirdIndex + 0.000010442*FourthInput^FourthIndex + 0.0000002639*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.70162 + 0.0037736*FourthInput + 0.00033226*FourthInput^ThirdIndex + 0.000018362*FourthInput^FourthIndex + 0.00000042167*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.75467 + 0.00054474*FourthInput + 0.000034501*FourthInput^ThirdIndex + 0.0000012918*FourthInput^FourthIndex + 0.000000023362*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.74674 + 0.0016067*FourthInput + 0.00016419*FourthInput^ThirdIndex + 0.00001256*FourthInput^FourthIndex + 0.00000034413*FourthInput^FifthIndex
                _curveB(FifthIndex)=0.73125 + 0.0041163*FourthInput + 0.00036635*FourthInput^ThirdIndex + 0.000017677*FourthInput^FourthIndex + 0.00000034298*FourthInput^FifthIndex

            Case 26
                _slopeTable(FirstIndex)=1.3634 - 0.016778*FourthInput - 0.00015804*FourthInput^ThirdIndex - 0.0000013614*FourthInput^FourthIndex + 0.000000031981*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.1169 - 0.017474*FourthInput - 0.00015316*FourthInput^ThirdIndex - 0.0000042826*FourthInput^FourthIndex - 0.00000015715*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.91525 - 0.01763*FourthInput - 0.00020153*FourthInput^ThirdIndex - 0.000010588*FourthInput^FourthIndex - 0.00000031971*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.74797 - 0.019082*FourthInput - 0.00025787*FourthInput^ThirdIndex - 0.0000049615*FourthInput^FourthIndex - 0.000000038333*FourthInput^FifthIndex
                ' The fifth slope entry's FourthIndex coefficient here, -0.0000229, is close to
                ' the -0.000022017 at 25. Both are smaller in size than the -0.030949 scale at 31,
                ' where it was -0.000030949.
                _slopeTable(FifthIndex)=0.61684 - 0.019556*FourthInput - 0.00046358*FourthInput^ThirdIndex - 0.0000229*FourthInput^FourthIndex - 0.00000050187*FourthInput^FifthIndex

                _rateTable(FirstIndex)=1.0268 - 0.013193*FourthInput - 0.000097533*FourthInput^ThirdIndex - 0.0000036501*FourthInput^FourthIndex - 0.00000011037*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.85231 - 0.014035*FourthInput - 0.00014832*FourthInput^ThirdIndex - 0.0000051702*FourthInput^FourthIndex - 0.00000011657*FourthInput^FifthIndex
                _rateTable(ThirdIndex)=0.70758 - 0.014253*FourthInput - 0.00017681*FourthInput^ThirdIndex - 0.000011684*FourthInput^FourthIndex - 0.00000037618*FourthInput^FifthIndex
                _rateTable(FourthIndex)=0.58791 - 0.015317*FourthInput - 0.0002311*FourthInput^ThirdIndex - 0.0000080136*FourthInput^FourthIndex - 0.00000016494*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.491 - 0.015533*FourthInput - 0.00025594*FourthInput^ThirdIndex - 0.000012095*FourthInput^FourthIndex - 0.0000003301*FourthInput^FifthIndex

                _curveA(FirstIndex)=0.71874 + 0.00048531*FourthInput + 0.000025879*FourthInput^ThirdIndex + 0.0000015447*FourthInput^FourthIndex + 0.000000047372*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.71168 + 0.0016021*FourthInput + 0.000157*FourthInput^ThirdIndex + 0.000011354*FourthInput^FourthIndex + 0.00000029719*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.69806 + 0.0037515*FourthInput + 0.00033821*FourthInput^ThirdIndex + 0.000019485*FourthInput^FourthIndex + 0.00000046487*FourthInput^FifthIndex

                _curveB(FirstIndex)=0.75226 + 0.00053445*FourthInput + 0.00003325*FourthInput^ThirdIndex + 0.0000015009*FourthInput^FourthIndex + 0.000000035736*FourthInput^FifthIndex
                _curveB(ThirdIndex)=0.74362 + 0.0015822*FourthInput + 0.00016991*FourthInput^ThirdIndex + 0.000013615*FourthInput^FourthIndex + 0.00000038108*FourthInput^FifthIndex
                ' The constant of _curveB at Fifth is 0.72741 here and 0.7233 at 25. Across all
                ' sixteen cases it stays above the matching _curveA constant, which is 0.69806
                ' here.
                _curveB(FifthIndex)=0.72741 + 0.0041526*FourthInput + 0.00038137*FourthInput^ThirdIndex + 0.000019047*FourthInput^FourthIndex + 0.00000038107*FourthInput^FifthIndex

            ' Power 25 is the lowest value with a fit. Anything below it falls through the Select
            ' with no assignment.
            Case 25
                ' The first slope constant here, 1.3534, is 0.1628 below the 1.5162 used at 40.
                ' That is the whole span this constant covers across the sixteen cases from 25 to
                ' 40.
                _slopeTable(FirstIndex)=1.3534 - 0.017002*FourthInput - 0.00017191*FourthInput^ThirdIndex - 0.00000081343*FourthInput^FourthIndex + 0.000000068289*FourthInput^FifthIndex
                _slopeTable(SecondIndex)=1.1071 - 0.017603*FourthInput - 0.00014973*FourthInput^ThirdIndex - 0.0000043039*FourthInput^FourthIndex - 0.00000017528*FourthInput^FifthIndex
                _slopeTable(ThirdIndex)=0.90681 - 0.017711*FourthInput - 0.00021096*FourthInput^ThirdIndex - 0.000011254*FourthInput^FourthIndex - 0.00000033235*FourthInput^FifthIndex
                _slopeTable(FourthIndex)=0.74024 - 0.019151*FourthInput - 0.00025545*FourthInput^ThirdIndex - 0.0000046165*FourthInput^FourthIndex - 0.000000014799*FourthInput^FifthIndex
                _slopeTable(FifthIndex)=0.60994 - 0.019714*FourthInput - 0.00047301*FourthInput^ThirdIndex - 0.000022017*FourthInput^FourthIndex - 0.00000044389*FourthInput^FifthIndex

                ' At this power the rate constants run 1.0196, 0.84642, 0.70133, 0.58318 and
                ' 0.48694, each lower than the one before, as at power 40. Extra terms in the
                ' third row change its shape but not this descending order of constants.
                _rateTable(FirstIndex)=1.0196 - 0.013202*FourthInput - 0.000089616*FourthInput^ThirdIndex - 0.0000041915*FourthInput^FourthIndex - 0.0000001491*FourthInput^FifthIndex
                _rateTable(SecondIndex)=0.84642 - 0.014127*FourthInput - 0.00015196*FourthInput^ThirdIndex - 0.0000053859*FourthInput^FourthIndex - 0.00000012349*FourthInput^FifthIndex
                ' At power 25 this rate entry, unlike the other rate entries, extends to
                ' SixthIndex and SeventhIndex terms.
                _rateTable(ThirdIndex)=0.70133 - 0.015045*FourthInput - 0.00016916*FourthInput^ThirdIndex - 0.000001012*FourthInput^FourthIndex - 0.00000020909*FourthInput^FifthIndex - 0.000000033742*FourthInput^SixthIndex - 0.0000000010172*FourthInput^SeventhIndex
                _rateTable(FourthIndex)=0.58318 - 0.015485*FourthInput - 0.00023148*FourthInput^ThirdIndex - 0.0000071911*FourthInput^FourthIndex - 0.00000013687*FourthInput^FifthIndex
                _rateTable(FifthIndex)=0.48694 - 0.015643*FourthInput - 0.00027154*FourthInput^ThirdIndex - 0.000014086*FourthInput^FourthIndex - 0.0000003995*FourthInput^FifthIndex

                ' These three _curveA rows still stop at FifthIndex, while the _curveB rows at
                ' this power reach SeventhIndex. The middle level branch therefore blends rows of
                ' different degree at power 25.
                _curveA(FirstIndex)=0.71628 + 0.00049553*FourthInput + 0.000026005*FourthInput^ThirdIndex + 0.0000015904*FourthInput^FourthIndex + 0.00000005008*FourthInput^FifthIndex
                _curveA(ThirdIndex)=0.70901 + 0.0015928*FourthInput + 0.00016081*FourthInput^ThirdIndex + 0.000012315*FourthInput^FourthIndex + 0.00000033235*FourthInput^FifthIndex
                _curveA(FifthIndex)=0.69422 + 0.0037044*FourthInput + 0.00034233*FourthInput^ThirdIndex + 0.000020439*FourthInput^FourthIndex + 0.00000050308*FourthInput^FifthIndex

                ' At power 25 all three fitted _curveB entries extend to SeventhIndex. In the
                ' fifth entry the three highest terms are subtracted.
                _curveB(FirstIndex)=0.75002 + 0.00057384*FourthInput + 0.000018049*FourthInput^ThirdIndex + 0.00000041017*FourthInput^FourthIndex + 0.00000011616*FourthInput^FifthIndex + 0.0000000069691*FourthInput^SixthIndex + 0.00000000011301*FourthInput^SeventhIndex
                ' The linear coefficient here, 0.0019433, is larger than at any other power. From
                ' 40 down to 26 it stays between 0.00152 and 0.00167, and the added higher terms
                ' at this power reshape the rest of the fit.
                _curveB(ThirdIndex)=0.74169 + 0.0019433*FourthInput + 0.00011399*FourthInput^ThirdIndex + 0.0000042933*FourthInput^FourthIndex + 0.00000060089*FourthInput^FifthIndex + 0.000000054727*FourthInput^SixthIndex + 0.0000000014626*FourthInput^SeventhIndex
                _curveB(FifthIndex)=0.7233 + 0.0041879*FourthInput + 0.00042698*FourthInput^ThirdIndex + 0.000020866*FourthInput^FourthIndex - 0.00000048018*FourthInput^FifthIndex - 0.000000085047*FourthInput^SixthIndex - 0.0000000021363*FourthInput^SeventhIndex

        End Select
        ' Restarting _angleBuffer from _thirdModelAngles on every call keeps the level adjustments
        ' below from piling up across calls. This copy has to happen before the level Select, which
        ' subtracts from _angleBuffer in place.
        For j = FirstIndex To FifthIndex
            ' Copying value by value means the in-place subtractions below change only
            ' _angleBuffer and leave _thirdModelAngles as it was, as long as the two fields refer
            ' to different arrays. This loop walks FirstIndex to FifthIndex, while the level loops
            ' walk the literal range 0 to 4. The two cover the same entries only while those names
            ' mark positions 0 through 4.
            _angleBuffer(j)=_thirdModelAngles(j)
        Next j
        ' The polynomials give _curveA and _curveB only at First, Third and Fifth; Second and
        ' Fourth are the means of their neighbours, so 0.74 and 0.76 give 0.75. These lines depend
        ' on the endpoints set in the Select. They must run before the level Select, whose loops
        ' read entries 0 to 4 of both curves.
        _curveA(SecondIndex)=(_curveA(FirstIndex) + _curveA(ThirdIndex))*0.5
        ' Third feeds both this line and the one above. A change of 0.01 in a fitted Third value
        ' therefore moves Second and Fourth by 0.005 each.
        _curveA(FourthIndex)=(_curveA(ThirdIndex) + _curveA(FifthIndex))*0.5
        ' _curveB uses the same midpoint rule, so with First at 0.78 and Third at 0.77, Second
        ' becomes 0.775. The middle level branch subtracts the two curves entry by entry, so both
        ' need every entry filled before it runs.
        _curveB(SecondIndex)=(_curveB(FirstIndex) + _curveB(ThirdIndex))*0.5
        _curveB(FourthIndex)=(_curveB(ThirdIndex) + _curveB(FifthIndex))*0.5
        ' Cases are tried top to bottom and the first match wins, so their order is part of the
        ' rule. The default level is caught before any breakpoint test. The middle branch only
        ' sees levels at or above _breakpoint3 but below _breakpoint1. If _breakpoint3 is not
        ' below _breakpoint1, the middle branch can never run.
        Select Case _currentLevel
            ' The default level leaves _angleBuffer as the copy of _thirdModelAngles and _slopeTable
            ' as fitted. Every other branch scales by (_defaultValue - _currentLevel), which would
            ' be zero here anyway.
            Case _defaultValue
            ' At or above _breakpoint1 the angle correction uses _curveA alone. The factor
            ' (_defaultValue - _currentLevel) is positive below the default and negative above it.
            ' So a level 3 below with a _curveA entry of 0.75 lowers that angle entry by 2.25, and
            ' a level 3 above raises it by 2.25.
            Case >=_breakpoint1
                ' Each pass updates the angle and slope for one entry only. No entry reads
                ' another, so the order inside the loop does not change the result. In this branch
                ' _curveA is read but never written.
                For i = 0 To 4
                    ' For example, with a default of 10 and a level of 12 the factor is -2. With
                    ' _curveA(i) at 0.742745 this entry then rises by 1.48549.
                    _angleBuffer(i)=_angleBuffer(i) - (_defaultValue - _currentLevel)*_curveA(i)
                    ' The slope correction is 0.001 per level unit away from the default. For
                    ' example, 3 units below lowers each entry by 0.003, and 3 units above raises
                    ' it by 0.003. It is applied in place, so it starts from the fitted value only
                    ' because the power Select has just rewritten _slopeTable.
                    _slopeTable(i)=_slopeTable(i) - (_defaultValue - _currentLevel)*0.001
                Next i
            ' Between the two breakpoints the angle correction uses a per-entry blend of the two
            ' curves, held in _interpolated.
            Case >=_breakpoint3
                ' This branch writes _interpolated for entries 0 to 4 on every pass. The other
                ' branches never write it, so after a call that takes another branch it still
                ' holds the blend from the last call that came through here.
                For i = 0 To 4
                    ' The blend moves from _curveB toward _curveA by a tenth of their gap for each
                    ' level unit above _breakpoint3. It equals _curveB at _breakpoint3 and reaches
                    ' _curveA ten units higher. For example, 4 units above with _curveB at 0.74
                    ' and _curveA at 0.78 gives 0.74 + 4 * 0.04 * 0.1 = 0.756.
                    _interpolated(i)=_curveB(i) + (_currentLevel - _breakpoint3)*(_curveA(i) - _curveB(i))*0.1
                    ' For example, take _breakpoint3 at 20, a level of 24 and a default of 30. The
                    ' factor is 30 - 24 = 6, and with the blend of 0.756 from the example above
                    ' this angle drops by 4.536.
                    _angleBuffer(i)=_angleBuffer(i) - (_defaultValue - _currentLevel)*_interpolated(i)
                    ' All three non-default branches use the same 0.001 step per level unit, so
                    ' for a given level the slope table ends the same whichever branch runs. Only
                    ' the angle correction depends on the breakpoints. The step works in place, so
                    ' after a call with no matching power case the previous call's adjusted slopes
                    ' are adjusted again. For example, two such calls at 3 below the default lower
                    ' an entry by 0.006 in total, while _angleBuffer is reset from
                    ' _thirdModelAngles each time.
                    _slopeTable(i)=_slopeTable(i) - (_defaultValue - _currentLevel)*0.001
                Next i
            ' Below _breakpoint3 the angle correction uses _curveB alone, with the same sign rule
            ' as the _curveA branch.
            Case Else
                ' When _breakpoint3 is not below _breakpoint1, this branch receives every level
                ' below _breakpoint1, because the middle test can then never be reached.
                For i = 0 To 4
                    ' For example, with a default of 30 and a level of 25 the factor is 5. With
                    ' _curveB(i) at 0.7 this angle drops by 3.5.
                    _angleBuffer(i)=_angleBuffer(i) - (_defaultValue - _currentLevel)*_curveB(i)
                    ' A level 5 below the default takes 0.005 off each of the five slope entries
                    ' here, the same amount the other two branches would take.
                    _slopeTable(i)=_slopeTable(i) - (_defaultValue - _currentLevel)*0.001
                Next i
        End Select
        ' The simulation runs last so it sees the adjusted _angleBuffer and _slopeTable. It also
        ' runs when no power case matched.
        RunSimulation(FirstIndex)
    End Sub

End Class
End Namespace
