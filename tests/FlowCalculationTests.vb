''' <summary>
''' Expected values are worked out by hand from Module1's formulas. The window starts with the
''' probe in a 100 mm pipe, air (1.293 kg/Nm³ as TextBox4 shows it), 1 bar abs, 20 °C, the LP
''' transmitter, Nm³/h and the Medium range.
''' </summary>
Public Class FlowCalculationTests
    Inherits MainWindowTest

    ' Probe, 100 mm: free area 100² · (1 − 1428 / 7853.98) = 8181.8, interpolated between 5345.7
    ' and 9817 to 2011.95 kg/h, times 1.2929.
    Private Const ProbeMedium100 As Double = 2601.2444

    <Fact>
    Public Sub ProbeSpansFollowThePipeDiameter()
        AssertShows(ProbeMedium100 / 10, Main.Label16)
        AssertShows(ProbeMedium100 / Math.Sqrt(10), Main.Label17)
        AssertShows(ProbeMedium100, Main.Label18)
        AssertShows(ProbeMedium100 * Math.Sqrt(10), Main.Label19)
        AssertShows(ProbeMedium100 / 1.293, Main.Label23)
        Assert.Equal("qmin [Nm³/h]", Main.Label27.Text)
        AssertShows(ProbeMedium100 / 1.293 / 12, Main.Label29)

        ' 50 mm: free area 1636.8 between 359.6 and 2019.25 gives 458.3 kg/h, times 1.2929.
        Main.TextBox1.Text = "50"
        Main.Button2.PerformClick()
        AssertShows(592.5339, Main.Label18)

        ' 150 mm: the probe covers 1263 of the 17671.4 mm² bore, so the free area 150² · (1 − 0.0715)
        ' = 20891.9 lies between 20473 and 24184 and gives 4716.4 kg/h, times 1.2929.
        Main.TextBox1.Text = "150"
        Main.Button2.PerformClick()
        AssertShows(6097.8427, Main.Label18)
    End Sub

    <Fact>
    Public Sub ARectangularChannelCountsAsTheCircleOfTheSameArea()
        Main.RadioButton2.Checked = True
        Assert.True(Main.TextBox3.Enabled)
        Main.TextBox3.Text = "100"
        Main.TextBox2.Text = "50"
        Main.Button2.PerformClick()
        ' sqrt(4 · 100 · 50 / 3.14159) = 79.79 mm
        AssertShows(1634.8249, Main.Label18)
    End Sub

    <Fact>
    Public Sub VenturiSpansComeFromItsKValueAndTheTransmitter()
        Choose(Main.ComboBox6, "HP-14bar abs max")
        AssertShows(ProbeMedium100 / 0.5669467095138409, Main.Label18)

        Choose(Main.ComboBox1, "DFC-V25 1 in Venturi")
        Assert.False(Main.TextBox1.Visible)
        ' 650000 · sqrt(1.293 / 1.2929) · (3.14159 · 0.015² / 4) · 1.7359751024
        AssertShows(199.4094, Main.Label18)

        Choose(Main.ComboBox6, "LP-4.5bar abs max")
        AssertShows(199.4094 * 0.5669467095138409, Main.Label18)
    End Sub

    <Fact>
    Public Sub PressureAndTemperatureAreReadInTheirUnits()
        Choose(Main.ComboBox5, "m³/h")
        ' 2 bar abs and 100 °C: 1.293 · 200 / 101.325 · 273.15 / 373.15 kg/m³
        Dim expected As Double = ProbeMedium100 / (1.293 * 200 / 101.325 * 273.15 / 373.15)
        Dim inputs = {New Object() {"2", 0, "100", 0}, New Object() {"200", 1, "212", 1}, New Object() {"200", 1, "373.15", 2}}
        For Each units In inputs
            Main.TextBox5.Text = units(0)
            Main.ComboBox3.SelectedIndex = units(1)
            Main.TextBox6.Text = units(2)
            Main.ComboBox4.SelectedIndex = units(3)
            Main.Button2.PerformClick()
            AssertShows(expected, Main.Label23)
        Next

        ' A keystroke that leaves no number in the pressure field keeps the last inputs.
        Main.TextBox5.Text = "200x"
        AssertShows(expected, Main.Label23)
    End Sub

    <Fact>
    Public Sub TheGasSetsTheStandardDensity()
        Choose(Main.ComboBox2, "Carbon Dioxide")
        Assert.Equal("1.977", Main.TextBox4.Text)
        Assert.False(Main.TextBox4.Enabled)
        AssertShows(ProbeMedium100 / 1.977, Main.Label23)

        Choose(Main.ComboBox2, "Other Gas...")
        Assert.True(Main.TextBox4.Enabled)
        Main.TextBox4.Text = "2.5"
        Main.Button2.PerformClick()
        AssertShows(ProbeMedium100 / 2.5, Main.Label23)
    End Sub

    <Fact>
    Public Sub EachSecondUnitConvertsTheMassFlow()
        Dim normal As Double = ProbeMedium100 / 1.293
        Dim actual As Double = ProbeMedium100 / (1.293 * 100 / 101.325 * 273.15 / 293.15)
        Dim expected = {normal, normal / 60, normal / 3600, ProbeMedium100 / 60, ProbeMedium100 / 3600,
                        actual / 3600 / (Math.PI * 0.1 ^ 2 / 4), actual, actual / 60, actual / 3600}
        For i As Integer = 0 To 8
            Main.ComboBox5.SelectedIndex = i
            Assert.Equal("qmin [" & Main.ComboBox5.Text & "]", Main.Label27.Text)
            AssertShows(expected(i), Main.Label23)
        Next
    End Sub

    <Fact>
    Public Sub RangeDampingAndOutputButtonsSetTheDipSwitches()
        ' Button, then the ON state of DIP switches 1 to 6 after it. The window starts with
        ' Medium, 10 s, flow on output 1 and pressure on output 2: 010001.
        Dim settings = {New Object() {Main.RadioButton3, "000001"}, New Object() {Main.RadioButton4, "100001"},
                        New Object() {Main.RadioButton5, "010001"}, New Object() {Main.RadioButton6, "110001"},
                        New Object() {Main.RadioButton8, "111001"}, New Object() {Main.RadioButton9, "110101"},
                        New Object() {Main.RadioButton10, "111101"}, New Object() {Main.RadioButton7, "110001"},
                        New Object() {Main.RadioButton12, "110011"}, New Object() {Main.RadioButton13, "110010"},
                        New Object() {Main.RadioButton11, "110000"}, New Object() {Main.RadioButton14, "110001"}}
        Dim onSwitches = {Main.CheckBox1, Main.CheckBox2, Main.CheckBox3, Main.CheckBox4, Main.CheckBox5, Main.CheckBox6}
        Dim offSwitches = {Main.CheckBox7, Main.CheckBox8, Main.CheckBox9, Main.CheckBox10, Main.CheckBox11, Main.CheckBox12}
        For Each setting In settings
            CType(setting(0), RadioButton).Checked = True
            Dim expected As String = setting(1)
            For i As Integer = 0 To 5
                Assert.Equal(expected(i) = "1"c, onSwitches(i).Checked)
                Assert.Equal(expected(i) = "0"c, offSwitches(i).Checked)
            Next
        Next
    End Sub

    <Fact>
    Public Sub TheFlowRangeSetsTheDifferentialPressure()
        Dim medium As Double = CDbl(Main.Label38.Text)
        Main.RadioButton6.Checked = True
        ' dp grows with the square of the flow: the High span is sqrt(10) times the Medium one.
        Assert.InRange(CDbl(Main.Label38.Text) / medium, 9.95, 10.05)
    End Sub
End Class
