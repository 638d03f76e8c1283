<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRapport
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextDimJante, TextLargeurPneu, TextHauteurPneu, Primaire1, Primaire2 As TextBox
    Friend WithEvents Vitesse11, Vitesse12, Vitesse21, Vitesse22, Vitesse31, Vitesse32 As TextBox
    Friend WithEvents Vitesse41, Vitesse42, Vitesse51, Vitesse52, Vitesse61, Vitesse62 As TextBox
    Friend WithEvents TextTrFinale1, TextTrFinale2, TextRegime, TextVitesse As TextBox
    Friend WithEvents OptionVitesse1, OptionVitesse2, OptionVitesse3 As RadioButton
    Friend WithEvents OptionVitesse4, OptionVitesse5, OptionVitesse6 As RadioButton
    Friend WithEvents Calculer As Button
    Friend WithEvents LabelResultat As Label

    Private Sub InitializeComponent()
        Me.TextDimJante = New TextBox With {.Location = New Point(270, 12)}
        Me.TextLargeurPneu = New TextBox With {.Location = New Point(270, 40)}
        Me.TextHauteurPneu = New TextBox With {.Location = New Point(270, 68)}
        Me.Primaire1 = New TextBox With {.Location = New Point(270, 96)}
        Me.Primaire2 = New TextBox With {.Location = New Point(380, 96)}
        Me.OptionVitesse1 = New RadioButton With {.Location = New Point(12, 150), .Text = "Vitesse 1"}
        Me.Vitesse11 = New TextBox With {.Location = New Point(270, 152)}
        Me.Vitesse12 = New TextBox With {.Location = New Point(380, 152)}
        Me.OptionVitesse2 = New RadioButton With {.Location = New Point(12, 178), .Text = "Vitesse 2"}
        Me.Vitesse21 = New TextBox With {.Location = New Point(270, 180)}
        Me.Vitesse22 = New TextBox With {.Location = New Point(380, 180)}
        Me.OptionVitesse3 = New RadioButton With {.Location = New Point(12, 206), .Text = "Vitesse 3"}
        Me.Vitesse31 = New TextBox With {.Location = New Point(270, 208)}
        Me.Vitesse32 = New TextBox With {.Location = New Point(380, 208)}
        Me.OptionVitesse4 = New RadioButton With {.Location = New Point(12, 234), .Text = "Vitesse 4"}
        Me.Vitesse41 = New TextBox With {.Location = New Point(270, 236)}
        Me.Vitesse42 = New TextBox With {.Location = New Point(380, 236)}
        Me.OptionVitesse5 = New RadioButton With {.Location = New Point(12, 262), .Text = "Vitesse 5"}
        Me.Vitesse51 = New TextBox With {.Location = New Point(270, 264)}
        Me.Vitesse52 = New TextBox With {.Location = New Point(380, 264)}
        Me.OptionVitesse6 = New RadioButton With {.Location = New Point(12, 290), .Text = "Vitesse 6"}
        Me.Vitesse61 = New TextBox With {.Location = New Point(270, 292)}
        Me.Vitesse62 = New TextBox With {.Location = New Point(380, 292)}
        Me.TextTrFinale1 = New TextBox With {.Location = New Point(270, 320)}
        Me.TextTrFinale2 = New TextBox With {.Location = New Point(380, 320)}
        Me.TextRegime = New TextBox With {.Location = New Point(270, 348)}
        Me.TextVitesse = New TextBox With {.Location = New Point(270, 376)}
        Me.Calculer = New Button With {.Location = New Point(270, 404), .Text = "Calculer"}
        Me.LabelResultat = New Label With {.Location = New Point(12, 440), .AutoSize = True}
        Me.Controls.AddRange(New Control() { _
            New Label With {.Location = New Point(12, 15), .AutoSize = True, .Text = "Diamètre de la jante (pouces) :"}, _
            Me.TextDimJante, _
            New Label With {.Location = New Point(12, 43), .AutoSize = True, .Text = "Largeur du pneu (mm) :"}, _
            Me.TextLargeurPneu, _
            New Label With {.Location = New Point(12, 71), .AutoSize = True, .Text = "Hauteur du pneu (% de la largeur) :"}, _
            Me.TextHauteurPneu, _
            New Label With {.Location = New Point(12, 99), .AutoSize = True, .Text = "Primaire, dents menant / mené :"}, _
            Me.Primaire1, _
            Me.Primaire2, _
            New Label With {.Location = New Point(12, 127), .AutoSize = True, .Text = "Vitesses, dents menant / mené ; cocher la vitesse engagée :"}, _
            Me.OptionVitesse1, _
            Me.Vitesse11, _
            Me.Vitesse12, _
            Me.OptionVitesse2, _
            Me.Vitesse21, _
            Me.Vitesse22, _
            Me.OptionVitesse3, _
            Me.Vitesse31, _
            Me.Vitesse32, _
            Me.OptionVitesse4, _
            Me.Vitesse41, _
            Me.Vitesse42, _
            Me.OptionVitesse5, _
            Me.Vitesse51, _
            Me.Vitesse52, _
            Me.OptionVitesse6, _
            Me.Vitesse61, _
            Me.Vitesse62, _
            New Label With {.Location = New Point(12, 323), .AutoSize = True, .Text = "Transmission finale, dents menant / mené :"}, _
            Me.TextTrFinale1, _
            Me.TextTrFinale2, _
            New Label With {.Location = New Point(12, 351), .AutoSize = True, .Text = "Régime moteur (tr/min) :"}, _
            Me.TextRegime, _
            New Label With {.Location = New Point(12, 379), .AutoSize = True, .Text = "Vitesse (km/h) :"}, _
            Me.TextVitesse, _
            Me.Calculer, _
            Me.LabelResultat})
        Me.ClientSize = New Size(500, 514)
        Me.Text = "Rapports de transmission"
    End Sub
End Class
