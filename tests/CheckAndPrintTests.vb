Imports System.IO
Imports System.Reflection
Imports System.Text

''' <summary>
''' Pages print to the default printer: here CUPS-PDF, which writes them to ~/PDF (see README).
''' </summary>
Public Class CheckAndPrintTests
    Inherits MainWindowTest

    ''' <summary>
    ''' This is the folder under the user's home where the PDF printer drops each printed page.
    ''' </summary>
    Private Shared ReadOnly PdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>Clicks Check and print and returns the text of the message box it shows.</summary>
    Private Function CheckMessage() As String
        Dim message As String = Nothing
        OnModal(Sub() Main.Button3.PerformClick(),
                Sub(box)
                    ' The text is read from the message box's non-public field msgbox_text, so
                    ' this depends on that Windows Forms implementation having such a field.
                    message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                    box.Close()
                End Sub)
        ' This stays Nothing if Button3 opens no message box.
        Return message
    End Function

    ''' <summary>Answers the print dialog that print opens with OK and returns the printed page's lines.</summary>
    Private Shared Function PrintedLines(print As Action) As String()
        Directory.CreateDirectory(PdfFolder)
        ' The files present before printing are recorded, so the page is the first file that is
        ' not among them.
        Dim before = Directory.GetFiles(PdfFolder)
        OnModal(print, Sub(dialog) dialog.AcceptButton.PerformClick())
        Dim page As String = Nothing
        ' Polls every 500 ms for up to 60 s until a new file exists and is no longer empty.
        Dim deadline = DateTime.Now.AddSeconds(60)
        Do Until page IsNot Nothing AndAlso New FileInfo(page).Length > 0 OrElse DateTime.Now > deadline
            Threading.Thread.Sleep(500)
            page = Directory.GetFiles(PdfFolder).Except(before).FirstOrDefault()
        Loop
        ' This fails here if no page appeared before the deadline.
        Assert.NotNull(page)
        ' A non-empty file may still be being written, so the test waits one more second before
        ' reading it.
        Threading.Thread.Sleep(1000)
        ' -raw keeps the text in content-stream order, and "-" sends it to standard output.
        Dim pdftotext = Process.Start(New ProcessStartInfo("pdftotext", "-raw """ & page & """ -") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Encoding.UTF8})
        ' The PDF's font sets "fl", "fi", "ff" and "ffi" as ligatures.
        Dim text = pdftotext.StandardOutput.ReadToEnd().Replace("ﬂ", "fl").Replace("ﬁ", "fi").Replace("ﬀ", "ff").Replace("ﬃ", "ffi")
        ' Reading all output before WaitForExit keeps pdftotext from blocking on a full pipe.
        pdftotext.WaitForExit()
        ' Empty lines are dropped; Assert.Contains then matches whole lines.
        Return text.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub EachCheckReportsItsLimitAndWritesItBack()
        Main.TextBox1.Text = "15"
        ' Each check reports only its first violated limit and writes that limit back into the
        ' field.
        Assert.Equal("minimum pipe inside diameter is 20mm", CheckMessage())
        Assert.Equal("20", Main.TextBox1.Text)

        Main.TextBox5.Text = "0.4"
        ' 0.4 in the current unit is below the minimum; the check writes 50 and switches ComboBox3
        ' to index 1, the unit of that 50.
        Assert.Equal("minimum pressure is 50kPa abs", CheckMessage())
        Assert.Equal("50", Main.TextBox5.Text)
        Assert.Equal(1, Main.ComboBox3.SelectedIndex)
        Main.TextBox5.Text = "1200"
        Assert.Equal("maximum pressure is 1100kPa abs", CheckMessage())
        Assert.Equal("1100", Main.TextBox5.Text)

        ' 1100 kPa is above the 450 kPa of the LP transmitter.
        Assert.Equal("Please select High Pressure Transmitter", CheckMessage())
        Assert.Equal("HP-14bar abs max", Main.ComboBox6.Text)

        Main.ComboBox4.SelectedIndex = 1
        Main.TextBox6.Text = "-50"
        ' The limit is written back in the unit at index 0, whichever unit was selected before.
        Assert.Equal("minimum temperature is -40°C", CheckMessage())
        Assert.Equal("-40", Main.TextBox6.Text)
        Assert.Equal(0, Main.ComboBox4.SelectedIndex)
        Main.ComboBox4.SelectedIndex = 2
        Main.TextBox6.Text = "600"
        Assert.Equal("maximum temperature is 250°C", CheckMessage())
        Assert.Equal("250", Main.TextBox6.Text)
        Assert.Equal(0, Main.ComboBox4.SelectedIndex)
    End Sub

    <Fact>
    Public Sub TooLowAnExpansionFactorIsReportedFirst()
        Choose(Main.ComboBox1, "other...")
        Main.Button4.PerformClick()
        Dim data = Global.WindowsApplication1.My.MyProject.Forms.Form2
        data.txtExpansionFactor.Text = "0.6"
        data.btnOk.PerformClick()
        Main.TextBox5.Text = "0.4"
        ' With expansion factor 0.6, the pressure-loss message comes before the 50 kPa minimum,
        ' and the pressure field is left as typed.
        Assert.Equal("please check data or span, pressure loss is too high", CheckMessage())
        Assert.Equal("0.4", Main.TextBox5.Text)
    End Sub

    <Fact>
    Public Sub CheckAndPrintPrintsTheResultsOfTheMainWindow()
        UserAndCompanyDataModule.Name = "User Name"
        UserAndCompanyDataModule.CustCompany1 = "Customer Company"
        UserAndCompanyDataModule.JobNo = "Job 42"
        Main.RadioButton6.Checked = True
        Main.CheckBox15.Checked = True
        Choose(Main.ComboBox6, "HP-14bar abs max")

        Dim page = PrintedLines(Sub() Main.Button3.PerformClick())
        ' The High range ends at the High span, Label19 in kg/h and Label24 in Nm³/h.
        Assert.Contains("High Flow Range: 0.." & Main.Label19.Text & " kg/h equal to 0.." & Main.Label24.Text & " Nm³/h", page)
        ' The accuracy limits are the Nm³/h span divided by 35, 25 and 7; a span of 1000 gives
        ' 28.6, 40 and 142.9.
        Assert.Contains("Accuracy (1): 10% of flow from " & Format(CDbl(Main.Label24.Text) / 35, "0.#") & " Nm³/h 5% of flow from " &
                        Format(CDbl(Main.Label24.Text) / 25, "0.#") & " Nm³/h 2% of flow from " & Format(CDbl(Main.Label24.Text) / 7, "0.#") & " Nm³/h", page)
        ' The HP transmitter prints 14 bar, which is 203.05 PSI.
        Assert.Contains("Pressure Range: 0..14bar abs equal to 0..203.05 PSI", page)
        Assert.Contains("DIP-Switch 1: ON", page)
        Assert.Contains("DIP-Switch 2: ON", page)
        Assert.Contains("DIP-Switch 6: ON", page)
        Assert.Contains("DIP-Switch 7: OFF", page)
        Assert.Contains("User Name", page)
        Assert.Contains("Customer Company", page)
        Assert.Contains("Job 42", page)
    End Sub

    <Fact>
    Public Sub FilePrintPrintsWithoutTheChecksAndExitCloses()
        Main.TextBox5.Text = "0.4"
        Main.RadioButton12.Checked = True
        Dim page = PrintedLines(Sub() Main.DruckenToolStripMenuItem.PerformClick())
        ' File print skips the checks, so 0.4 bar abs is printed unchanged.
        Assert.Contains("0.4 bar abs", page)
        ' With temperature on output 1 the pressure loss is still given at the Medium span.
        Assert.Contains(page, Function(line) line.EndsWith(" mbar @ " & Format(CDbl(Main.Label23.Text), "0.#") & " Nm³/h"))
        ' No HP transmitter was chosen, so the page shows the LP range of 4.5 bar, which is 65.26
        ' PSI.
        Assert.Contains("Pressure Range: 0..4.5 bar abs equal to 0..65.26 PSI", page)

        Main.BeendenToolStripMenuItem.PerformClick()
        ' Exit disposes the main window rather than only hiding it.
        Assert.True(Main.IsDisposed)
    End Sub
End Class
