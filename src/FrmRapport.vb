Public Class FrmRapport
    Public Circonference As Single
    Public RapportPrimaire As Single
    Public RapportFinal As Single
    Public RapportVitesse1 As Single
    Public RapportVitesse2 As Single
    Public RapportVitesse3 As Single
    Public RapportVitesse4 As Single
    Public RapportVitesse5 As Single
    Public RapportVitesse6 As Single
    Public RapportVitesse As Single
    Public Regime As Single
    Public Vitesse As Single

    ''' <summary>
    ''' Shows the circumference, the road speed at the engine speed typed and the engine speed at
    ''' the road speed typed, in the checked gear.
    ''' </summary>
    Private Sub Calculer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Calculer.Click
        Dim Rapport As Single

        coefficients()
        Rapport = RapportPrimaire * RapportVitesse * RapportFinal
        LabelResultat.Text = "Circonférence : " & Format(Circonference, "0.000") & " m" & vbCrLf & _
            "Vitesse à " & Regime & " tr/min : " & Format(Regime * Rapport * Circonference * 60 / 1000, "0.0") & " km/h" & vbCrLf & _
            "Régime à " & Vitesse & " km/h : " & Format(Vitesse * 1000 / 60 / (Rapport * Circonference), "0") & " tr/min"
    End Sub
End Class
