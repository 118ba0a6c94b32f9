''' <summary>
''' Discharge coefficient (K-value) and expansion factor of the "other..." primary element.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtKWert.Text = CStr(Module1.KWertOther)
        txtExpansionFactor.Text = CStr(Module1.ExpansionFactorOther)
    End Sub

    ''' <summary>
    ''' Writes the values back and recalculates the main window. An empty field keeps its old
    ''' value, as ReadOberflaeche does.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If txtKWert.Text <> "" Then Module1.KWertOther = CDec(txtKWert.Text)
        If txtExpansionFactor.Text <> "" Then Module1.ExpansionFactorOther = CDec(txtExpansionFactor.Text)
        Form1.losgehts()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
