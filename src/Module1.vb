''' <summary>
''' Sizes a gas flow measurement, keeping every input, intermediate factor and result in shared
''' module fields that each sub reads and overwrites, so the subs must run in dependency order.
''' Densities are converted between norm, standard and process conditions. Pipe geometry gives
''' blockage, profile and K-value factors, which BerechneMassflow combines into four flow levels and
''' their second-unit values. Pressure figures, a measuring range and spans are then derived from
''' those flows. BerechneFactorExpansionszahl reads Druckverlust while BerechneDruckverlust reads
''' the flows, so each sees whatever the other last wrote.
''' </summary>
Module Module1

    'normdichte
    Public StandardDichte As Double
    ''' <summary>
    ''' Temperatures throughout are in degrees Celsius, since every formula adds 273.15 before
    ''' taking ratios.
    ''' </summary>
    Public NormDichte As Double
    Public NormDruck As Double
    Public NormTemp As Double

    'standarddichte
    Public StandardTemp As Double
    ''' <summary>
    ''' Pressures enter only as ratios in the density conversions, so StandardDruck, NormDruck and
    ''' ProcessDruck must share one unit.
    ''' </summary>
    Public StandardDruck As Double
    Public StandardVeryLowFlow As Double
    Public StandardLowFlow As Double
    Public StandardMediumFlow As Double
    Public StandardHighFlow As Double

    Public VeryLowFlow As Double
    Public LowFlow As Double
    Public MediumFlow As Double
    Public HighFlow As Double

    'zweite Einheit
    Public VeryLowFlow2nd As Double
    Public LowFlow2nd As Double
    Public MediumFlow2nd As Double
    Public HighFlow2nd As Double
    ''' <summary>
    ''' Picks the conversion in BerechneMassflow: 0–2 divide by StandardDichte, 3–4 only rescale by
    ''' 60 or 3600, 5 gives a velocity, and 6–8 convert to process conditions.
    ''' </summary>
    Public Selected2ndUnit As Integer

    'process
    Public PipeInsideDiameter As Double
    Public ChannelInsideA As Double
    Public ChannelInsideB As Double
    Public Diameter As Double
    Public ProcessTemp As Double
    Public ProcessDruck As Double
    Public ProcessDichte As Double
    Public GasName As String
    Public EintauchRadius As Double

    Public MassflowVeryLow As Double
    Public MassflowLow As Double
    Public MassflowMedium As Double
    Public MassflowHigh As Double

    'Flow Factors
    Public FlowFactorDiameter As Double
    Public FlowFactorKWert As Double
    Public FlowFactorProfile As Double
    Public FLowFactorImproveIt As Double
    Public FlowFactorStandardDichte As Double
    Public FLowFaktorExpansionszahl As Double
    Public KWertOther As Double
    Public ExpansionFactorOther As Double


    Public Primaryelement As String
    Public Transmitter As String

    ''' <summary>
    ''' Defaults to 0.6914, the value every K-value factor is normalised against;
    ''' BerechneFlowfactorKWert replaces it and BerechneDruckverlust reads it.
    ''' </summary>
    Public KWertDFC As Double
    Public Druckverlust As Double
    Public FLowVelocity As Double

    Public flowrange As String

    Public Blockage As Double
    Public SpanLP10VeryLowNormal As Double
    Public SpanLP4VeryLowNormal As Double
    Public SpanLP10VeryLowHigh As Double
    Public SpanLP5VeryLowHigh As Double
    Public SpanLP2VeryLowHigh As Double
    Public SpanLP10LowNormal As Double
    Public SpanLP4LowNormal As Double
    Public SpanLP10LowHigh As Double
    Public SpanLP5LowHigh As Double
    Public SpanLP2LowHigh As Double
    Public SpanLP10MediumNormal As Double
    Public SpanLP4MediumNormal As Double
    Public SpanLP10MediumHigh As Double
    Public SpanLP5MediumHigh As Double
    Public SpanLP2MediumHigh As Double
    Public SpanLP10HighNormal As Double
    Public SpanLP4HighNormal As Double
    Public SpanLP10HighHigh As Double
    Public SpanLP5HighHigh As Double
    Public SpanLP2HighHigh As Double

    Public HighPrecisionType As Boolean
    ''' <summary>
    ''' Set by BerechneMassflow and read by berechnedp, so berechnedp must run afterwards.
    ''' </summary>
    Public velocityFactor As Double

    Public Messbereich As Double

    Public highpressureloss As Boolean
    Public highdp As Boolean

    Public dptest As Double
    Public dplosstest As Double

    ''' <summary>
    ''' Ideal-gas conversion: density scales with pressure and inversely with absolute temperature.
    ''' Example: norm 1.2929 at 0 °C, standard 20 °C at equal pressure gives 1.2929 × 273.15 /
    ''' 293.15 ≈ 1.2047.
    ''' </summary>
    Sub BerechneStandarddichte()
        StandardDichte = NormDichte * StandardDruck / NormDruck * (NormTemp + 273.15) / (StandardTemp + 273.15)


    End Sub

    ''' <summary>
    ''' Computes the velocity for the level named by flowrange, then dp at that velocity, then the
    ''' permanent loss Druckverlust as a fraction of dp. A flowrange matching none of the four
    ''' strings reuses the previous FLowVelocity.
    ''' </summary>
    Sub BerechneDruckverlust()

        ' Cleared first so a passing result never keeps a warning from an earlier run.
        highpressureloss = False
        highdp = False

        Dim dp, dplost As Double
        If Primaryelement = "DFC-P10 Probe" Then
            ' The probe's loss fraction falls with diameter: Diameter 100 gives 2583.4 ×
            ' 100^−1.2416 / 100 ≈ 0.085 of dp.
            dplost = 2583.4 * Diameter ^ (-1.2416) / 100

            If flowrange = "Very Low *" Then
                ' Flow over StandardDichte, moved to process pressure and temperature, divided by
                ' 3600 and by the area from Diameter in millimetres. "Very Low *" must match
                ' exactly, asterisk included.
                FLowVelocity = VeryLowFlow * StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600 / (3.14159 * (Diameter / 1000) ^ 2 / 4)
            End If
            If flowrange = "Low" Then
                FLowVelocity = LowFlow * StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600 / (3.14159 * (Diameter / 1000) ^ 2 / 4)
            End If
            If flowrange = "Medium" Then
                FLowVelocity = MediumFlow * StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600 / (3.14159 * (Diameter / 1000) ^ 2 / 4)
            End If
            If flowrange = "High" Then
                FLowVelocity = HighFlow * StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600 / (3.14159 * (Diameter / 1000) ^ 2 / 4)

            End If

            ' Dynamic pressure divided by KWertDFC squared, so a smaller K value gives a larger
            ' dp.
            dp = 1 / KWertDFC ^ 2 * 0.5 * ProcessDichte * FLowVelocity ^ 2
            Druckverlust = dplost * dp


        End If

        If Not (Primaryelement = "DFC-P10 Probe") Then
            dplost = 0.15

            If flowrange = "Very Low *" Then
                FLowVelocity = VeryLowFlow * StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600 / (3.14159 * (Diameter / 1000) ^ 2 / 4)
            End If
            If flowrange = "Low" Then
                FLowVelocity = LowFlow * StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600 / (3.14159 * (Diameter / 1000) ^ 2 / 4)
            End If
            If flowrange = "Medium" Then
                FLowVelocity = MediumFlow * StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600 / (3.14159 * (Diameter / 1000) ^ 2 / 4)
            End If
            If flowrange = "High" Then
                FLowVelocity = HighFlow * StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600 / (3.14159 * (Diameter / 1000) ^ 2 / 4)

            End If
            ' Other elements use dynamic pressure times the fixed ratio 0.68359375/0.81 ≈ 0.844
            ' instead of a K value, with a fixed loss of 15 %.
            dp = 0.5 * ProcessDichte * FLowVelocity ^ 2 * 0.68359375 / 0.81
            Druckverlust = dplost * dp

        End If
        ' The factor 1000 puts ProcessDruck on Druckverlust's scale. Example: ProcessDruck 100
        ' flags losses above 25000.
        If Druckverlust > 0.25 * ProcessDruck * 1000 Then
            highpressureloss = True
        End If

        If dp > 40000 Then
            highdp = True
        End If

        dptest = dp / 1000
        dplosstest = Druckverlust / 1000


    End Sub

    ''' <summary>
    ''' Takes VeryLowFlow to a velocity via velocityFactor, forms dp as 2.1 times dynamic pressure,
    ''' and sets the range to √(dp/25). Example: density 1.2 and velocity 5 give dp 31.5 and
    ''' Messbereich ≈ 1.12. For "other..." it leaves Messbereich unchanged.
    ''' </summary>
    Sub berechnedp()


        If Primaryelement = "other..." Then
            Exit Sub
        End If

        Dim dp As Double

        Dim velocity As Double

        velocity = VeryLowFlow * velocityFactor

        dp = 2.1 * ProcessDichte * 0.5 * velocity ^ 2

        Messbereich = (dp / 25) ^ 0.5

    End Sub

    ''' <summary>
    ''' Norm and standard conditions are set equal, so BerechneStandarddichte keeps 1.2929 until
    ''' they differ. With these factors, m in BerechneMassflow is 0.99.
    ''' </summary>
    Sub setzedefaultwerte()

        StandardDichte = 1.2929
        StandardDruck = 101.325
        StandardTemp = 0
        NormDichte = 1.2929
        NormDruck = 101.325
        NormTemp = 0
        StandardVeryLowFlow = 68900
        StandardLowFlow = 212000
        StandardMediumFlow = 689000
        StandardHighFlow = 2120000

        FlowFactorDiameter = 1
        FlowFactorKWert = 1
        FlowFactorProfile = 1
        FLowFactorImproveIt = 1
        FlowFactorStandardDichte = 1
        FLowFaktorExpansionszahl = 0.99
        KWertOther = 0.6914
        KWertDFC = 0.6914
        ExpansionFactorOther = 1

        ProcessDruck = 100
    End Sub

    ''' <summary>
    ''' Cross-section in square metres from millimetres: Diameter 100 gives 0.007854.
    ''' </summary>
    Sub BerechneFlowfactorDiameter()
        FlowFactorDiameter = 3.14159 * (Diameter / 1000) ^ 2 / 4
    End Sub

    ''' <summary>
    ''' The factor is 1/u. BerechneMassflow divides by it, while FlowFactorKWert already contains
    ''' it, so it cancels in m but stays in KWertDFC.
    ''' </summary>
    Sub BerechneFlowfactorProfile()
        Dim eintauchtiefe As Double

        'Eintauchtiefe festlegen


        If PipeInsideDiameter < 108 Then
            ' The depth pieces meet at 108 (15) and 186 (93), so depth is continuous in diameter.
            eintauchtiefe = 15
        ElseIf PipeInsideDiameter < 186 Then
            eintauchtiefe = PipeInsideDiameter - 93
        Else
            eintauchtiefe = 93
        End If

        ' Depths past the centre are measured from the far wall. Example: diameter 150 gives depth
        ' 57 and 57/75 = 0.76, while diameter 20 gives (20 − 15)/10 = 0.5.
        If eintauchtiefe <= 0.5 * PipeInsideDiameter Then
            EintauchRadius = eintauchtiefe / (0.5 * PipeInsideDiameter)
        Else
            EintauchRadius = (PipeInsideDiameter - eintauchtiefe) / (0.5 * PipeInsideDiameter)
        End If

        'profilfaktor polynom berechnen
        Dim u As Double
        ' Example: ratio 0.76 gives u ≈ 1.059 and a factor ≈ 0.944. Below 0.035 the quartic is
        ' used, which is zero at ratio zero.
        If EintauchRadius >= 0.035 Then
            u = -0.1009 * EintauchRadius ^ 2 + 0.2002 * EintauchRadius + 0.965
        Else
            u = -1048089.34214 * EintauchRadius ^ 4 + 121751.07651 * EintauchRadius ^ 3 - 5393.53616 * EintauchRadius ^ 2 + 112.21422 * EintauchRadius
        End If
        FlowFactorProfile = 1 / u


        ' These elements discard the computed profile, though EintauchRadius keeps its value.
        If Primaryelement = "other..." Then
            FlowFactorProfile = 1
        End If
        If Primaryelement = "DFC-V20 3/4 in Venturi" Then
            FlowFactorProfile = 1
        End If

        If Primaryelement = "DFC-V25 1 in Venturi" Then
            FlowFactorProfile = 1
        End If
        If Primaryelement = "DFC-V40 1 1/2 in Venturi" Then
            FlowFactorProfile = 1
        End If

    End Sub


    ''' <summary>
    ''' Segmenttotal plus Dreieck is the circle area between the centre line and an offset of 6 on
    ''' one side, so four times it, over the pipe area, is the share covered by a band 12 wide
    ''' across the diameter.
    ''' </summary>
    Sub berechneBlockage()

        Dim Segmenttotal As Double
        Dim Dreieck As Double
        Dim Blockagetotal As Double

        ' Math.Asin returns NaN when 12/PipeInsideDiameter exceeds 1, so diameters below 12 give
        ' NaN.
        Segmenttotal = (PipeInsideDiameter ^ 2) / 8 * Math.Asin(12 / (PipeInsideDiameter))
        Dreieck = (3 * ((PipeInsideDiameter / 2) ^ 2 - 36) ^ 0.5)
        Blockagetotal = (Segmenttotal + Dreieck) * 4 / (3.14159 * (PipeInsideDiameter) ^ 2 / 4)

        ' Example: diameter 50 gives ≈ 594 / 1963.5 ≈ 0.303 unscaled. From 93 upward the share is
        ' scaled by 93/diameter.
        If PipeInsideDiameter < 93 Then
            Blockage = Blockagetotal
        Else
            Blockage = Blockagetotal * 93 / PipeInsideDiameter
        End If


    End Sub
    ''' <summary>
    ''' Cubic above 0.124103, linear below: blockage 0.303 gives k ≈ 0.534. The named elements
    ''' replace only FlowFactorKWert, so KWertDFC keeps the computed r for them.
    ''' </summary>
    Sub BerechneFlowfactorKWert()

        Dim k As Double
        Dim r As Double
        If Blockage > 0.124103 Then
            k = -14.188 * Blockage ^ 3 + 12.152 * Blockage ^ 2 - 3.754 * Blockage + 0.9502
        Else
            k = -0.3227 * Blockage + 0.68
        End If

        r = k * FlowFactorProfile
        FlowFactorKWert = r / 0.6914
        KWertDFC = r


        If Primaryelement = "other..." Then
            FlowFactorKWert = KWertOther / 0.6914
        End If

        If Primaryelement = "DFC-V20 3/4 in Venturi" Then
            FlowFactorKWert = 1.723913272
        End If

        If Primaryelement = "DFC-V25 1 in Venturi" Then
            FlowFactorKWert = 1.7359751024
        End If


        If Primaryelement = "DFC-V40 1 1/2 in Venturi" Then
            FlowFactorKWert = 1.7298696168
        End If

    End Sub

    Sub BerechneFlowfactorStandardDichte()
        Dim referenceDichte As Double
        ' referenceDichte is the 1.2929 reference density moved to standard conditions. The factor
        ' is the root of the density ratio, so a gas twice as dense gives 1.414.
        referenceDichte = 1.2929 * StandardDruck / 101.325 / (StandardTemp + 273.15) * 273.15
        FlowFactorStandardDichte = (StandardDichte / referenceDichte) ^ (0.5)
        ' Set here, so BerechneDruckverlust and berechnedp need this sub to run first.
        ProcessDichte = StandardDichte * ProcessDruck / StandardDruck * (StandardTemp + 273.15) / (ProcessTemp + 273.15)
    End Sub

    ''' <summary>
    ''' Uses Druckverlust from the last BerechneDruckverlust run. Finite results at or below 0.5
    ''' become 1 and results above 1 are capped at 1, so the factor lies in (0.5, 1].
    ''' </summary>
    Sub BerechneFactorExpansionszahl()
        Dim u As Double

        If Not (Primaryelement = "DFC-P10 Probe") Then
            u = ExpansionFactorOther
        Else
            u = 1 - 0.6 * Druckverlust / 100 / (14 * ProcessDruck)
        End If

        If u <= 0.5 Then
            u = 1
        End If

        If u > 1 Then
            u = 1
        End If


        FLowFaktorExpansionszahl = u

    End Sub

    Sub BerechneMassflow()

        ' Makes the probe table and later geometry calls use this diameter.
        PipeInsideDiameter = Diameter

        Dim m, m2, u As Double

        m = FLowFactorImproveIt * FlowFactorStandardDichte * FLowFaktorExpansionszahl / FlowFactorProfile * FlowFactorDiameter * FlowFactorKWert

        Dim factor2ndunit As Double

        ' factor2ndunit starts at zero, so an unmatched code gives zero second-unit flows.
        If Selected2ndUnit = 0 Then
            factor2ndunit = 1 / StandardDichte
        End If

        If Selected2ndUnit = 1 Then
            factor2ndunit = 1 / StandardDichte / 60
        End If

        If Selected2ndUnit = 2 Then
            factor2ndunit = 1 / StandardDichte / 3600
        End If

        If Selected2ndUnit = 3 Then
            factor2ndunit = 1 / 60
        End If

        If Selected2ndUnit = 4 Then
            factor2ndunit = 1 / 3600
        End If

        If Selected2ndUnit = 6 Then
            ' Codes 6–8 give actual volume per hour, minute or second. Code 5 also divides by the
            ' area, matching velocityFactor.
            factor2ndunit = StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15)
        End If

        If Selected2ndUnit = 7 Then
            factor2ndunit = StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 60
        End If

        If Selected2ndUnit = 8 Then
            factor2ndunit = StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600
        End If

        If Selected2ndUnit = 5 Then
            factor2ndunit = StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600 / (3.14159 * (Diameter / 1000) ^ 2 / 4)
        End If

        velocityFactor = StandardDruck * (ProcessTemp + 273.15) / StandardDichte / ProcessDruck / (StandardTemp + 273.15) / 3600 / (3.14159 * (Diameter / 1000) ^ 2 / 4)


        If Primaryelement = "DFC-P10 Probe" Then
            ' Blocked area is 288 up to 24, then 15 more per unit of diameter up to 100, then
            ' 1263, each over the pipe area. m2 is the squared diameter times the free fraction.
            u = 288 / ((PipeInsideDiameter) ^ 2 * 3.14159 / 4)
            If PipeInsideDiameter > 24 Then
                u = (288 + ((PipeInsideDiameter) - 24) * 15) / ((PipeInsideDiameter) ^ 2 * 3.14159 / 4)
            End If

            If PipeInsideDiameter > 100 Then
                u = 1263 / ((PipeInsideDiameter) ^ 2 * 3.14159 / 4)
            End If

            m2 = (PipeInsideDiameter) ^ 2 * (1 - u)


            Dim lowboundarym, highboundarym, lowboundaryArea, highboundaryArea As Double


            lowboundarym = 77.8 'Flows extended, not efficient since relicts of old spreadsheet
            highboundarym = 141.2
            lowboundaryArea = 239.2
            highboundaryArea = 359.6
            ' Each later test overrides the earlier ones, so the largest threshold passed picks
            ' the table segment, and MediumFlow is interpolated linearly in m2.
            If PipeInsideDiameter > 28.5 Then
                highboundarym = 553.27
                lowboundarym = 141.2
                highboundaryArea = 2019.25
                lowboundaryArea = 359.6
            End If
            If PipeInsideDiameter > 54.45 Then
                lowboundarym = 553.27
                highboundarym = 1364.91
                lowboundaryArea = 2019.25
                highboundaryArea = 5345.7
            End If

            If PipeInsideDiameter > 82.66 Then
                highboundarym = 2385
                lowboundarym = 1364.91
                highboundaryArea = 9817
                lowboundaryArea = 5345.7
            End If

            If PipeInsideDiameter > 106.89 Then
                lowboundarym = 2385
                highboundarym = 4584.1035
                lowboundaryArea = 9817
                highboundaryArea = 20473
            End If

            If PipeInsideDiameter > 148.6 Then
                lowboundarym = 4584.1035
                highboundarym = 5756.177857
                highboundaryArea = 24184
                lowboundaryArea = 20473
            End If

            If PipeInsideDiameter > 160.6 Then
                highboundarym = 9437.835795
                lowboundarym = 5756.177857
                highboundaryArea = 40914
                lowboundaryArea = 24184
            End If

            If PipeInsideDiameter > 206.21 Then
                lowboundarym = 9437.835795
                highboundarym = 18070.51735
                lowboundaryArea = 40914
                highboundaryArea = 88391
            End If
            If PipeInsideDiameter > 300 Then
                highboundarym = 52006.92353
                lowboundarym = 18070.51735
                highboundaryArea = 248391
                lowboundaryArea = 88391
            End If
            If PipeInsideDiameter >= 500 Then
                lowboundarym = 52006.92353
                highboundarym = 1977530.76
                lowboundaryArea = 248391
                highboundaryArea = 8998392
            End If
            ' Example: diameter 50 gives u ≈ 0.345, m2 ≈ 1636.7 and MediumFlow ≈ 458.3, which
            ' becomes ≈ 592.5 after ×1.2929.
            MediumFlow = lowboundarym + (highboundarym - lowboundarym) * (m2 - lowboundaryArea) / (highboundaryArea - lowboundaryArea)

            MediumFlow = MediumFlow * FLowFactorImproveIt
            MediumFlow = MediumFlow * 1.2929
            ' Levels are half a decade apart: High = Medium·√10, Low = Medium/√10, VeryLow =
            ' Medium/10.
            HighFlow = MediumFlow * 3.1622776601683795
            LowFlow = MediumFlow / 3.1622776601683795
            VeryLowFlow = MediumFlow / 10

        End If

        ' A Transmitter matching neither string leaves non-probe flows from the previous run.
        If Not (Primaryelement = "DFC-P10 Probe") And Transmitter = "LP-4.5bar abs max" Then
            VeryLowFlow = 65000 * m * (0.5669467095138409)
            LowFlow = 200000 * m * (0.5669467095138409)
            MediumFlow = 650000 * m * (0.5669467095138409)
            HighFlow = 2000000 * m * (0.5669467095138409)
        End If

        If Not (Primaryelement = "DFC-P10 Probe") And Transmitter = "HP-14bar abs max" Then
            VeryLowFlow = 65000 * m
            LowFlow = 200000 * m
            MediumFlow = 650000 * m
            HighFlow = 2000000 * m
        End If
        ' Probe table values are on the LP scale, so HP divides by the constant that non-probe LP
        ' multiplies by.
        If Primaryelement = "DFC-P10 Probe" And Transmitter = "HP-14bar abs max" Then
            VeryLowFlow = VeryLowFlow / 0.5669467095138409
            LowFlow = LowFlow / 0.5669467095138409
            MediumFlow = MediumFlow / 0.5669467095138409
            HighFlow = HighFlow / 0.5669467095138409
        End If
        VeryLowFlow2nd = VeryLowFlow * factor2ndunit
        LowFlow2nd = LowFlow * factor2ndunit
        MediumFlow2nd = MediumFlow * factor2ndunit
        HighFlow2nd = HighFlow * factor2ndunit


    End Sub


    ''' <summary>
    ''' Spans shrink as the LP number rises. Example: MediumFlow2nd 600 gives SpanLP10MediumNormal
    ''' 40 and SpanLP2MediumHigh ≈ 85.7. This needs BerechneMassflow first.
    ''' </summary>
    Sub BerechneGenauigkeit()

        SpanLP10VeryLowNormal = VeryLowFlow2nd / 3
        SpanLP4VeryLowNormal = VeryLowFlow2nd / 1.7

        SpanLP10VeryLowHigh = VeryLowFlow2nd / 4
        SpanLP5VeryLowHigh = VeryLowFlow2nd / 3
        SpanLP2VeryLowHigh = VeryLowFlow2nd / 2

        SpanLP10LowNormal = LowFlow2nd / 10
        SpanLP4LowNormal = LowFlow2nd / 5

        SpanLP10LowHigh = LowFlow2nd / 13
        SpanLP5LowHigh = LowFlow2nd / 10
        SpanLP2LowHigh = LowFlow2nd / 7

        SpanLP10MediumNormal = MediumFlow2nd / 15
        SpanLP4MediumNormal = MediumFlow2nd / 10

        SpanLP10MediumHigh = MediumFlow2nd / 20
        SpanLP5MediumHigh = MediumFlow2nd / 12
        SpanLP2MediumHigh = MediumFlow2nd / 7

        SpanLP10HighNormal = HighFlow2nd / 15
        SpanLP4HighNormal = HighFlow2nd / 10
        SpanLP10HighHigh = HighFlow2nd / 35
        SpanLP5HighHigh = HighFlow2nd / 25
        SpanLP2HighHigh = HighFlow2nd / 7

    End Sub


End Module
