''' <summary>
''' Blends two waters mixed BR parts of A to one part of B and reports the blend's pH and Langelier
''' index. The calculate handler reads and scales the inputs and averages the conserved quantities.
''' It calls constants and then Salinity, which share the pK fields. It finds the blend pH by
''' stepping from pHA toward pHB, then writes the results to text boxes that the copy handler sends
''' to the clipboard as a tab-separated table.
''' </summary>
Public Class frmBlend
    Dim PK1, PK2, PKW, PKS, PKH As Double
    Dim I As Integer
    Dim Ct, CTA, CtB, CO3, k1, k2, ks As Double
    Dim TT, T, Fdif, Ca, CaA, CaB, pca, phs, hco3, phco3, li, MU, CNDY, CNDYA, CNDYB, INC, testalk As Double
    Dim Alk, AlkA, AlkB, Temp, TempA, TempB, pH, pHA, pHB As Double
    Dim HA, OHA, H, OH, A0, A1, A2, F1, F2, BR As Double

    Private Sub frmBlend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCalcBW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcBW.Click

        'Blend Water A and Water B

        'Check entered parameters
        CNDYA = Val(txtConductA.Text)
        If CNDYA <= 0 Then MessageBox.Show("Enter positive value for conductivity") : Exit Sub

        pHA = Val(txtpHA.Text)
        If pHA <= 0 Or pHA > 14 Then MessageBox.Show("pH value must be in range 0 to 14") : Exit Sub
        ' Dividing mg/L as CaCO3 by 50000 gives equivalents per litre, so 100 mg/L becomes 0.002
        ' eq/L.
        AlkA = Val(txtAlkA.Text) / 50000
        If AlkA <= 0 Then MessageBox.Show("Enter positive value for alkalinity") : Exit Sub
        ' Dividing hardness in mg/L as CaCO3 by 100000 gives moles of calcium per litre, so 200
        ' mg/L becomes 0.002 mol/L.
        CaA = Val(txtCaA.Text) / 100000
        If CaA <= 0 Then MessageBox.Show("Enter positive hardness value") : Exit Sub
        TempA = Val(txtTempA.Text)
        If TempA <= 0 Or TempA > 50 Then MessageBox.Show("Enter Temp in range 2-50 deg C") : Exit Sub

        CNDYB = Val(TxtConductB.Text)
        If CNDYB <= 0 Then MessageBox.Show("Enter positive value for conductivity") : Exit Sub
        pHB = Val(TxtpHB.Text)
        If pHB <= 0 Or pHB > 14 Then MessageBox.Show("pH value must be in range 0 to 14") : Exit Sub
        AlkB = Val(TxtAlkB.Text) / 50000
        If AlkB <= 0 Then MessageBox.Show("Enter positive value for alkalinity") : Exit Sub
        CaB = Val(TxtCaB.Text) / 100000
        If CaB <= 0 Then MessageBox.Show("Enter positive hardness value") : Exit Sub
        TempB = Val(TxtTempB.Text)
        If TempB <= 0 Or TempB > 50 Then MessageBox.Show("Enter Temp in range 2-50 deg C") : Exit Sub

        BR = Val(TxtBR.Text)
        ' Val("") returns 0, which would pass the BR < 0 test, so an empty box is rejected
        ' separately. BR = 0 is allowed and yields pure water B.
        If TxtBR.Text = "" Or BR < 0 Then MessageBox.Show("Enter positive blending ratio value") : Exit Sub


        'Calculate blended water parameters
        Alk = (BR * AlkA + AlkB) / (1 + BR)
        ' These are weighted means with A weighted BR to B's 1. For example, BR = 3, CaA = 0.002
        ' and CaB = 0.001 give (0.006 + 0.001) / 4 = 0.00175.
        Ca = (BR * CaA + CaB) / (1 + BR)
        CNDY = (BR * CNDYA + CNDYB) / (1 + BR)
        Temp = (BR * TempA + TempB) / (1 + BR)
        ' Ionic strength is estimated from conductivity, so 500 uS/cm gives MU = 0.008.
        MU = 0.000016 * CNDY

        'Subroutine to calculate equilibrium constants
        constants()
        'Subroutine to adjust for ionic strength
        Salinity()

        ' Calculate parameters for water A
        H = 10 ^ (-pHA)
        ' The blended Temp drives the constants, so both source waters are evaluated with the
        ' blend's pK values.
        OH = 10 ^ (pHA - PKW)
        F1 = 10 ^ (pHA - PK1)
        F2 = 10 ^ ((2 * pHA) - PK1 - PK2)

        ' These are the fractions of total carbonate present as carbonic acid, bicarbonate and
        ' carbonate at this pH, and they sum to 1.
        A0 = 1 / (1 + F1 + F2)
        A1 = F1 / (1 + F1 + F2)
        A2 = F2 / (1 + F1 + F2)

        ' Alkalinity is HCO3 + 2*CO3 + OH - H, so total carbonate is recovered by dividing the
        ' carbonate part by (A1 + 2*A2).
        CTA = (AlkA - OH + H) / (A1 + (2 * A2))
        ' Hydroxide at or above the alkalinity leaves no carbonate to blend.
        If CTA <= 0 Then MessageBox.Show("INSUFFICIENT ALKALINITY") : Exit Sub


        ' Calculate parameters for water B
        H = 10 ^ (-pHB)
        OH = 10 ^ (pHB - PKW)
        F1 = 10 ^ (pHB - PK1)
        F2 = 10 ^ ((2 * pHB) - PK1 - PK2)

        A0 = 1 / (1 + F1 + F2)
        A1 = F1 / (1 + F1 + F2)
        A2 = F2 / (1 + F1 + F2)

        CtB = (AlkB - OH + H) / (A1 + (2 * A2))
        If CtB <= 0 Then MessageBox.Show("INSUFFICIENT ALKALINITY") : Exit Sub

        ' Total carbonate mixes linearly like alkalinity, but pH does not, so the blend pH must be
        ' solved from Ct and Alk.
        Ct = (BR * CTA + CtB) / (1 + BR)

        'Langelier
        pH = pHA
        ' Iteratively solve for pH by adding 0.005 to the estimate until calculated alk
        ' equals the blended alkalinity
        If pHB > pHA Then
            ' The search starts at pHA and climbs by 0.005. It stops at the first step whose
            ' computed alkalinity reaches the blend's, so the result may overshoot by up to one
            ' step.
            INC = 0.005
            Do
                pH = pH + INC
                'Add 0.005 to previous pH estimate
                H = 10 ^ (-pH)
                'Recalculate hydroxide, carbonate, water
                OH = 10 ^ (pH - PKW)

                F1 = 10 ^ (pH - PK1)
                F2 = 10 ^ ((2 * pH) - PK1 - PK2)

                A0 = 1 / (1 + F1 + F2)
                A1 = F1 / (1 + F1 + F2)
                A2 = F2 / (1 + F1 + F2)

                hco3 = A1 * Ct
                CO3 = A2 * Ct
                testalk = hco3 + (2 * CO3) + OH - H

            Loop Until testalk >= Alk 'Exit loop when calculated Alk >= blended Alk
        End If
        ' Iteratively solve for pH by subtracting 0.005 from the estimated pH until calculated alk
        ' equals the blended alkalinity
        If pHB < pHA Then
            ' This mirrors the upward search, descending from pHA until the computed alkalinity
            ' falls to the blended value or below.
            INC = -0.005
            Do
                pH = pH + INC 'Subtract 0.005 from previous pH estimate
                H = 10 ^ (-pH)
                OH = 10 ^ (pH - PKW)

                F1 = 10 ^ (pH - PK1)
                F2 = 10 ^ ((2 * pH) - PK1 - PK2)

                A0 = 1 / (1 + F1 + F2)
                A1 = F1 / (1 + F1 + F2)
                A2 = F2 / (1 + F1 + F2)

                hco3 = A1 * Ct
                CO3 = A2 * Ct
                testalk = hco3 + (2 * CO3) + OH - H

            Loop Until testalk <= Alk 'Exit loop when calculated Alk <= blended Alk
        End If

        ' When the two pH values are equal, the blend keeps that pH. Only hco3 is needed later for
        ' the index.
        If pHB = pHA Then
            pH = pHA
            H = 10 ^ (-pH)
            'Recalculate hydroxide, carbonate, water
            OH = 10 ^ (pH - PKW)

            F1 = 10 ^ (pH - PK1)
            F2 = 10 ^ ((2 * pH) - PK1 - PK2)

            A0 = 1 / (1 + F1 + F2)
            A1 = F1 / (1 + F1 + F2)
            A2 = F2 / (1 + F1 + F2)

            hco3 = A1 * Ct
        End If


        ' Multiplying the natural log by -0.4343 gives -log10, turning concentrations into
        ' p-values.
        phco3 = -0.4343 * Math.Log(hco3)
        pca = -0.4343 * Math.Log(Ca)
        ' The saturation pH is pK2 - pKs + pCa + pHCO3. The index pH - phs is positive when the
        ' blend is oversaturated with calcium carbonate.
        phs = PK2 - PKS + pca + phco3

        li = pH - phs




        TxtpH.Text = FormatNumber(pH, 2)
        ' The scale factors are reversed here, so alkalinity and hardness are shown again in mg/L
        ' as CaCO3.
        TxtAlk.Text = FormatNumber((Alk * 50000), 2)
        TxtCa.Text = FormatNumber(Ca * 100000, 2)
        TxtConduct.Text = FormatNumber(CNDY, 2)
        TxtTemp.Text = FormatNumber(Temp, 2)
        Txtli.Text = FormatNumber(li, 2)

    End Sub
    Private Sub constants()
        'European Freshwaters
        'Griffin & Jurinak 1973
        'Constants limited to <784 mg/L Cl-
        'Conductance Entered in uS/cm

        T = Temp
        ' Returning here only leaves constants, not the caller. From the click handler, Temp is an
        ' average of two values already checked to lie above 0 and up to 50, so these tests pass.
        If T <= 0 Then MessageBox.Show("Enter positive Temp value") : Exit Sub
        If T > 50 Then MessageBox.Show("Temp value must be in range 1-50 deg C") : Exit Sub

        'Convert temp to Kelvin
        TT = T + 273.15
        ' TT is in kelvin, so 25 deg C gives TT = 298.15.
        PK1 = (17052 / TT) + (215.21 * Math.Log10(TT)) - (0.12675 * TT) - 545.56
        PK2 = (2902.39 / TT) + (0.02379 * TT) - 6.498
        PKW = (4787.3 / TT) + (7.1321 * Math.Log10(TT)) + (0.010365 * TT) - 22.801
        PKS = 8.03 + (0.01183 * T)
        If T <= 35 Then PKH = (0.0138 * T) + 1.12
        If T > 35 Then PKH = (0.0069 * T) + 1.36

    End Sub

    Private Sub Salinity()
        ' Each pK is lowered by an ionic-strength term scaled by 1, 2 and 4 for the three
        ' equilibria. With MU = 0.008, sqrt(MU) is about 0.0894, so PK1 drops by about 0.0795. The
        ' code must run after constants and run only once per calculation, or the correction
        ' compounds.
        PK1 = PK1 - ((MU ^ 0.5) / (1 + (1.4 * (MU ^ 0.5))))
        k1 = 10 ^ -PK1
        PK2 = PK2 - ((2 * (MU ^ 0.5)) / (1 + (1.4 * (MU ^ 0.5))))
        k2 = 10 ^ -PK2
        PKS = PKS - ((4 * (MU ^ 0.5)) / (1 + (3.9 * (MU ^ 0.5))))
        ks = 10 ^ -PKS

    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click

    End Sub

    ''' <summary>
    ''' Closes this form and returns to frmBegin.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
        frmBegin.Show()

    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim copystring As String

        ' Rows end with Chr(13) and columns are tab-separated, so pasting into a spreadsheet puts
        ' each value in its own cell.
        copystring = "WATER BLENDING" + Chr(13)

        copystring = copystring + "Blend ratio (A/B) = " + TxtBR.Text + Chr(13)
        copystring = copystring + vbTab + "Water A" + vbTab + "Water B" + vbTab + "Blend" + Chr(13)
        copystring = copystring + "pH   " + Chr(9) + txtpHA.Text + Chr(9) + TxtpHB.Text + Chr(9) + TxtpH.Text + Chr(13)
        copystring = copystring + "Alk (mg/l CaCO3)" + Chr(9) + txtAlkA.Text + Chr(9) + TxtAlkB.Text + Chr(9) + TxtAlk.Text + Chr(13)
        copystring = copystring + "Ca hardness(mg/l CaCO3)" + Chr(9) + txtCaA.Text + Chr(9) + TxtCaB.Text + Chr(9) + TxtCa.Text + Chr(13)
        copystring = copystring + "Conductivity(uS/cm)" + Chr(9) + txtConductA.Text + Chr(9) + TxtConductB.Text + Chr(9) + TxtConduct.Text + Chr(13)
        copystring = copystring + "Water temp. (deg C)" + Chr(9) + txtTempA.Text + Chr(9) + TxtTempB.Text + Chr(9) + TxtTemp.Text + Chr(13)
        ' The index exists only for the blend, so the extra tabs leave the Water A and Water B
        ' columns empty.
        copystring = copystring + "Langelier Index" + Chr(9) + Chr(9) + Chr(9) + Txtli.Text + Chr(13)

        Clipboard.SetDataObject(copystring)

    End Sub
End Class
