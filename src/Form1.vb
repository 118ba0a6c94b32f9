' Collects the sizing inputs for a flow element (element type, gas, pipe or channel size,
' pressure, temperature, display units), runs them through a chain of calculation routines that
' share variables declared outside this class, and shows the results in labels. Almost every input
' change goes to losgehts, which reads the controls, converts units, makes one set of
' calculations, repeats a fixed block of calculations forty times and then writes the results
' back. The radio buttons copy each choice into pairs of checkboxes before recalculating. Load
' sets defaults and first selections, and Button3 checks the limits before printing.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses can attach to them. Button4
    ''' shares Button1_Click and ComboBox6 shares ComboBox5_SelectedIndexChanged.
    ''' </summary>
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserAndCompanyDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label

    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged

    End Sub

    ''' <summary>
    ''' Only the four named gases set a standard density. Any other text, "Other Gas..." included,
    ''' keeps the current NormDichte and unlocks TextBox4 for typing. The box then shows NormDichte
    ''' as it stands after BerechneStandarddichte, with up to three decimals, and losgehts reads
    ''' that text back. So Air's 1.2929 becomes 1.293 for the calculation when every field is
    ''' numeric.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Text = "Other Gas..." Then
            TextBox4.Enabled = True
        Else
            TextBox4.Enabled = False
        End If

        GasName = ComboBox2.Text
        If GasName = "Air" Then NormDichte = 1.2929
        If GasName = "Nitrogen" Then NormDichte = 1.25
        If GasName = "Carbon Dioxide" Then NormDichte = 1.977
        If GasName = "Methane" Then NormDichte = 0.7175
        Call Module1.BerechneStandarddichte()
        TextBox4.Text = Format(NormDichte, "0.###")

        Call losgehts()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' GetHicon makes a separate icon handle, so the bitmap is disposed once the window icon
        ' has been made from it.
        If IO.File.Exists(ApplicationConfig.LogoPath) Then
            Dim mybmp As Bitmap
            mybmp = Image.FromFile(ApplicationConfig.LogoPath)
            Me.Icon = Icon.FromHandle(mybmp.GetHicon)
            mybmp.Dispose()
        End If
        Me.Text = ApplicationConfig.Title
        If IO.File.Exists(ApplicationConfig.CompanyLogoPath) Then
            Dim mybmp As Bitmap
            mybmp = Image.FromFile(ApplicationConfig.CompanyLogoPath)
            PictureBox1.BackgroundImage = mybmp
            ' The company logo is scaled only when it is not exactly 179 by 54. An image of 358 by
            ' 108 is reduced, and one of 179 by 54 is used as loaded.
            If PictureBox1.BackgroundImage.Height <> 54 OrElse PictureBox1.BackgroundImage.Width <> 179 Then
                PictureBox1.BackgroundImage = ApplicationConfig.ResizeImage(PictureBox1.BackgroundImage, 179, 54)
            End If
        End If

        ' Defaults are written to the screen before any combo is set. Setting SelectedIndex to 0
        ' then fires the handlers of ComboBox1, 2, 5 and 6 whenever the index changes from none,
        ' and each of those recalculates through losgehts.
        Call setzedefaultwerte()
        Call WriteOberflaecheForm1()
        Call BerechneStandarddichte()

        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0
        ComboBox5.SelectedIndex = 0
        ComboBox6.SelectedIndex = 0

        ReadDetailsFromDataFile()
    End Sub

    ''' <summary>
    ''' Picks the pipe mode (TextBox1 diameter) or the channel mode (TextBox2 and TextBox3 sides).
    ''' ReadOberflaeche uses the same radio states to choose how Diameter is derived.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        TextBox3.Enabled = False
        TextBox2.Enabled = False
        TextBox1.Enabled = True
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        TextBox3.Enabled = True
        TextBox2.Enabled = True
        TextBox1.Enabled = False
    End Sub

    ''' <summary>
    ''' RadioButton3 to 6 encode two yes/no choices. CheckBox1 and CheckBox7 always take opposite
    ''' values, and so do CheckBox2 and CheckBox8, which gives four combinations. CheckedChanged
    ''' also fires when a button loses its check, so one selection can run two of these handlers and
    ''' two recalculations.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        CheckBox1.Checked = False
        CheckBox7.Checked = True
        CheckBox2.Checked = False
        CheckBox8.Checked = True
        Call losgehts()

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        CheckBox1.Checked = True
        CheckBox7.Checked = False
        CheckBox2.Checked = False
        CheckBox8.Checked = True
        Call losgehts()

    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        CheckBox1.Checked = False
        CheckBox7.Checked = True
        CheckBox2.Checked = True
        CheckBox8.Checked = False
        Call losgehts()
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        CheckBox1.Checked = True
        CheckBox7.Checked = False
        CheckBox2.Checked = True
        CheckBox8.Checked = False
        Call losgehts()
    End Sub

    ''' <summary>
    ''' Same scheme for the second group: CheckBox3 is the opposite of CheckBox9, and CheckBox4 the
    ''' opposite of CheckBox10.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        CheckBox3.Checked = False
        CheckBox9.Checked = True
        CheckBox4.Checked = False
        CheckBox10.Checked = True
        Call losgehts()
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        CheckBox3.Checked = True
        CheckBox9.Checked = False
        CheckBox4.Checked = False
        CheckBox10.Checked = True
        Call losgehts()
    End Sub

    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        CheckBox3.Checked = False
        CheckBox9.Checked = True
        CheckBox4.Checked = True
        CheckBox10.Checked = False
        Call losgehts()
    End Sub

    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        CheckBox3.Checked = True
        CheckBox9.Checked = False
        CheckBox4.Checked = True
        CheckBox10.Checked = False
        Call losgehts()
    End Sub

    ''' <summary>
    ''' RadioButton11 and 12 handle one choice, with CheckBox5 always opposite CheckBox11.
    ''' RadioButton13 and 14 do the same for CheckBox6 and CheckBox12.
    ''' </summary>
    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        CheckBox5.Checked = False
        CheckBox11.Checked = True
        Call losgehts()
    End Sub

    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged
        CheckBox5.Checked = True
        CheckBox11.Checked = False
        Call losgehts()
    End Sub
    Private Sub RadioButton13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton13.CheckedChanged
        CheckBox6.Checked = False
        CheckBox12.Checked = True
        Call losgehts()
    End Sub
    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged
        CheckBox6.Checked = True
        CheckBox12.Checked = False
        Call losgehts()
    End Sub

    ''' <summary>
    ''' Shows the shared results. Some labels are derived at display time only: with VeryLowFlow2nd
    ''' = 8 the qmin label shows 2.00. LowFlow2nd = 50 shows 5.00 for the division by 10.
    ''' MediumFlow2nd = 24 shows 2.00 for the division by 12. The qmin caption takes its unit from
    ''' the ComboBox5 text.
    ''' </summary>
    Private Sub WriteOberflaecheForm1()
        TextBox4.Text = Format(NormDichte, "#0.000")
        Label16.Text = Format(VeryLowFlow, "#0.00")
        Label17.Text = Format(LowFlow, "#0.00")
        Label18.Text = Format(MediumFlow, "#0.00")
        Label19.Text = Format(HighFlow, "#0.00")
        Label21.Text = Format(VeryLowFlow2nd, "#0.00")
        Label22.Text = Format(LowFlow2nd, "#0.00")
        Label23.Text = Format(MediumFlow2nd, "#0.00")
        Label24.Text = Format(HighFlow2nd, "#0.00")
        Label26.Text = Format(0.25 * VeryLowFlow2nd, "#0.00")
        Label27.Text = "qmin [" & ComboBox5.Text & "]"
        Label28.Text = Format(LowFlow2nd / 10, "#0.00")
        Label29.Text = Format(MediumFlow2nd / 12, "#0.00")
        Label30.Text = Format(HighFlow2nd / 25, "#0.00")
        Label34.Text = Format(VeryLowFlow2nd / Messbereich, "#0.00")
        Label38.Text = Format(dptest, "#0.00")
        Label39.Text = Format(dplosstest, "#0.00")
        If highdp = True Then
            Label36.Text = "dp-span override"
        Else : Label36.Text = ""
        End If
        If highpressureloss = True Then
            Label37.Text = "dp-loss override"
        Else : Label37.Text = ""
        End If
    End Sub

    Private Sub ReadOberflaeche()
        ' The empty branches only stop the read. If one of the seven fields is blank or not a
        ' number, nothing is converted and nothing is reported.
        If Not IsNumeric(TextBox1.Text) Then
        ElseIf Not IsNumeric(TextBox2.Text) Then
        ElseIf Not IsNumeric(TextBox3.Text) Then
        ElseIf Not IsNumeric(TextBox4.Text) Then
        ElseIf Not IsNumeric(TextBox5.Text) Then
        ElseIf Not IsNumeric(TextBox6.Text) Then
        ElseIf Not IsNumeric(TextBox7.Text) Then
        Else
            PipeInsideDiameter = CDec(TextBox1.Text)
            ChannelInsideB = CDec(TextBox2.Text)
            ChannelInsideA = CDec(TextBox3.Text)
            NormDichte = CDec(TextBox4.Text)
            ProcessDruck = CDec(TextBox5.Text)
            ProcessTemp = CDec(TextBox6.Text)
            FLowFactorImproveIt = CDec(TextBox7.Text)

            Primaryelement = ComboBox1.Text
            Transmitter = ComboBox6.Text


            ' Pressure is kept in kPa, the unit of Button3's limits. Index 0 is scaled by 100 (2
            ' becomes 200) and index 1 is used as entered. Temperature is kept in °C: index 1
            ' applies the Fahrenheit formula (212 becomes 100) and index 2 subtracts 273.15 (300
            ' becomes 26.85).
            If ComboBox3.SelectedIndex = 0 Then ProcessDruck = ProcessDruck * 100
            If ComboBox3.SelectedIndex = 1 Then ProcessDruck = ProcessDruck
            If ComboBox4.SelectedIndex = 0 Then ProcessTemp = ProcessTemp
            If ComboBox4.SelectedIndex = 2 Then ProcessTemp = ProcessTemp - 273.15
            If ComboBox4.SelectedIndex = 1 Then ProcessTemp = (ProcessTemp - 32) / 1.8
            If RadioButton1.Checked = True Then Diameter = CDec(TextBox1.Text)
            ' A rectangular channel is replaced by the circle of equal area, sqrt(4·A·B/π). With
            ' sides 100 and 200: 4·20000/3.14159 ≈ 25464.8, whose square root is about 159.6.
            If RadioButton2.Checked = True Then Diameter = Math.Pow((4 * CDec(TextBox3.Text) * CDec(TextBox2.Text) / 3.14159), 0.5)
            Selected2ndUnit = ComboBox5.SelectedIndex

            ' Only RadioButton3 to 6 set flowrange. If none of them is checked, flowrange keeps
            ' its earlier value.
            If RadioButton3.Checked = True Then flowrange = RadioButton3.Text
            If RadioButton4.Checked = True Then flowrange = RadioButton4.Text
            If RadioButton5.Checked = True Then flowrange = RadioButton5.Text
            If RadioButton6.Checked = True Then flowrange = RadioButton6.Text
            HighPrecisionType = CheckBox15.Checked


        End If
    End Sub

    ''' <summary>
    ''' Both buttons show the default Form2 instance modelessly. Button4 is visible only for the
    ''' "other..." element.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button4.Click
        Call Form2.Show()
    End Sub

    Private Sub UserAndCompanyDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserAndCompanyDataToolStripMenuItem.Click
        ' Using disposes the modal dialog once it closes.
        Using dialog As New UserAndCompanyData
            dialog.ShowDialog()
        End Using
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click
        ' Here comes the print dialog 
        Dim printDlg = New PrintDialog

        With printDlg
            ' Assigning Document makes the dialog edit PrintDoc's printer settings. Printing
            ' starts only when the user confirms with OK.
            .Document = PrintDoc
            If .ShowDialog = DialogResult.OK Then PrintDoc.Print()
        End With
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' This first recalculation still uses the previous TextBox1 value. Each matching branch
        ' then sets a default diameter and recalculates again. A text that matches no branch
        ' changes nothing beyond the first recalculation.
        Call losgehts()

        If ComboBox1.Text = "DFC-P10 Probe" Then
            RadioButton1.Visible = True
            Label4.Visible = True
            ' The integer is converted implicitly to the text "100". Hidden text boxes are still
            ' read by ReadOberflaeche, because it checks their Text and not whether they are
            ' visible.
            TextBox1.Text = 100 'inside diameter 
            TextBox1.Visible = True
            Label3.Visible = True
            RadioButton2.Visible = True
            Label5.Visible = True
            Label6.Visible = True
            Label7.Visible = True
            TextBox2.Visible = True
            TextBox3.Visible = True
            Label25.Visible = False
            Button4.Visible = False
            Call losgehts()
        End If

        If ComboBox1.Text = "DFC-V20 3/4 in Venturi" Then
            RadioButton1.Visible = False
            Label4.Visible = False
            TextBox1.Text = 10 'inside diameter 
            TextBox1.Visible = False
            Label3.Visible = False
            RadioButton2.Visible = False
            Label5.Visible = False
            Label6.Visible = False
            Label7.Visible = False
            TextBox2.Visible = False
            TextBox3.Visible = False
            Label25.Visible = False
            Button4.Visible = False
            Call losgehts()
        End If

        If ComboBox1.Text = "DFC-V25 1 in Venturi" Then
            RadioButton1.Visible = False
            Label4.Visible = False
            TextBox1.Text = 15 'inside diameter 
            TextBox1.Visible = False
            Label3.Visible = False
            RadioButton2.Visible = False
            Label5.Visible = False
            Label6.Visible = False
            Label7.Visible = False
            TextBox2.Visible = False
            TextBox3.Visible = False
            Label25.Visible = False
            Button4.Visible = False
            Call losgehts()
        End If

        If ComboBox1.Text = "DFC-V40 1 1/2 in Venturi" Then
            RadioButton1.Visible = False
            Label4.Visible = False
            TextBox1.Text = 20 'inside diameter 
            TextBox1.Visible = False
            Label3.Visible = False
            RadioButton2.Visible = False
            Label5.Visible = False
            Label6.Visible = False
            Label7.Visible = False
            TextBox2.Visible = False
            TextBox3.Visible = False
            Label25.Visible = False
            Button4.Visible = False
            Call losgehts()
        End If

        If ComboBox1.Text = "other..." Then
            RadioButton1.Visible = True
            Label4.Visible = True
            TextBox1.Text = 100 'inside diameter 
            TextBox1.Visible = True
            Label3.Visible = True
            RadioButton2.Visible = True
            Label5.Visible = True
            Label6.Visible = True
            Label7.Visible = True
            TextBox2.Visible = True
            TextBox3.Visible = True
            ' Only "other..." shows Label25 and Button4. Every other branch hides them.
            Label25.Visible = True
            Button4.Visible = True
            Button4.Enabled = True
            Call losgehts()
        End If
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call losgehts()
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged, ComboBox6.SelectedIndexChanged
        Call losgehts()
    End Sub
    ''' <summary>
    ''' ReadOberflaeche must run first, because every later step works on the shared variables it
    ''' fills. If one field was not numeric, those variables keep their previous values and the
    ''' chain still runs on them. The density and diameter factors are worked out once before the
    ''' loop.
    ''' </summary>
    Public Sub losgehts()

        Call ReadOberflaeche()
        Call BerechneStandarddichte()
        Call BerechneFlowfactorStandardDichte()
        Call BerechneFlowfactorDiameter()
        Dim iloop As Integer
        iloop = 1
        ' The same eight calculations run exactly 40 times, with no convergence test. Each pass
        ' starts from the values the previous pass left, such as the pressure loss, expansion
        ' factor and dp, so results from late in a pass feed the next one.
        Do While iloop <= 40
            Call berechneBlockage()
            Call BerechneFlowfactorKWert()
            Call BerechneFlowfactorProfile()
            Call BerechneFlowfactorStandardDichte()
            Call BerechneMassflow()
            Call BerechneDruckverlust()
            Call BerechneFactorExpansionszahl()
            Call berechnedp()
            iloop = iloop + 1
        Loop
        ' Accuracy is calculated only after the loop, and the screen is refreshed last so it shows
        ' the final pass.
        Call BerechneGenauigkeit()

        Call WriteOberflaecheForm1()
    End Sub

    Private Sub TextBox5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Leave
        Call losgehts()
    End Sub

    ''' <summary>
    ''' Recalculates on every keystroke. Partial text such as "-" is not numeric, so ReadOberflaeche
    ''' leaves the previous values in place until the text parses.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        Call losgehts()
    End Sub

    ''' <summary>
    ''' Recalculates, then checks the limits in order. Only the first failure is reported. Most
    ''' failures also write the limit into the input and its unit combo, and printing then needs
    ''' another click. With 12 entered and ComboBox3 at index 0, ProcessDruck becomes 1200, so
    ''' "1100" is written and the unit switches to index 1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Here the check for valid input occurs

        Call losgehts()

        ' The expansion factor comes from the loop just run. It is tested before any input limit.
        If FLowFaktorExpansionszahl < 0.75 Then
            MsgBox("please check data or span, pressure loss is too high")
        ElseIf Primaryelement = "DFC-P10 Probe" And PipeInsideDiameter < 20 Then
            MsgBox("minimum pipe inside diameter is 20mm")
            TextBox1.Text = "20"
        ElseIf ProcessDruck < 50 Then
            MsgBox("minimum pressure is 50kPa abs")
            ' Writing TextBox5 fires its TextChanged handler, so the corrected pressure is
            ' recalculated at once. In the same way, setting ComboBox6 below recalculates through
            ' its shared handler.
            TextBox5.Text = "50"
            ComboBox3.SelectedIndex = 1
        ElseIf ProcessDruck > 1100 Then
            MsgBox("maximum pressure is 1100kPa abs")
            TextBox5.Text = "1100"
            ComboBox3.SelectedIndex = 1
        ElseIf ComboBox1.Text = "DFC-P10 Probe" And Transmitter = "LP-4.5bar abs max" And ProcessDruck > 450 Then
            MsgBox("Please select High Pressure Transmitter")
            ComboBox6.SelectedIndex = 1
        ElseIf ProcessTemp < -40 Then
            MsgBox("minimum temperature is -40°C")
            TextBox6.Text = "-40"
            ComboBox4.SelectedIndex = 0
        ElseIf ProcessTemp > 250 Then
            MsgBox("maximum temperature is 250°C")
            TextBox6.Text = "250"
            ComboBox4.SelectedIndex = 0
        Else

            ' Printing is offered only when every check passes, and it uses the same print path as
            ' the menu item.
            Dim printDlg = New PrintDialog

            With printDlg
                .Document = PrintDoc
                If .ShowDialog = DialogResult.OK Then PrintDoc.Print()
            End With
        End If
    End Sub


End Class
