''' <summary>
''' Gathers the inputs of the FrmRapport form into the numeric fields that the form exposes, and
''' adds two small helpers. coefficients reads each text box and substitutes 1 for any entry that is
''' not numeric. It then converts the tyre size into a rolling circumference, turns each pair of
''' tooth counts into a ratio and copies the ratio of the checked gear into RapportVitesse. Pgcd
''' computes a greatest common divisor by Euclid's method, and ExtractFileName returns the part of a
''' path after its last backslash.
''' </summary>
Module Calculs
    Public Sub coefficients()

        Dim DimJante As Single
        Dim HauteurPneu As Single
        Dim LargeurPneu As Single

        ' Zeroed first so that, if no gear option is checked, the last ElseIf below still matches
        ' and falls back to sixth gear.
        FrmRapport.RapportVitesse = 0


        ' A non-numeric or empty entry becomes 1 instead of causing a conversion error, so every
        ' later formula has a value; the same rule holds for each input below.
        If IsNumeric(FrmRapport.TextDimJante.Text) = False Then
            DimJante = 1
        Else
            DimJante = FrmRapport.TextDimJante.Text
        End If

        If IsNumeric(FrmRapport.TextHauteurPneu.Text) = False Then
            HauteurPneu = 1
        Else
            HauteurPneu = FrmRapport.TextHauteurPneu.Text
        End If

        If IsNumeric(FrmRapport.TextLargeurPneu.Text) = False Then
            LargeurPneu = 1
        Else
            LargeurPneu = FrmRapport.TextLargeurPneu.Text
        End If

        ' Example: DimJante = 15, LargeurPneu = 195, HauteurPneu = 65 gives 0.381 + 0.2535 = 0.6345,
        ' times 3.14159 ≈ 1.993.
        FrmRapport.Circonference = ((DimJante * 2.54 / 100) + 2 * (LargeurPneu / 1000) * HauteurPneu / 100) * 3.14159

        ' Each ratio is the first text box divided by the second; if either side is not numeric,
        ' the ratio is 1.
        If IsNumeric(FrmRapport.Primaire1.Text) And IsNumeric(FrmRapport.Primaire2.Text) Then
            FrmRapport.RapportPrimaire = FrmRapport.Primaire1.Text / FrmRapport.Primaire2.Text
        Else
            FrmRapport.RapportPrimaire = 1
        End If

        If IsNumeric(FrmRapport.TextTrFinale1.Text) And IsNumeric(FrmRapport.TextTrFinale2.Text) Then
            FrmRapport.RapportFinal = FrmRapport.TextTrFinale1.Text / FrmRapport.TextTrFinale2.Text
        Else
            FrmRapport.RapportFinal = 1
        End If

        If IsNumeric(FrmRapport.Vitesse11.Text) And IsNumeric(FrmRapport.Vitesse12.Text) Then
            FrmRapport.RapportVitesse1 = FrmRapport.Vitesse11.Text / FrmRapport.Vitesse12.Text
        Else
            FrmRapport.RapportVitesse1 = 1
        End If

        If IsNumeric(FrmRapport.Vitesse21.Text) And IsNumeric(FrmRapport.Vitesse22.Text) Then
            FrmRapport.RapportVitesse2 = FrmRapport.Vitesse21.Text / FrmRapport.Vitesse22.Text
        Else
            FrmRapport.RapportVitesse2 = 1
        End If

        If IsNumeric(FrmRapport.Vitesse31.Text) And IsNumeric(FrmRapport.Vitesse32.Text) Then
            FrmRapport.RapportVitesse3 = FrmRapport.Vitesse31.Text / FrmRapport.Vitesse32.Text
        Else
            FrmRapport.RapportVitesse3 = 1
        End If

        If IsNumeric(FrmRapport.Vitesse41.Text) And IsNumeric(FrmRapport.Vitesse42.Text) Then
            FrmRapport.RapportVitesse4 = FrmRapport.Vitesse41.Text / FrmRapport.Vitesse42.Text
        Else
            FrmRapport.RapportVitesse4 = 1
        End If

        If IsNumeric(FrmRapport.Vitesse51.Text) And IsNumeric(FrmRapport.Vitesse52.Text) Then
            FrmRapport.RapportVitesse5 = FrmRapport.Vitesse51.Text / FrmRapport.Vitesse52.Text
        Else
            FrmRapport.RapportVitesse5 = 1
        End If

        If IsNumeric(FrmRapport.Vitesse61.Text) And IsNumeric(FrmRapport.Vitesse62.Text) Then
            FrmRapport.RapportVitesse6 = FrmRapport.Vitesse61.Text / FrmRapport.Vitesse62.Text
        Else
            FrmRapport.RapportVitesse6 = 1
        End If

        If FrmRapport.OptionVitesse1.Checked = True Then
            FrmRapport.RapportVitesse = FrmRapport.RapportVitesse1
        ElseIf FrmRapport.OptionVitesse2.Checked = True Then
            FrmRapport.RapportVitesse = FrmRapport.RapportVitesse2
        ElseIf FrmRapport.OptionVitesse3.Checked = True Then
            FrmRapport.RapportVitesse = FrmRapport.RapportVitesse3
        ElseIf FrmRapport.OptionVitesse4.Checked = True Then
            FrmRapport.RapportVitesse = FrmRapport.RapportVitesse4
        ElseIf FrmRapport.OptionVitesse5.Checked = True Then
            FrmRapport.RapportVitesse = FrmRapport.RapportVitesse5
        ElseIf FrmRapport.OptionVitesse6.Checked = True Or FrmRapport.RapportVitesse = 0 Then
            FrmRapport.RapportVitesse = FrmRapport.RapportVitesse6
            FrmRapport.OptionVitesse6.Checked = True
        End If

        If IsNumeric(FrmRapport.TextRegime.Text) Then
            FrmRapport.Regime = FrmRapport.TextRegime.Text
        Else
            FrmRapport.Regime = 1
        End If

        If IsNumeric(FrmRapport.TextVitesse.Text) Then
            FrmRapport.Vitesse = FrmRapport.TextVitesse.Text
        Else
            FrmRapport.Vitesse = 1
        End If

    End Sub

    ''' <summary>
    ''' The swap puts the larger value in A, then A and B become B and A Mod B until B is 0.
    ''' Example: Pgcd(12, 18) swaps to 18 and 12, then 12 and 6, then 6 and 0, returning 6. If the
    ''' smaller value is 0 or negative, the loop is skipped and the larger value is returned.
    ''' </summary>
    Public Function Pgcd(ByVal A As Integer, ByVal B As Integer) As Integer
        Dim Temp As Integer
        If A < B Then Temp = A : A = B : B = Temp
        Do While B > 0 : Temp = A Mod B : A = B : B = Temp : Loop
        Return A
    End Function

    Public Function ExtractFileName(ByVal sFullPath As String) As String
        '----------------------------------------------------------------
        'Purpose: Extrait le nom de fichier du chemin complet
        '  Input: chaîne indiquant le chemin complet
        ' Output: chaîne indiquant le nom de fichier extrait
        '----------------------------------------------------------------
        Dim lPos As Long

        ExtractFileName = ""
        ' A path with no backslash, or one ending in a backslash, returns the empty string set
        ' above.
        If InStr(sFullPath, "\") = 0 Then Exit Function
        If Right$(sFullPath, 1) = "\" Then Exit Function

        ' Example: "C:\dir\file.txt" has its last backslash at position 7, so Mid$ from position 8
        ' returns "file.txt".
        lPos = InStrRev(sFullPath, "\")
        ExtractFileName = Mid$(sFullPath, lPos + 1)

    End Function

End Module
