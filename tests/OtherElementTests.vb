''' <summary>
''' Opens Form2 through Button4 and then Button1, and checks that OK feeds its values into the High
''' span shown in Label19. Doubling the K-value from 0.6914 to 1.3828 doubles the span, and an
''' expansion factor of 0.8 then gives 2 × 0.8 = 1.6. An empty field keeps the stored value. Cancel
''' drops the edit even after Button2 recalculates. The default Form2 instance reopens showing the
''' stored K-value.
''' </summary>
Public Class OtherElementTests
    Inherits MainWindowTest

    Private Function OpenForm2(button As Button) As Form2
        button.PerformClick()
        Dim data = Global.WindowsApplication1.My.MyProject.Forms.Form2
        Assert.True(data.Visible)
        Return data
    End Function

    <Fact>
    Public Sub Form2SetsTheKValueAndExpansionFactorOfTheOtherElement()
        Choose(Main.ComboBox1, "other...")
        Assert.True(Main.Button4.Visible And Main.Label25.Visible)
        Dim before As Double = CDbl(Main.Label19.Text)

        Dim data = OpenForm2(Main.Button4)
        Assert.Equal("0.6914", data.txtKWert.Text)
        Assert.Equal("1", data.txtExpansionFactor.Text)
        data.txtKWert.Text = "1.3828"
        data.btnOk.PerformClick()
        ' FlowFactorKWert = KWertOther / 0.6914 doubles.
        Assert.Equal(2, CDbl(Main.Label19.Text) / before, 3)

        ' An empty field keeps the K-value; the expansion factor scales the spans.
        data = OpenForm2(Main.Button1)
        data.txtKWert.Text = ""
        data.txtExpansionFactor.Text = "0.8"
        data.btnOk.PerformClick()
        Assert.Equal(1.6, CDbl(Main.Label19.Text) / before, 3)

        data = OpenForm2(Main.Button1)
        Assert.Equal("1.3828", data.txtKWert.Text)
        data.txtKWert.Text = "0.1"
        data.btnCancel.PerformClick()
        Main.Button2.PerformClick()
        Assert.Equal(1.6, CDbl(Main.Label19.Text) / before, 3)
    End Sub
End Class
