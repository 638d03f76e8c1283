Imports RapportTrans
Imports Xunit

Public Class FrmRapportTests
    ''' <summary>
    ''' The default form instance is shared by every test, so each test sets all the inputs and gear
    ''' options it depends on.
    ''' </summary>
    Private ReadOnly Form As FrmRapport = Global.RapportTrans.My.MyProject.Forms.FrmRapport

    ''' <summary>
    ''' Arguments map by position onto the boxes array, so each call passes at least thirteen
    ''' values.
    ''' </summary>
    Private Sub Fill(ByVal ParamArray figures() As String)
        Dim boxes() As System.Windows.Forms.TextBox = {Form.TextDimJante, Form.TextLargeurPneu, Form.TextHauteurPneu,
            Form.Primaire1, Form.Primaire2, Form.Vitesse41, Form.Vitesse42, Form.Vitesse61, Form.Vitesse62,
            Form.TextTrFinale1, Form.TextTrFinale2, Form.TextRegime, Form.TextVitesse}
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = figures(i)
        Next
    End Sub

    <Fact>
    Public Sub CalculerShowsRoadSpeedAndEngineSpeedInTheCheckedGear()
        ' The overall ratio is 20/60 × 25/25 × 15/45 = 1/9 and the circumference is (15 × 0.0254 +
        ' 2 × 0.195 × 0.65) × π ≈ 1.993 m. So 6000 tr/min gives 6000/9 × 1.993 × 0.06 ≈ 79.7 km/h,
        ' and 100 km/h gives 1666.7 / (1.993/9) ≈ 7525 tr/min.
        Fill("15", "195", "65", "20", "60", "25", "25", "", "", "15", "45", "6000", "100")
        Form.OptionVitesse4.Checked = True
        ' PerformClick raises Click only on a selectable control, so the form is shown first.
        Form.Show()
        Form.Calculer.PerformClick()
        ' Format puts the expected figures in the current culture's decimal separator.
        Assert.Contains(Format(1.993, "0.000") & " m", Form.LabelResultat.Text)
        Assert.Contains(Format(79.7, "0.0") & " km/h", Form.LabelResultat.Text)
        Assert.Contains("7525 tr/min", Form.LabelResultat.Text)
    End Sub

    <Fact>
    Public Sub NonNumericFieldCountsAsOneAndARatioNeedsBothFields()
        Fill("x", "195", "65", "20", "", "", "", "", "", "abc", "45", "", "km")
        Form.OptionVitesse4.Checked = True
        coefficients()
        ' The unreadable first box counts as 1.
        Assert.Equal((0.0254 + 2 * 0.195 * 65 / 100) * 3.14159, Form.Circonference, 5)
        Assert.Equal(1, Form.RapportPrimaire)
        Assert.Equal(1, Form.RapportFinal)
        Assert.Equal(1, Form.RapportVitesse)
        Assert.Equal(1, Form.Regime)
        Assert.Equal(1, Form.Vitesse)
    End Sub

    <Fact>
    Public Sub NoGearCheckedUsesAndChecksGearSix()
        Fill("15", "195", "65", "20", "60", "25", "25", "30", "24", "15", "45", "6000", "100")
        ' With no gear option checked, the sixth-gear pair 30/24 is expected.
        Form.OptionVitesse4.Checked = False
        Form.OptionVitesse6.Checked = False
        coefficients()
        Assert.Equal(CSng(30 / 24), Form.RapportVitesse)
        Assert.True(Form.OptionVitesse6.Checked)
    End Sub
End Class
