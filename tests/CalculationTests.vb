
''' <summary>
''' Checks MainForm's arithmetic in two ways. One is the full input path: a shown form's boxes are
''' typed into and the five result labels are read. The other calls the private models and lookups
''' by reflection on a form that is never shown, reading its Single tables back through Table.
''' NewFormAt must run before each such call, because it sets the power setting, FourthInput and
''' _currentLevel that the models work from. Expected numbers are worked values at power 40.
''' </summary>
Public Class CalculationTests
    Inherits FormTest

    ''' <summary>
    ''' Returns the field's own array, not a copy, so a test that needs a snapshot to compare with
    ''' later must clone it first.
    ''' </summary>
    Private Function Table(ByVal name As String) As Single()
        Return CType(GetField(Form, name), Single())
    End Function

    Private Function ResultRows() As String()
        ' Kept in this order so that index 4 is _labelTen, the one row the power test expects to
        ' stay fixed.
        Return {Form._labelSix.Text, Form._labelSeven.Text, Form._labelEight.Text, Form._labelNine.Text, Form._labelTen.Text}
    End Function

    ''' <summary>A new form, not shown: the models run on the fields a test sets.</summary>
    Private Sub NewFormAt(ByVal power As String, ByVal level As Single)
        ' The form is never shown, so Load never runs and the program's own check in it is not
        ' reached; the hidden values stay unset unless a test sets them.
        Form = New App.MainForm()
        My.Settings.Power = power
        Form.FourthInput = 0
        ' Set directly because no input box feeds it here; the theories below vary only this
        ' value.
        SetField(Form, "_currentLevel", level)
    End Sub

    <Fact>
    Public Sub TypingTheInputsFillsTheFiveResults()
        ' The hidden values are preset, so Load completes before any input is typed.
        Form = ShowBehindCheck()
        Form._powerComboBox.SelectedItem = "40"
        Form._textBoxOne.Text = "100"
        Form._textBoxTwo.Text = "30"
        Form._textBoxThree.Text = "250"
        Form._textBoxFour.Text = "5"
        Form._textBoxFive.Text = "90"
        Dim rows As String() = ResultRows()
        For Each row As String In rows
            ' Two numbers with two decimals joined by " / ", with either a point or a comma as
            ' separator, since the formatting follows the culture.
            Assert.Matches("^-?\d+[.,]\d\d / -?\d+[.,]\d\d$", row)
        Next
        ' Rules out every label holding the same unchanged text.
        Assert.True(rows.Distinct().Count() > 1)

        ' Choosing a power writes My.Settings.Power at once and recomputes the rows: the first
        ' four depend on the power and the fifth does not.
        Form._powerComboBox.SelectedItem = "30"
        Assert.Equal("30", My.Settings.Power)
        Dim after As String() = ResultRows()
        For i As Integer = 0 To 3
            Assert.NotEqual(rows(i), after(i))
        Next
        Assert.Equal(rows(4), after(4))
    End Sub

    ' Power 40 at FourthInput 0: angle 294.92 and 229.8, slope 1.5372; _curveA 0.79542 and
    ' 0.81281, _curveB 0.8361 and 0.85146 in slots 0 and 4.
    <Theory>
    <InlineData(100, 294.92, 229.8, 1.5372)>
    <InlineData(97, 292.53374, 227.36157, 1.5327)>
    <InlineData(89, 285.901892, 220.604, 1.5207)>
    <InlineData(80, 278.198, 212.7708, 1.5072)>
    Public Sub FirstModelShiftsTheTablesForTheLevel(ByVal level As Single, ByVal angle0 As Double, ByVal angle4 As Double, ByVal slope0 As Double)
        ' At level 100 the results equal the unshifted values in the comment above, 294.92, 229.8
        ' and 1.5372; lower levels pull all three down, for example to 278.198 at level 80.
        NewFormAt("40", level)
        Invoke(Form, "RunFirstModel")
        Assert.Equal(angle0, Table("_angleBuffer")(0), 3)
        Assert.Equal(angle4, Table("_angleBuffer")(4), 3)
        Assert.Equal(slope0, Table("_slopeTable")(0), 5)
    End Sub

    ' FourthInput 0: angle 88.364 and 12.545; _curveA..D slot 0 0.62163, 0.64006, 0.66009,
    ' 0.68202, slot 9 0.12, 0.12, 0.121, 0.121.
    <Theory>
    <InlineData(100, 88.364, 12.545)>
    <InlineData(97, 86.49911, 12.185)>
    <InlineData(89, 81.404432, 11.225)>
    <InlineData(80, 75.3625, 10.135)>
    <InlineData(70, 68.23235, 8.915)>
    <InlineData(60, 61.0832, 7.705)>
    Public Sub FifthModelShiftsTheAnglesByItsOwnBands(ByVal level As Single, ByVal angle0 As Double, ByVal angle9 As Double)
        ' Level 100 again gives the comment's values, 88.364 in slot 0 and 12.545 in slot 9.
        NewFormAt("40", level)
        Invoke(Form, "RunFifthModel")
        Assert.Equal(angle0, Table("_angleBuffer")(0), 3)
        Assert.Equal(angle9, Table("_angleBuffer")(9), 3)
    End Sub

    <Fact>
    Public Sub PowerOutsideTheFitsKeepsTheTables()
        NewFormAt("40", 100)
        Invoke(Form, "RunFirstModel")
        ' Cloned because Table hands back the live arrays; without the copies the later comparison
        ' would test each array against itself.
        Dim angles As Single() = CType(Table("_angleBuffer").Clone(), Single())
        Dim rates As Single() = CType(Table("_rateTable").Clone(), Single())

        ' Power 41 with a new FourthInput is outside the fitted range, so a second run must leave
        ' both tables as the first run left them.
        My.Settings.Power = "41"
        Form.FourthInput = 5
        Invoke(Form, "RunFirstModel")
        Assert.Equal(angles, Table("_angleBuffer"))
        Assert.Equal(rates, Table("_rateTable"))
    End Sub

    <Fact>
    Public Sub MidpointSlotsAreTheMeansOfTheirNeighbours()
        NewFormAt("40", 100)
        Form.FourthInput = 3
        Invoke(Form, "RunSecondModel")
        For Each curve As Single() In {Table("_curveA"), Table("_curveB")}
            ' A zero first slot would let an all-zero curve pass the mean checks.
            Assert.NotEqual(0!, curve(0))
            Assert.Equal((curve(0) + curve(2)) / 2, curve(1), 6)
            Assert.Equal((curve(2) + curve(4)) / 2, curve(3), 6)
        Next
    End Sub

    <Fact>
    Public Sub ForwardLookupSmallHoldsTheEndsAndInterpolatesBetween()
        NewFormAt("40", 100)
        Dim points As Single() = {50, 40, 30, 20, 10}
        Dim slopes As Single() = {1, 2, 4, 5}
        ' Inputs at or above 100 hold the first point, 50, and inputs at or below 80 hold the
        ' last, 10; between them the result follows the bands, for example 82 gives 20.
        Assert.Equal(50!, Invoke(Form, "ForwardLookupSmall", 120!, points, slopes))
        Assert.Equal(50!, Invoke(Form, "ForwardLookupSmall", 100!, points, slopes))
        Assert.Equal(34!, Invoke(Form, "ForwardLookupSmall", 92!, points, slopes))
        Assert.Equal(20!, Invoke(Form, "ForwardLookupSmall", 82!, points, slopes))
        Assert.Equal(10!, Invoke(Form, "ForwardLookupSmall", 80!, points, slopes))
        Assert.Equal(10!, Invoke(Form, "ForwardLookupSmall", 70!, points, slopes))
    End Sub

    <Fact>
    Public Sub InverseLookupSmallPicksTheBandThatBracketsTheValue()
        NewFormAt("40", 100)
        Dim points As Single() = {50, 40, 30, 20, 10}
        Dim slopes As Single() = {1, 2, 4, 5}
        Assert.Equal(100!, Invoke(Form, "InverseLookupSmall", 45!, points, slopes))
        Assert.Equal(92.5!, Invoke(Form, "InverseLookupSmall", 35!, points, slopes))
        Assert.Equal(86.25!, Invoke(Form, "InverseLookupSmall", 25!, points, slopes))
        Assert.Equal(81!, Invoke(Form, "InverseLookupSmall", 15!, points, slopes))
    End Sub

    <Fact>
    Public Sub InverseLookupLargeBelowTheLastPointDividesByTheLastGradient()
        NewFormAt("40", 100)
        Dim points As Single() = {100, 90, 80, 70, 60, 50, 40, 30, 20, 10}
        Dim slopes As Single() = {1, 1, 1, 1, 1, 1, 1, 1, 1, 2}
        ' The value 5 lies below the last point 10, so the result is 5 divided by the last slope
        ' 2, which is 2.5.
        Assert.Equal(2.5!, Invoke(Form, "InverseLookupLarge", 5!, points, slopes))
    End Sub

    ' value 1 and gap 1: the arctangent is 45 degrees, the chord sqrt(2 - 2 cos 45) = 0.76537 and
    ' the angle 90 - (90 - 45) * 0.5 = 67.5 degrees, so the law of cosines gives exactly 1.
    <Fact>
    Public Sub ComputeCorrectionFollowsTheLawOfCosines()
        NewFormAt("40", 100)
        ' The hidden values are set by hand because Load, which would set them, never runs here.
        SetField(Form, "_baseOffset", 90)
        SetField(Form, "_captureIndex", 90)
        SetField(Form, "_exponent", 0.5!)
        SetField(Form, "_gapDistance", 1!)
        Form.StartValue = 10
        ' The expected 9 is StartValue 10 less the length 1 worked out above.
        Assert.Equal(9.0, CSng(Invoke(Form, "ComputeCorrection", 1!)), 4)
    End Sub

    <Fact>
    Public Sub Angle360SwapsTheInitialAngleAndScale()
        ' Setting Text alone updates InitialAngle and InitialScale; no Show or Load is needed.
        Form = New App.MainForm()
        Form._powerComboBox.SelectedItem = "40"
        Form._textBoxOne.Text = "2"
        Form._textBoxTwo.Text = "30"
        ' Value 2 at 30 degrees: 2 cos 30 = 1.7321 and 2 sin 30 = 1; in 360 mode the two results
        ' trade places.
        Assert.Equal(Math.Sqrt(3), Form.InitialAngle, 4)
        Assert.Equal(1.0, Form.InitialScale, 4)

        Form._angle360MenuItem.Checked = True
        Form._textBoxThree.Text = "1"
        Assert.Equal(1.0, Form.InitialAngle, 4)
        Assert.Equal(Math.Sqrt(3), Form.InitialScale, 4)
    End Sub
End Class
