Imports System.IO
Imports System.Math
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the one-page datasheet. Every position is a fixed fraction of the default printable
    ''' area, so placement scales with the paper size while font sizes stay fixed.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage

        ' Both are Integers, so the Single extents read from PrintableArea are rounded to whole
        ' hundredths of an inch when stored. Every position below is computed from these rounded
        ' values.
        Dim Length As Integer
        Dim Width As Integer
        ' TitleFont carries the results heading and TitleFont2 the customer company line.
        ' SubTitleFont is used for nearly every label and value, and DateFont for the date,
        ' version, accuracy rows, footer and footnotes. Changing a size moves text only within its
        ' row, because each row's position depends on the page fractions alone.
        Dim TitleFont As New Font("Arial", 20, FontStyle.Regular)
        Dim SubTitleFont As New Font("Arial", 9, FontStyle.Regular)
        Dim DateFont As New Font("Arial", 7, FontStyle.Regular)
        Dim TitleFont2 As New Font("Arial", 11, FontStyle.Bold)
        ' P1 draws every separator rule. Punkt1 and Punkt2 are reused as the two endpoints of each
        ' rule in turn. Point is a structure, so each DrawLine call gets the coordinates as they
        ' stand at that moment.
        Dim P1 As New Pen(Color.Black, 1)
        Dim Punkt1 As New Point
        Dim Punkt2 As New Point
        ' The minor version is padded to two digits, so version 2.5 prints as "Version 2.05". The
        ' string appears both in the right-hand header and in the footer.
        Dim strVersionNumber As String = String.Format("Version {0}.{1:00}", _
                                                       ApplicationConfig.Version.Major, _
                                                       ApplicationConfig.Version.Minor)

        ' Holds the document's default settings only long enough to copy the printable extents
        ' into Length and Width.
        Dim PageSettings As System.Drawing.Printing.PageSettings
        Dim myImage As Bitmap

        ' The layout reads PrintDoc.DefaultPageSettings, not the PageSettings carried in e, so the
        ' fractions are applied to the document's default printable area.
        PageSettings = PrintDoc.DefaultPageSettings
        ' Length holds the horizontal printable extent and Width the vertical one. Every x below
        ' is a fraction of Length and every y a fraction of Width. PrintableArea is in hundredths
        ' of an inch, so on a page 800 wide, 0.7 * Length puts the right-hand column at x = 560.
        Length = PageSettings.PrintableArea.Width
        ' Example: a printable height of 1100 puts the date row at CInt(0.37 * 1100) = 407 and the
        ' last footnote line at CInt(0.96 * 1100) = 1056, still inside the area.
        Width = PageSettings.PrintableArea.Height
        ' Only the local reference is cleared. Length and Width are Integers and keep the values
        ' already read.
        PageSettings = Nothing

        'Defining the picture box location and size
        Dim xPosition As Integer = CInt(0.7 * Length)
        ' The logo's top-left corner shares the 0.09 row with the customer company name at the
        ' 0.11 column, so both header columns start level.
        Dim yPosition As Integer = CInt(0.09 * Width)

        ' The logo is optional. Without the file, the right-hand header column starts with the
        ' supplier text at 0.16.
        If File.Exists(ApplicationConfig.CompanyLogoPath) Then
            ' Bitmap.FromFile is the shared Image.FromFile, which keeps the file open until the
            ' image is disposed. The Dispose after the size check releases it before the rest of
            ' the page is drawn.
            myImage = Bitmap.FromFile(ApplicationConfig.CompanyLogoPath)

            ' The logo is resized to 179 x 54 whenever its height or width differs from those
            ' values.
            If myImage.Height <> 54 Or myImage.Width <> 179 Then
                ' ResizeImage returns a separate bitmap, which is drawn and then disposed at once.
                ' The original myImage is disposed after the If in both branches, so no bitmap
                ' outlives this page.
                Dim resizedImage As Bitmap = ApplicationConfig.ResizeImage(myImage, 179, 54)

                ' Drawing at a point lets GDI+ size the image from its own resolution, so 179 x 54
                ' pixels are not necessarily 179 x 54 page units.
                e.Graphics.DrawImage(resizedImage, xPosition, yPosition)
                resizedImage.Dispose()
            Else
                ' A logo that is already 179 x 54 is drawn directly, without making a copy.
                e.Graphics.DrawImage(myImage, xPosition, yPosition)
            End If
            myImage.Dispose()

        End If

        ' The supplier block runs down the 0.7 column in steps of 0.015. Gaps of 0.02 come after
        ' the heading, before the personal contact lines at 0.305, and before the date at 0.37. On
        ' a printable height of 1000 the normal step is 15 units.
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.16 * Width)
        e.Graphics.DrawString("Calculation done by:", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.18 * Width)
        ' Company1, Company2, Street, Country, City and State are form-level values drawn exactly
        ' as stored. The printed order puts Country before City and State.
        e.Graphics.DrawString(Company1, SubTitleFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.195 * Width)
        e.Graphics.DrawString(Company2, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.21 * Width)
        e.Graphics.DrawString(Street, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.225 * Width)
        e.Graphics.DrawString(Country, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.24 * Width)
        e.Graphics.DrawString(City, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.255 * Width)
        e.Graphics.DrawString(State, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.27 * Width)
        ' The & operator treats a Nothing value as an empty string, so the "Phone: " label still
        ' prints when no number is set. The fax and extension lines behave the same way.
        e.Graphics.DrawString("Phone: " & Phone, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.285 * Width)
        e.Graphics.DrawString("Fax: " & CompanyFax, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.305 * Width)
        ' Name is qualified with its module because an unqualified Name inside the form would
        ' resolve to the form's own Name property instead of this value.
        e.Graphics.DrawString(UserAndCompanyDataModule.Name, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.32 * Width)
        e.Graphics.DrawString(Department, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.335 * Width)
        e.Graphics.DrawString("Phone-Ext: " & Extension, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.35 * Width)
        e.Graphics.DrawString("Fax-Ext: " & Fax, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.7 * Length)
        yPosition = CInt(0.37 * Width)
        ' The month name comes from the current culture, and the hour uses the 24-hour clock.
        e.Graphics.DrawString(System.DateTime.Now.ToString("dd. MMMM yyyy HH:mm"), DateFont, Brushes.Black, xPosition, yPosition)
        ' The version shares the date's row at 0.37 but starts at 0.85, to the right of the date,
        ' in the same small font.
        xPosition = CInt(0.85 * Length)
        yPosition = CInt(0.37 * Width)
        e.Graphics.DrawString(strVersionNumber, DateFont, Brushes.Black, xPosition, yPosition)

        ' The customer block fills the left column at 0.11. The bold 11 point company line sits at
        ' 0.09, and the detail lines start at 0.13, leaving a larger gap below the bigger font.
        ' They then step by 0.015 down to the phone at 0.19.
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.09 * Width)
        e.Graphics.DrawString(CustCompany1, TitleFont2, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.13 * Width)
        e.Graphics.DrawString(CustCompany2, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.145 * Width)
        e.Graphics.DrawString(CustName, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.16 * Width)
        e.Graphics.DrawString(CustStreet, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.175 * Width)
        e.Graphics.DrawString(CustCity, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.19 * Width)
        e.Graphics.DrawString(CustPhone, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.245 * Width)
        ' Order data is laid out as label and value pairs, each label at 0.11 and its value at
        ' 0.29 on the same row. The rows run 0.015 apart from 0.245 to 0.305.
        e.Graphics.DrawString("Quotation/Order number: ", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.29 * Length)
        yPosition = CInt(0.245 * Width)
        ' JobNo and the values below it are drawn as stored, so an empty value leaves the space
        ' after its label blank.
        e.Graphics.DrawString(JobNo, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.26 * Width)
        e.Graphics.DrawString("TAG number: ", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.29 * Length)
        yPosition = CInt(0.26 * Width)
        e.Graphics.DrawString(TagNo, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.275 * Width)
        e.Graphics.DrawString("Serial No.: ", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.29 * Length)
        yPosition = CInt(0.275 * Width)
        e.Graphics.DrawString(SerialNo, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.29 * Width)
        e.Graphics.DrawString("Certificates: ", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.29 * Length)
        yPosition = CInt(0.29 * Width)
        e.Graphics.DrawString(Certificates, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.305 * Width)
        e.Graphics.DrawString("Notes: ", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.29 * Length)
        yPosition = CInt(0.305 * Width)
        ' Drawing at a single point applies no layout rectangle, so a long note is not wrapped. It
        ' continues on one line unless its text holds line breaks.
        e.Graphics.DrawString(Notes, SubTitleFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.38 * Width)
        ' The 20 point heading sits at 0.38, just above the first rule at 0.41 that closes the
        ' header band.
        e.Graphics.DrawString(ApplicationConfig.Title & " Results", TitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.425 * Width)
        ' The results band has two label and value column pairs: 0.11 with 0.35 on the left, and
        ' 0.5 with 0.74 on the right. The right-hand pairs are drawn near the end of this method,
        ' but they use rows 0.44 to 0.5 of this band.
        e.Graphics.DrawString(ApplicationConfig.Title & " Type", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.35 * Length)
        yPosition = CInt(0.425 * Width)
        ' ComboBox1.Text is printed as the box displays it.
        e.Graphics.DrawString(ComboBox1.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.44 * Width)
        e.Graphics.DrawString("Type", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.35 * Length)
        yPosition = CInt(0.44 * Width)
        ' HighPrecisionType also chooses which set of accuracy thresholds the analogue output rows
        ' print further down. This line and those rows therefore always agree within one page.
        If HighPrecisionType Then
            e.Graphics.DrawString("High Precision", SubTitleFont, Brushes.Black, xPosition, yPosition)
        Else
            e.Graphics.DrawString("Standard Precision", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If


        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.455 * Width)
        e.Graphics.DrawString("Fluid", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.35 * Length)
        yPosition = CInt(0.455 * Width)
        ' The fluid name is taken from ComboBox2's displayed text, with no lookup made here.
        e.Graphics.DrawString(ComboBox2.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.47 * Width)
        e.Graphics.DrawString("Standard Density kg/Nm³", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.35 * Length)
        yPosition = CInt(0.47 * Width)
        ' "0.###" shows up to three decimals and drops trailing zeros, so 1.2930 prints as 1.293
        ' and 1.2 as 1.2.
        e.Graphics.DrawString(Format(StandardDichte, "0.###"), SubTitleFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.15 * Length)
        yPosition = CInt(0.485 * Width)
        ' Standard conditions form a sub-line under the density, indented to 0.15 and set in the
        ' small font. Example: StandardTemp 0 and StandardDruck 101.325 print as "0 °C    101.325
        ' kPa" in a culture that uses a decimal point.
        e.Graphics.DrawString("Standard Conditions", DateFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.35 * Length)
        yPosition = CInt(0.485 * Width)
        e.Graphics.DrawString(Format(StandardTemp, "0.###") & " °C    " & Format(StandardDruck, "0.###") & " kPa", DateFont, Brushes.Black, xPosition, yPosition)


        ' Pipe and channel sizes share the row at 0.5. The quarter-span pressure-loss value also
        ' sits on this row, but in the 0.74 column.
        If RadioButton1.Checked Then
            ' The pipe and channel rows are independent Ifs. With neither button checked, the 0.5
            ' row holds only the quarter-span pressure-loss value on the right.
            xPosition = CInt(0.11 * Length)
            yPosition = CInt(0.5 * Width)
            e.Graphics.DrawString("Pipe Inside Diameter", SubTitleFont, Brushes.Black, xPosition, yPosition)
            xPosition = CInt(0.35 * Length)
            yPosition = CInt(0.5 * Width)
            e.Graphics.DrawString(Format(PipeInsideDiameter, "") & " mm", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If

#Region "Channel Size"
        ' The channel variant adds an installation hint in the small font on the row below.
        If RadioButton2.Checked Then
            xPosition = CInt(0.11 * Length)
            yPosition = CInt(0.5 * Width)
            e.Graphics.DrawString("Channel Inside Dimensions", SubTitleFont, Brushes.Black, xPosition, yPosition)
            xPosition = CInt(0.35 * Length)
            yPosition = CInt(0.5 * Width)
            e.Graphics.DrawString("a = " & Format(ChannelInsideA, "") & " mm   b = " & Format(ChannelInsideB, "") & " mm", SubTitleFont, Brushes.Black, xPosition, yPosition)
            xPosition = CInt(0.15 * Length)
            yPosition = CInt(0.515 * Width)
            ' The hint row at 0.515 is drawn only for channels. With a pipe, the gap before the
            ' process pressure row at 0.53 stays empty.
            e.Graphics.DrawString("Install " & ApplicationConfig.Title & " on the a side of the channel", DateFont, Brushes.Black, xPosition, yPosition)
        End If
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.53 * Width)
        ' Process pressure and temperature print the text box contents and the unit combo text
        ' side by side, as entered and without conversion. Example: "3.5" with "bar" prints "3.5
        ' bar". Process density shares the pressure row in the right-hand pair of columns.
        e.Graphics.DrawString("Process Pressure", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.35 * Length)
        yPosition = CInt(0.53 * Width)
        e.Graphics.DrawString(TextBox5.Text & " " & ComboBox3.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.5 * Length)
        yPosition = CInt(0.53 * Width)
        e.Graphics.DrawString("Process Density", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.74 * Length)
        yPosition = CInt(0.53 * Width)
        ' ProcessDichte uses the same three-decimal format as the standard density, followed by
        ' kg/m³.
        e.Graphics.DrawString(Format(ProcessDichte, "0.###") & " kg/m³", SubTitleFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.545 * Width)
        e.Graphics.DrawString("Process Temperature", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.35 * Length)
        yPosition = CInt(0.545 * Width)
        e.Graphics.DrawString(TextBox6.Text & " " & ComboBox4.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.56 * Width)
        ' The factor is shown with up to four decimals, so 1.123456 prints as 1.1235 and 1.5
        ' prints as 1.5.
        e.Graphics.DrawString("ImproveIT-factor", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.35 * Length)
        yPosition = CInt(0.56 * Width)
        e.Graphics.DrawString(Format(FLowFactorImproveIt, "0.####"), SubTitleFont, Brushes.Black, xPosition, yPosition)

#End Region
        ' ****************************************************************************************************
        ' * Analogue output-Flow
        ' ****************************************************************************************************
#Region "ANALOGUE OUTPUT-FLOW"
        ' SpanUnitPrint is the span of the checked range, which the pressure-loss lines further
        ' down print.
        Dim SpanUnitPrint As Double
        ' The four range buttons are tested with separate Ifs, so if more than one were checked,
        ' the last one tested would set the span. With none checked, SpanUnitPrint keeps its
        ' initial 0, and the pressure-loss lines print their flows as 0.
        If RadioButton3.Checked = True Then
            ' Decimal.Parse reads the label text with the current culture. A label that does
            ' not hold a number throws FormatException, and the page is not completed.
            SpanUnitPrint = Decimal.Parse(Label21.Text)
        End If
        If RadioButton4.Checked = True Then
            ' The parsed Decimal converts to Double when it is stored in SpanUnitPrint.
            SpanUnitPrint = Decimal.Parse(Label22.Text)
        End If
        If RadioButton5.Checked = True Then
            SpanUnitPrint = Decimal.Parse(Label23.Text)
        End If
        If RadioButton6.Checked = True Then
            SpanUnitPrint = Decimal.Parse(Label24.Text)
        End If

        ' Output 1 draws its range on row 0.58 and its accuracy on row 0.595 in the smaller
        ' DateFont. The temperature option (RadioButton12) writes to the same two rows.
        If RadioButton11.Checked = True Then

            ' The output label sits at 0.11 and the range text at 0.35, both on row 0.58, just
            ' below the rule at 0.575.
            xPosition = CInt(0.11 * Length)
            yPosition = CInt(0.58 * Width)
            e.Graphics.DrawString("Analogue Output 1 (4..20mA):", SubTitleFont, Brushes.Black, xPosition, yPosition)
            xPosition = CInt(0.35 * Length)
            yPosition = CInt(0.58 * Width)
            ' Label16 to Label19 hold the spans in kg/h, and Label21 to Label24 hold the same
            ' spans in the unit chosen in ComboBox5. Each range button pairs one of each.
            If RadioButton3.Checked = True Then
                ' Example: Label16 "50", Label21 "40" and a ComboBox5 text of "u" print "Very Low
                ' Flow Range:     0..50 kg/h      equal to      0..40 u". Both values are copied
                ' from the labels as text and are not recomputed here.
                e.Graphics.DrawString("Very Low Flow Range:     0.." & Label16.Text & " kg/h      equal to      0.." & Label21.Text & " " & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)
            End If
            If RadioButton4.Checked = True Then
                e.Graphics.DrawString("Low Flow Range:     0.." & Label17.Text & " kg/h      equal to      0.." & Label22.Text & " " & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)
            End If
            If RadioButton5.Checked = True Then
                e.Graphics.DrawString("Medium Flow Range:     0.." & Label18.Text & " kg/h      equal to      0.." & Label23.Text & " " & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)
            End If
            If RadioButton6.Checked = True Then
                e.Graphics.DrawString("High Flow Range:     0.." & Label19.Text & " kg/h      equal to      0.." & Label24.Text & " " & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)
            End If
            ' The accuracy row starts back at the 0.11 column, while the temperature option places
            ' its accuracy line at 0.35.
            xPosition = CInt(0.11 * Length)
            yPosition = CInt(0.595 * Width)

            ' High precision rows give 10 %, 5 % and 2 % thresholds, while standard rows give 10 %
            ' and 4 %. Footnote (2) is marked only on the Very Low range, and "Min. flow (3)" only
            ' on Very Low and Low, matching the footnotes printed at the bottom.
            If HighPrecisionType = True Then
                If RadioButton3.Checked = True Then
                    ' "0.#" rounds each threshold to at most one decimal, so 12.34 prints as 12.3
                    ' and 8 prints as 8. Label34 supplies the minimum flow, followed by the
                    ' ComboBox5 unit like the thresholds. The extra parentheses around the first
                    ' value do not change it.
                    e.Graphics.DrawString("Accuracy (1),(2): 10% of flow from " & Format((SpanLP10VeryLowHigh), "0.#") & " " & ComboBox5.Text & "       5% of flow from " & Format(SpanLP5VeryLowHigh, "0.#") & " " & _
                                          ComboBox5.Text & "       2% of flow from " & Format(SpanLP2VeryLowHigh, "0.#") & " " & ComboBox5.Text & "      Min. flow (3): " & Label34.Text & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                ' The Low row marks only footnote (1) but still prints the minimum flow from
                ' Label34.
                If RadioButton4.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10LowHigh, "0.#") & " " & ComboBox5.Text & "       5% of flow from " & Format(SpanLP5LowHigh, "0.#") & " " & _
                                          ComboBox5.Text & "    2% of flow from " & Format(SpanLP2LowHigh, "0.#") & " " & ComboBox5.Text & "      Min. flow (3): " & Label34.Text & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                ' The Medium and High rows list only the three thresholds, with no minimum flow
                ' figure.
                If RadioButton5.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10MediumHigh, "0.#") & " " & ComboBox5.Text & "       5% of flow from " & Format(SpanLP5MediumHigh, "0.#") & " " & _
                                          ComboBox5.Text & "    2% of flow from " & Format(SpanLP2MediumHigh, "0.#") & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                If RadioButton6.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10HighHigh, "0.#") & " " & ComboBox5.Text & "       5% of flow from " & Format(SpanLP5HighHigh, "0.#") & " " & _
                                          ComboBox5.Text & "    2% of flow from " & Format(SpanLP2HighHigh, "0.#") & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
            Else

                ' Standard precision prints two thresholds, 10 % and 4 %, taken from the Normal
                ' span variables. The footnote marks and minimum flow follow the same pattern as
                ' in the high precision rows.
                If RadioButton3.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1),(2): 10% of flow from " & Format((SpanLP10VeryLowNormal), "0.#") & " " & ComboBox5.Text & "       4% of flow from " & Format(SpanLP4VeryLowNormal, "0.#") & " " & _
                                          ComboBox5.Text & "      Min. flow (3): " & Label34.Text & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                If RadioButton4.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10LowNormal, "0.#") & " " & ComboBox5.Text & "       4% of flow from " & Format(SpanLP4LowNormal, "0.#") & " " & _
                                          ComboBox5.Text & "      Min. flow (3): " & Label34.Text & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                If RadioButton5.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10MediumNormal, "0.#") & " " & ComboBox5.Text & "      4% of flow from " & Format(SpanLP4MediumNormal, "0.#") & " " & _
                                          ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                If RadioButton6.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10HighNormal, "0.#") & " " & ComboBox5.Text & "      4% of flow from " & Format(SpanLP4HighNormal, "0.#") & " " & _
                                          ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
            End If

        End If

        ' The temperature option prints fixed text only. No field or label value enters these
        ' lines, so a different sensor range means editing the strings themselves.
        If RadioButton12.Checked Then
            xPosition = CInt(0.11 * Length)
            yPosition = CInt(0.58 * Width)
            e.Graphics.DrawString("Analogue Output 1:   4..20mA", SubTitleFont, Brushes.Black, xPosition, yPosition)
            xPosition = CInt(0.35 * Length)
            yPosition = CInt(0.58 * Width)
            ' 500 °C × 9/5 + 32 = 932 °F, and −40 is the same value on both scales.
            e.Graphics.DrawString("Temperature Range:     -40..500°C      equal to   -40..932°F", SubTitleFont, Brushes.Black, xPosition, yPosition)
            xPosition = CInt(0.35 * Length)
            yPosition = CInt(0.595 * Width)
            e.Graphics.DrawString("Accuracy +/- 4K", DateFont, Brushes.Black, xPosition, yPosition)
        End If

        ' Output 2 uses rows 0.62 and 0.635, which are shared with the pressure option
        ' (RadioButton14). The flow text is built the same way as for output 1.
        If RadioButton13.Checked = True Then

            ' This block repeats the output 1 text with the 0..10VDC label on rows 0.62 and 0.635.
            ' Any change to the range or accuracy wording has to be made in both copies to keep
            ' the two outputs consistent.
            xPosition = CInt(0.11 * Length)
            yPosition = CInt(0.62 * Width)
            e.Graphics.DrawString("Analogue Output 2 (0..10VDC):", SubTitleFont, Brushes.Black, xPosition, yPosition)
            xPosition = CInt(0.35 * Length)
            yPosition = CInt(0.62 * Width)
            If RadioButton3.Checked = True Then
                e.Graphics.DrawString("Very Low Flow Range:     0.." & Label16.Text & " kg/h      equal to      0.." & Label21.Text & " " & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)
            End If
            If RadioButton4.Checked = True Then
                e.Graphics.DrawString("Low Flow Range:     0.." & Label17.Text & " kg/h      equal to      0.." & Label22.Text & " " & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)
            End If
            If RadioButton5.Checked = True Then
                e.Graphics.DrawString("Medium Flow Range:     0.." & Label18.Text & " kg/h      equal to      0.." & Label23.Text & " " & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)
            End If
            If RadioButton6.Checked = True Then
                e.Graphics.DrawString("High Flow Range:     0.." & Label19.Text & " kg/h      equal to      0.." & Label24.Text & " " & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)
            End If
            xPosition = CInt(0.11 * Length)
            yPosition = CInt(0.635 * Width)

            ' This uses the same precision and range selection as output 1, so both outputs print
            ' identical thresholds for one calculation.
            If HighPrecisionType = True Then
                If RadioButton3.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1),(2): 10% of flow from " & Format((SpanLP10VeryLowHigh), "0.#") & " " & ComboBox5.Text & "       5% of flow from " & Format(SpanLP5VeryLowHigh, "0.#") & " " & _
                                          ComboBox5.Text & "       2% of flow from " & Format(SpanLP2VeryLowHigh, "0.#") & " " & ComboBox5.Text & "      Min. flow (3): " & Label34.Text & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                If RadioButton4.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10LowHigh, "0.#") & " " & ComboBox5.Text & "       5% of flow from " & Format(SpanLP5LowHigh, "0.#") & " " & _
                                          ComboBox5.Text & "    2% of flow from " & Format(SpanLP2LowHigh, "0.#") & " " & ComboBox5.Text & "      Min. flow (3): " & Label34.Text & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                If RadioButton5.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10MediumHigh, "0.#") & " " & ComboBox5.Text & "       5% of flow from " & Format(SpanLP5MediumHigh, "0.#") & " " & _
                                          ComboBox5.Text & "    2% of flow from " & Format(SpanLP2MediumHigh, "0.#") & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                If RadioButton6.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10HighHigh, "0.#") & " " & ComboBox5.Text & "       5% of flow from " & Format(SpanLP5HighHigh, "0.#") & " " & _
                                          ComboBox5.Text & "    2% of flow from " & Format(SpanLP2HighHigh, "0.#") & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
            Else

                If RadioButton3.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1),(2): 10% of flow from " & Format((SpanLP10VeryLowNormal), "0.#") & " " & ComboBox5.Text & "       4% of flow from " & Format(SpanLP4VeryLowNormal, "0.#") & " " & _
                                          ComboBox5.Text & "      Min. flow (3): " & Label34.Text & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                If RadioButton4.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10LowNormal, "0.#") & " " & ComboBox5.Text & "       4% of flow from " & Format(SpanLP4LowNormal, "0.#") & " " & _
                                          ComboBox5.Text & "      Min. flow (3): " & Label34.Text & " " & ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                If RadioButton5.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10MediumNormal, "0.#") & " " & ComboBox5.Text & "      4% of flow from " & Format(SpanLP4MediumNormal, "0.#") & " " & _
                                          ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
                If RadioButton6.Checked = True Then
                    e.Graphics.DrawString("Accuracy (1): 10% of flow from " & Format(SpanLP10HighNormal, "0.#") & " " & ComboBox5.Text & "      4% of flow from " & Format(SpanLP4HighNormal, "0.#") & " " & _
                                          ComboBox5.Text, _
                                          DateFont, Brushes.Black, xPosition, yPosition)
                End If
            End If
        End If

#End Region
        ' ****************************************************************************************************
        ' * Analogue output-pressure
        ' ****************************************************************************************************
#Region "ANALOGUE OUTPUT-PRESSURE"
        If RadioButton14.Checked Then
            xPosition = CInt(0.11 * Length)
            yPosition = CInt(0.62 * Width)
            ' The pressure label gives the voltage range after the output name, in the style of
            ' the temperature option rather than the flow rows.
            e.Graphics.DrawString("Analogue Output 2:   0..10VDC", SubTitleFont, Brushes.Black, xPosition, yPosition)
            xPosition = CInt(0.35 * Length)
            yPosition = CInt(0.62 * Width)

            ' The 14 bar range needs both the DFC-P10 probe and the HP transmitter; every other
            ' combination prints the 4.5 bar range. 14 bar × 14.5038 psi/bar ≈ 203.05 PSI.
            If Module1.Primaryelement = "DFC-P10 Probe" And Module1.Transmitter = "HP-14bar abs max" Then
                e.Graphics.DrawString("Pressure Range:     0..14bar abs      equal to     0..203.05 PSI", SubTitleFont, Brushes.Black, xPosition, yPosition)
            Else
                e.Graphics.DrawString("Pressure Range:     0..4.5 bar abs      equal to     0..65.26 PSI", SubTitleFont, Brushes.Black, xPosition, yPosition)
            End If

            xPosition = CInt(0.35 * Length)
            yPosition = CInt(0.635 * Width)
            ' Uses the same condition as the range text above, so the printed range and accuracy
            ' always belong together.
            If Module1.Primaryelement = "DFC-P10 Probe" And Module1.Transmitter = "HP-14bar abs max" Then
                ' The larger tolerance pairs with the 14 bar range and the smaller one with 4.5
                ' bar.
                e.Graphics.DrawString("accuracy +/- 40mbar", DateFont, Brushes.Black, xPosition, yPosition)
            Else
                e.Graphics.DrawString("accuracy +/- 20mbar", DateFont, Brushes.Black, xPosition, yPosition)
            End If

        End If
#End Region

        ' Each checked damping button prints its own line on the same row. With none checked, the
        ' row stays blank.
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.66 * Width)
        If RadioButton7.Checked = True Then
            e.Graphics.DrawString("Analogue Output Damping:   10sec", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If
        If RadioButton8.Checked = True Then
            e.Graphics.DrawString("Analogue Output Damping:   3sec", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If
        If RadioButton9.Checked = True Then
            e.Graphics.DrawString("Analogue Output Damping:   1sec", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If
        If RadioButton10.Checked = True Then
            ' The 0.2 second value is part of a fixed string, so it prints with a comma as the
            ' decimal mark whatever the current culture.
            e.Graphics.DrawString("Analogue Output Damping:   0,2sec", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If

        ' The switch list is indented to 0.15 under its heading, one row per switch from 0.705 to
        ' 0.795 in steps of 0.015. CheckBox1 to CheckBox6 map in order to switches 1 to 6 and
        ' print ON when checked and OFF otherwise.
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.69 * Width)
        e.Graphics.DrawString("DIP-Switch Settings:", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.15 * Length)
        yPosition = CInt(0.705 * Width)
        If CheckBox1.Checked = True Then
            e.Graphics.DrawString("DIP-Switch 1:  ON", SubTitleFont, Brushes.Black, xPosition, yPosition)
        Else
            e.Graphics.DrawString("DIP-Switch 1:  OFF", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If
        xPosition = CInt(0.15 * Length)
        yPosition = CInt(0.72 * Width)
        If CheckBox2.Checked = True Then
            e.Graphics.DrawString("DIP-Switch 2:  ON", SubTitleFont, Brushes.Black, xPosition, yPosition)
        Else
            e.Graphics.DrawString("DIP-Switch 2:  OFF", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If
        xPosition = CInt(0.15 * Length)
        yPosition = CInt(0.735 * Width)
        If CheckBox3.Checked = True Then
            e.Graphics.DrawString("DIP-Switch 3:  ON", SubTitleFont, Brushes.Black, xPosition, yPosition)
        Else
            e.Graphics.DrawString("DIP-Switch 3:  OFF", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If
        xPosition = CInt(0.15 * Length)
        yPosition = CInt(0.75 * Width)
        If CheckBox4.Checked = True Then
            e.Graphics.DrawString("DIP-Switch 4:  ON", SubTitleFont, Brushes.Black, xPosition, yPosition)
        Else
            e.Graphics.DrawString("DIP-Switch 4:  OFF", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If
        xPosition = CInt(0.15 * Length)
        yPosition = CInt(0.765 * Width)
        If CheckBox5.Checked = True Then
            e.Graphics.DrawString("DIP-Switch 5:  ON", SubTitleFont, Brushes.Black, xPosition, yPosition)
        Else
            e.Graphics.DrawString("DIP-Switch 5:  OFF", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If
        xPosition = CInt(0.15 * Length)
        yPosition = CInt(0.78 * Width)
        If CheckBox6.Checked = True Then
            e.Graphics.DrawString("DIP-Switch 6:  ON", SubTitleFont, Brushes.Black, xPosition, yPosition)
        Else
            e.Graphics.DrawString("DIP-Switch 6:  OFF", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If
        xPosition = CInt(0.15 * Length)
        yPosition = CInt(0.795 * Width)
        ' DIP switch 7 is always printed OFF. The service notes below tell the user to turn it ON
        ' only to reach the diagnosis functions.
        e.Graphics.DrawString("DIP-Switch 7:  OFF", SubTitleFont, Brushes.Black, xPosition, yPosition)
        ' The display settings fill the right half of the settings band, with the heading at 0.55
        ' and items indented to 0.59, to the right of the vertical rule at 0.5.
        xPosition = CInt(0.55 * Length)
        yPosition = CInt(0.69 * Width)
        e.Graphics.DrawString("Display Settings (option):", SubTitleFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.59 * Length)
        yPosition = CInt(0.705 * Width)
        ' The display span always prints Label24, the High range value, whichever range button is
        ' checked.
        e.Graphics.DrawString("FlowSpan and Unit: " & Label24.Text & " " & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.59 * Length)
        yPosition = CInt(0.72 * Width)
        ' This test uses Transmitter alone, while the output-2 pressure text above also requires
        ' the DFC-P10 probe.
        If Module1.Transmitter = "HP-14bar abs max" Then
            ' The display range is given with three decimals and an HP or LP tag, without the PSI
            ' equivalent that the output 2 text adds.
            e.Graphics.DrawString("Pressure Range: 14.000 bar (HP)", SubTitleFont, Brushes.Black, xPosition, yPosition)
        Else
            e.Graphics.DrawString("Pressure Range: 4.500 bar (LP)", SubTitleFont, Brushes.Black, xPosition, yPosition)
        End If

        ' The footer sits between the rule at 0.815 and the service notes. Its company, contact
        ' and version lines are 0.01 apart in the small font.
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.825 * Width)
        e.Graphics.DrawString(ApplicationConfig.CompanyName & ", " & ApplicationConfig.Address, DateFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.835 * Width)

        e.Graphics.DrawString(ApplicationConfig.ContactDetails, DateFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.845 * Width)
        ' This is the same strVersionNumber printed in the header at 0.85, so the two always
        ' match.
        e.Graphics.DrawString(strVersionNumber, DateFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.5 * Length)
        yPosition = CInt(0.44 * Width)
        ' The discharge coefficient shares row 0.44 with the precision type on the left.
        e.Graphics.DrawString("Discharge Coefficient", SubTitleFont, Brushes.Black, xPosition, yPosition)
        ' Only x changes here, so the value lands on the same row (0.44) as its label. The v/vmean
        ' and pressure-loss values below rely on the same carry-over of yPosition.
        xPosition = CInt(0.74 * Length)

        ' Both DFC-P10 branches print KWertDFC. A DFC-P10 with any other transmitter string, or
        ' any other primary element, falls to the KWertOther branch scaled by 0.6914.
        If Module1.Primaryelement = "DFC-P10 Probe" And Module1.Transmitter = "HP-14bar abs max" Then
            ' Four decimals are printed, and the " -" suffix fills the unit position, as on the
            ' v/vmean line.
            e.Graphics.DrawString(Format((KWertDFC), "0.####") & " -", SubTitleFont, Brushes.Black, xPosition, yPosition)
        Else
            If Module1.Primaryelement = "DFC-P10 Probe" And Module1.Transmitter = "LP-4.5bar abs max" Then
                e.Graphics.DrawString(Format((KWertDFC), "0.####") & " -", SubTitleFont, Brushes.Black, xPosition, yPosition)
            Else
                ' Example: KWertOther = 0.9 gives 0.9 * 0.6914 = 0.62226, which prints as 0.6223.
                e.Graphics.DrawString(Format((KWertOther * 0.6914), "0.####") & " -", SubTitleFont, Brushes.Black, xPosition, yPosition)
            End If

        End If


        ' The v/vmean row at 0.455 sits beside the fluid name on the left.
        xPosition = CInt(0.5 * Length)
        yPosition = CInt(0.455 * Width)
        e.Graphics.DrawString("v/vmean", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.74 * Length)
        ' Prints the reciprocal of FlowFactorProfile, so 0.8 prints as 1.25. A factor of 0 gives
        ' an infinite Double rather than an exception.
        e.Graphics.DrawString(Format((1 / FlowFactorProfile), "0.####") & " -", SubTitleFont, Brushes.Black, xPosition, yPosition)

        ' Pressure Loss heads three value lines at rows 0.47, 0.485 and 0.5. Each pairs a loss
        ' with the flow it applies to.
        xPosition = CInt(0.5 * Length)
        yPosition = CInt(0.47 * Width)
        e.Graphics.DrawString("Pressure Loss", SubTitleFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.74 * Length)
        ' Pressure loss scales with the square of flow. The half-span line divides by 400 (a
        ' quarter of the full-span value) and the quarter-span line by 1600 (a sixteenth). With
        ' Druckverlust = 40000 the three lines read 400, 100 and 25 mbar.
        e.Graphics.DrawString(Format((Druckverlust / 100), "0.#") & " mbar @ " & Format(SpanUnitPrint, "0.# ") & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)

        ' Only yPosition changes for this line and the next, so both stay in the 0.74 column. With
        ' SpanUnitPrint = 200, the three flows print as 200, 100 and 50. The "0.# " format adds
        ' the space before the unit.
        yPosition = CInt(0.485 * Width)
        e.Graphics.DrawString(Format((Druckverlust / 400), "0.#") & " mbar @ " & Format(SpanUnitPrint / 2, "0.# ") & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)

        yPosition = CInt(0.5 * Width)
        e.Graphics.DrawString(Format((Druckverlust / 1600), "0.#") & " mbar @ " & Format(SpanUnitPrint / 4, "0.# ") & ComboBox5.Text, SubTitleFont, Brushes.Black, xPosition, yPosition)

        ' Horizontal rules at 0.41, 0.575, 0.68 and 0.815 of the page height span 0.11 to 0.89 of
        ' the width. They separate the header, process data, analogue outputs and settings bands.
        Punkt1.X = CInt(0.11 * Length)
        Punkt1.Y = CInt(0.41 * Width)
        Punkt2.X = CInt(0.89 * Length)
        Punkt2.Y = CInt(0.41 * Width)
        ' The pen is one unit wide in the page's unit, so rule thickness does not scale with the
        ' paper size, unlike the rule positions.
        e.Graphics.DrawLine(P1, Punkt1, Punkt2)

        Punkt1.X = CInt(0.11 * Length)
        Punkt1.Y = CInt(0.575 * Width)
        Punkt2.X = CInt(0.89 * Length)
        Punkt2.Y = CInt(0.575 * Width)
        e.Graphics.DrawLine(P1, Punkt1, Punkt2)

        Punkt1.X = CInt(0.11 * Length)
        Punkt1.Y = CInt(0.68 * Width)
        Punkt2.X = CInt(0.89 * Length)
        Punkt2.Y = CInt(0.68 * Width)
        e.Graphics.DrawLine(P1, Punkt1, Punkt2)

        Punkt1.X = CInt(0.11 * Length)
        Punkt1.Y = CInt(0.815 * Width)
        Punkt2.X = CInt(0.89 * Length)
        Punkt2.Y = CInt(0.815 * Width)
        e.Graphics.DrawLine(P1, Punkt1, Punkt2)

        ' The vertical rule at mid-page splits the settings band, with DIP switches on the left
        ' and display settings on the right.
        Punkt1.X = CInt(0.5 * Length)
        Punkt1.Y = CInt(0.68 * Width)
        Punkt2.X = CInt(0.5 * Length)
        Punkt2.Y = CInt(0.815 * Width)
        e.Graphics.DrawLine(P1, Punkt1, Punkt2)

        ' Service notes run from 0.87 to 0.91 in steps of 0.01 in the small font. The footnotes
        ' follow from 0.93 to 0.96.
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.87 * Width)
        e.Graphics.DrawString("To access diagnosis functions, turn DIP-switch 7 ON", DateFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.88 * Width)
        e.Graphics.DrawString("To activate a function, switch function DIP twice (ON-OFF or OFF-ON)", DateFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.89 * Width)
        e.Graphics.DrawString("Function DIP1: Transmit 4mA/0VDC on analogue outputs", DateFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.9 * Width)
        e.Graphics.DrawString("Function DIP2: Transmit 20mA/10VDC on analogue outputs", DateFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.91 * Width)
        e.Graphics.DrawString("Function DIP3: Perform zero offset calibration (shut down flow first)", DateFont, Brushes.Black, xPosition, yPosition)

        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.93 * Width)
        ' Footnote (1) is printed on every page, whichever output options are chosen.
        e.Graphics.DrawString("(1) To improve the accuracy, perform zero offset calibration after installation", DateFont, Brushes.Black, xPosition, yPosition)
        ' Footnote (2) is printed only for the Very Low range, the only accuracy row that
        ' references it. Otherwise row 0.94 stays blank.
        If RadioButton3.Checked = True Then
            xPosition = CInt(0.11 * Length)
            yPosition = CInt(0.94 * Width)
            e.Graphics.DrawString("(2) The VeryLowFlow-setting has a reduced performance in particular for low flow conditions. Please perform zero offset calibration regulary.", DateFont, Brushes.Black, xPosition, yPosition)
        End If
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.95 * Width)
        ' Footnote (3) and its continuation line print whichever range button is checked.
        e.Graphics.DrawString("(3) Below the min. flow condition, long term accuracy and reproducability will be poor. Short time accuracy can be improoved by zero offset calibration", DateFont, Brushes.Black, xPosition, yPosition)
        xPosition = CInt(0.11 * Length)
        yPosition = CInt(0.96 * Width)
        ' The leading spaces indent the continuation under the text of footnote (3).
        e.Graphics.DrawString("     A reduction of the pipe size will also reduce the min flow condition", DateFont, Brushes.Black, xPosition, yPosition)

        ' Everything fits on one page, so printing always stops after this call.
        e.HasMorePages = False

    End Sub

End Class
