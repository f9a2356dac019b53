Public Class Lindex

    'THIS FORM CALCULATES LANGELIER INDEX AND calculates dose of lime needed to stabilise water
    ' (by adding sufficient Ca(OH)2 that calcium carbonate will precipitate and water will not be corrosive).

    'Variable definitions...
    '  PK1, PK2, PKW, PKS, PKH are -log10 of dissociation constants K1, K2, Kw, Ks 
    '   I is counter for Ksp condition - to obtain lime dose
    '   H and OH are the corresponding H+ and OH- concentrations, etc
    '   Fdif is the difference between F(pH Initial) and F(PH final)
    '    - converges to zero as solutions with varying OH and Ksp conditions
    '       used to calculate the lime dose needed 
    '   Ca is calcium concentration
    '    - the following variables are -log10 of the given quantity - 
    '       - pca, p(calcium carbonate), phco3 for H(CO3)-, and phs, for a calculated saturation point
    '   A0, A1 and A2 are constants; hco3 is bicarb concentration
    '   T represents water temperature, used in temperature dependent eqn's
    '   Ct represents total carbonate
    '   TT is temp. in degrees Kelvin
    '   Lime represents stabilising lime dose
    '   Enter water parameters in the 'prep' textboxes
    '   Salinity values k1, ks, k2, pk1, pk2, pks have been adjusted for salinity
    '    (see salinity subroutine for details)

    Dim PK1, PK2, PKW, PKS, PKH As Double, I As Integer, k1, k2, ks, TT, T, Fdif, Ca, CAI, pca, phs, hco3, phco3, li As Double
    ''' <summary>
    ''' These fields carry values between constants, Salinity and btnCalc_Click, and each click
    ''' overwrites them.
    ''' </summary>
    Dim MU, CNDY, INC, testalk As Double
    Dim dosant, prompt As String
    Dim H, OH, PH, PHI, F1, F2, A0, A1, A2 As Double
    Dim Ct As Double 'Ct means total carbonate
    Dim ALK, ALKI As Double

    Private Sub Lindex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
    'THIS SUBROUTINE ADJUSTS K1, K2, Ks ks for SALINITY
    Private Sub Salinity()
        ' Adapted from a Mg(OH)2 solubility program.
        ' The Davies Equation best represents salt effects using equations that correct activity coefficients
        ' for dissolved solids in water.  The Davies Equation gives a modification of the Debye-Hucle Equation
        ' for salt content effects on the activity coefficients.  A third approach is the Guggenheim-Demming
        ' Equation.  This equation reduces to the Davies Equation at low ionic strengths (conductance).
        PK1 = PK1 - (MU ^ 0.5 / (1.0 + (1.4 * (MU ^ 0.5))))
        ' With 400 uS/cm, MU = 0.0064 and sqrt(MU) = 0.08, so PK1 falls by about 0.072.
        k1 = 10 ^ (-PK1)
        ' The factor 2 is for the doubly charged ion. For the same MU, PK2 falls by about 0.144.
        PK2 = PK2 - (2.0 * (MU ^ 0.5 / (1.0 + (1.4 * (MU ^ 0.5)))))
        k2 = 10 ^ (-PK2)
        ' With 3.9 and a factor of 4, PKS falls by about 0.244 at MU = 0.0064.
        PKS = PKS - (4.0 * (MU ^ 0.5 / (1.0 + (3.9 * (MU ^ 0.5)))))
        ks = 10 ^ (-PKS)
    End Sub
    'THIS CALCULATES CONSTANTS, including - temperature
    Private Sub constants()
        'Temperature Constants (Ks, K2, K1, Kw) equations
        T = Val(Temp.Text)
        If T <= 0 Then
            MessageBox.Show("Enter positive Temp value")
        ElseIf T > 50 Then
            MessageBox.Show("Temp value must be in range 1-50 deg C")
        Else
            ' PK1, PK2 and PKW take Kelvin, but PKS and PKH below take Celsius T.
            TT = T + 273.15
            PK1 = (17052 / TT) + 215.21 * Math.Log10(TT) - 0.12675 * TT - 545.56
            PK2 = (2902.39 / TT) + 0.02379 * TT - 6.498
            PKW = (4787.3 / TT) + 7.1321 * Math.Log10(TT) + 0.010365 * TT - 22.801
            PKS = 8.03 + (0.01183 * T)
            If T <= 35 Then PKH = 0.0138 * T + 1.12
            If T > 35 Then PKH = 0.0069 * T + 1.36
        End If
    End Sub
    'THIS CALCULATES LANGELIER INDEX AND LIME DOSE NEEDED TO STABILISE WATER
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' Val gives 0 for blank or non-numeric text, so the positive-value check also catches it.
        CNDY = Val(PreConduct.Text)
        If CNDY <= 0 Then
            MessageBox.Show("Enter positive value for conductivity")
        Else
            PHI = Val(PrepH.Text)
            PH = PHI
            If PH <= 0 Or PH > 14 Then
                MessageBox.Show("pH value must be in range 0 to 14")
            Else
                ' Dividing by 50000 gives equivalents per litre, so 200 mg/l becomes 0.004.
                ALKI = Val(PreAlk.Text) / 50000.0 'to convert alk to mol/L
                ALK = ALKI
                If ALK <= 0 Then
                    MessageBox.Show("Enter positive value for alkalinity")
                Else
                    ' Conductivity (CNDY) is in uS/cm, Multiply by 0.000016 to get Ionic Strength (MU) 
                    MU = 0.000016 * CNDY
                    ' Salinity lowers PK1, PK2 and PKS in place, so it must run after constants,
                    ' which recomputes them from temperature on every click. Calling Salinity
                    ' twice would apply the correction twice.
                    constants()
                    ' constants only shows a message for a bad temperature and returns, so the
                    ' range is checked again here to stop the calculation.
                    If T <= 0 Or T > 50 Then Exit Sub
                    Salinity()
                    ' Clear the old doses before the index is worked out, so a non-corrosive
                    ' result does not show doses from an earlier run.
                    Lime.Text = ""
                    NaOH.Text = ""

                    'LANGELIER INDEX - CALCULATIONS
                    CAI = Val(PreCa.Text) / 100000 'convert to mol/L
                    ' 220 mg/l as CaCO3 gives 0.0022 mol/L. Val returns 0 for text with no leading
                    ' number, so blank input is caught here.
                    If CAI <= 0 Then
                        MessageBox.Show("Enter positive hardness value")
                    Else
                        Ca = CAI 'note: Ca (calcium) representation differs from CAI (ca hardness)
                        ' -0.4343 * ln(x) equals -log10(x).
                        pca = -0.4343 * (Math.Log(Ca))
                        H = 10 ^ (-PH)
                        OH = 10 ^ (PH - PKW)
                        F1 = 10 ^ (PH - PK1)
                        F2 = 10 ^ (2 * PH - PK1 - PK2)
                        A0 = 1 / (1 + F1 + F2)
                        A1 = F1 / (1 + F1 + F2)
                        A2 = F2 / (1 + F1 + F2)
                        ' Ct is not changed below. Both dose loops keep total carbonate at this
                        ' value and only change alkalinity, calcium and pH.
                        Ct = (ALK - OH + H) / (A1 + (2 * A2)) 'basically Ct<-((Tot alk)-OH+H)/(A1+2A2)
                        ' Hydroxide at or above the alkalinity leaves no carbonate, and the dose loops would not end.
                        If Ct <= 0 Then MessageBox.Show("INSUFFICIENT ALKALINITY") : Exit Sub
                        hco3 = A1 * Ct

                        'calculate p(hco3) to facilitate calculation of phs
                        phco3 = -0.4343 * (Math.Log(hco3))
                        'calculate phs using Langelier Eq.
                        phs = (PK2 - PKS) + pca + phco3  ' at this point (pHs - pH) is the LINDEX

                        ' A negative index means the water is below CaCO3 saturation.
                        li = PH - phs
                        LanInd.Text = FormatNumber(li, 2)

                        ' Water that is not corrosive (index zero or above) exits here, and the
                        ' dose boxes stay blank because they were cleared earlier.
                        If li >= 0 Then Exit Sub
                        'CALCULATIONS to determine LIME and CHEMICALS DOSE
                        'note: 100,000 mg equals 1 mole/liter in molecular weight..equiv. wt: a mole is NO2=42, CaCO3=100, BE=80,Ca(OH)2=74,Al2(SO4)3.18 H2O=666,FeCl3.6H2O=280, Fe2(SO4)3=660, Ferric Chloride Solution = 481

                        '  "I" AND "fdif" CONVERGE TO 0 / SOLUTION WITH LOW CONCENTRATIONS OF OH AND KSP RESPECTIVELY
                        testalk = ALK
                        INC = 1
                        I = 0
                        Do
                            ALK = ALK + 0.000027 * INC 'alkalinity added for every 1 mg/l Ca(OH)2
                            Ca = Ca + 0.000013499 * INC '1 mg/l Ca(OH)2 = 0.000013499 mol/l
                            I = I + 1

                            '  "OH" IS IN 1 mg/l STEPS
                            Do
                                'I check if (testalkinit.dos-Alk1) to determine difference in Alk then decide
                                'to add OH to pH values (slightly higher pH) if (testalk-ALk) - to get more OH
                                PH = PH + 0.005 'pH needs to be completely different since pH depends on buffer system (no lime, lime, NaOH)
                                H = 10 ^ (-PH)
                                OH = 10 ^ (PH - PKW)
                                F1 = 10 ^ (PH - PK1)
                                F2 = 10 ^ (2 * PH - PK1 - PK2)
                                A0 = 1 / (1 + F1 + F2)
                                A1 = F1 / (1 + F1 + F2)
                                A2 = F2 / (1 + F1 + F2)
                                testalk = Ct * (A1 + (2 * A2)) + OH - H 'total alk = Ct*(A1+2A2) + OH-H
                                Fdif = testalk - ALK
                                'one increases the step to see a point where testalk is greater than ALK
                                'eventually determines difference in OH (before and just after the point) 
                                'increment of + 0.005 pH per step
                            Loop Until Fdif >= 0
                            'at this point though further calculations there will be a difference between pHini and
                            ' pHfinal (will neend to,testalk,ca)
                        Loop Until Ca * A2 * Ct >= ks
                        ' The dose is a whole number of INC steps, so its resolution is 1 mg/l.
                        Lime.Text = FormatNumber(I * INC, 1)

                        'NOW REPEAT FOR Naoh

                        phs = PH
                        ' Restore the measured pH and alkalinity so the NaOH search starts from
                        ' the raw water and not from the lime result.
                        PH = PHI
                        ALK = ALKI
                        testalk = ALK
                        INC = 1
                        I = 0
                        ' NaOH adds neither calcium nor carbonate, so CAI * A2 * Ct below never passes CAI * Ct.
                        If CAI * Ct <= ks Then MessageBox.Show("NaOH alone cannot stabilise this water") : Exit Sub

                        Do
                            ' 1 mg/l NaOH is 1/40000 mol/L, which is one equivalent of alkalinity.
                            ALK = ALK + 0.000025 * INC
                            I = I + 1
                            Do
                                ' Finer pH step than the lime loop (0.001 against 0.005).
                                PH = PH + 0.001
                                H = 10 ^ (-PH)
                                OH = 10 ^ (PH - PKW)
                                F1 = 10 ^ (PH - PK1)
                                F2 = 10 ^ (2 * PH - PK1 - PK2)
                                A0 = 1 / (1 + F1 + F2)
                                A1 = F1 / (1 + F1 + F2)
                                A2 = F2 / (1 + F1 + F2)
                                testalk = Ct * (A1 + (2 * A2)) + OH - H
                                Fdif = testalk - ALK
                            Loop Until Fdif >= 0
                        Loop Until CAI * A2 * Ct >= ks 'stabilise CaCO3 only using Naoh
                        NaOH.Text = FormatNumber(I * INC, 1)
                        phs = PH

                    End If
                End If
            End If
        End If
    End Sub
    Private Sub PreConduct_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreConduct.TextChanged

    End Sub

    ''' <summary>
    ''' Closes this form, then shows frmBegin.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
        frmBegin.Show()
    End Sub

    Private Sub NaOH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NaOH.TextChanged

    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        'Copy text as tab-separated lines which paste into multiple cells of Excel
        Dim strBuffer As String
        strBuffer = lblTitle.Text & vbCr & vbCr & "  INPUT DATA:" & vbCr
        strBuffer = strBuffer & "pH   " & vbTab & PrepH.Text & vbCr
        strBuffer = strBuffer & "Alk (mg/l CaCO3)" & vbTab & PreAlk.Text & vbCr
        strBuffer = strBuffer & "Ca hardness(mg/l CaCO3)" & vbTab & PreCa.Text & vbCr
        strBuffer = strBuffer & "Conductivity(uS/cm)" & vbTab & PreConduct.Text & vbCr
        strBuffer = strBuffer & "Water temp. (deg C)" & vbTab & Temp.Text & vbCr & vbCr
        strBuffer = strBuffer & "  CALCULATED VALUES:" & vbCr
        strBuffer = strBuffer & "Langelier Index   " & vbTab & LanInd.Text & vbCr
        strBuffer = strBuffer & "Stabilising Ca(OH)2 dose (mg/l)" & vbTab & Lime.Text & vbCr
        strBuffer = strBuffer & "Stabilising NaOH dose (mg/l)" & vbTab & NaOH.Text & vbCr
        Clipboard.SetDataObject(strBuffer)
    End Sub
End Class
