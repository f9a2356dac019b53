''' <summary>
''' Estimates how a water's pH, alkalinity and free CO2 change after a chemical dose. Calc1_Click
''' checks the form inputs, then calls constants for temperature-dependent pK values and Salinity to
''' correct them for ionic strength. It derives dissolved inorganic carbon from the pre-dose pH and
''' alkalinity, and shifts alkalinity (and, for carbonate doses, carbon) for the chosen chemical.
''' One of three stepping searches then moves pH until the computed alkalinity meets the new target.
''' Every routine reads and writes the shared class fields rather than arguments, so constants must
''' run before Salinity, and both before any carbonate fractions are computed.
''' </summary>
Public Class pHAlk

    ''' <summary>
    ''' pK values in -log10 form; constants sets them from temperature and Salinity then lowers PK1,
    ''' PK2 and PKS in place, while PKW keeps its temperature-only value.
    ''' </summary>
    Private PK1 As Double
    Private PK2 As Double
    Private PKW As Double
    Private PKS As Double
    Private PKH As Double
    Private k1 As Double
    Private k2 As Double
    Private ks As Double
    ''' <summary>
    ''' TT is the temperature in kelvin, T the entered value in deg C.
    ''' </summary>
    Private TT As Double
    Private T As Double
    Private Ca As Double
    Private pca As Double
    Private phs As Double
    Private hco3 As Double
    Private phco3 As Double
    Private li As Double
    Private MU As Double
    Private CNDY As Double
    Private DOS As Double
    ''' <summary>
    ''' Alkalinity computed at the current PH during a search; it starts at the pre-dose value so
    ''' the search loops compare it against the dosed ALK.
    ''' </summary>
    Private testalk As Double
    Private dosant As String
    Private prompt As String
    Private H As Double
    Private OH As Double
    Private PH As Double
    Private F1 As Double
    Private F2 As Double
    Private A0 As Double
    Private A1 As Double
    Private A2 As Double
    Private Ct As Double
    Private ALK As Double

    Private Sub pHAlk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'pH values entered/read to two significant digits, e.g. 7.27
        'entry of pH to three significant digits does not add valuable information and implies a degree of precision that is invalid

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Calc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calc1.Click
        Dim prompt As String
        'field Data input
        CNDY = Val(PreConduct.Text)
        If CNDY <= 0 Then
            MessageBox.Show("Enter positive value for conductivity")
        Else
            DOS = Val(Dose.Text)
            If (DOS <= 0) Then
                MessageBox.Show("Enter positive Dose value")
            Else
                PH = Val(PrepH.Text)
                If PH <= 0 Or PH > 14 Then
                    MessageBox.Show("pH value must be in range 0 to 14")
                Else
                    ' Divides by 50000 (mg of CaCO3 per equivalent) to get eq/l, e.g. 100 mg/l
                    ' becomes 0.002 eq/l.
                    ALK = Val(PreAlk.Text) / 50000
                    If (ALK <= 0) Then
                        MessageBox.Show("Enter positive value for alkalinity")
                    Else
                        'salinity calculation
                        'note the salinity estimation process works in molar units not mg/l

                        MU = 0.000016 * CNDY ' concentration values based on Post (1972)
                        ' constants shows its own message on a bad temperature but cannot stop
                        ' this handler, hence the range check repeated on the next line.
                        constants()
                        If T <= 0 Or T > 50 Then Exit Sub

                        ' Must follow constants, since it subtracts from the freshly computed pK
                        ' values; because constants recomputes them on each click, the correction
                        ' does not build up across clicks.
                        Salinity()

                        'Estimate of DIC
                        H = 10 ^ (-PH)
                        ' OH equals Kw/H written in log form, 10^(pH - pKw).
                        OH = 10 ^ (PH - PKW)
                        ' F1 and F2 are the bicarbonate and carbonate ratios to dissolved CO2;
                        ' e.g. pH 7, PK1 6.35, PK2 10.33 gives F1 about 4.47 and F2 about 0.002,
                        ' so A1 is about 0.82 and A0 about 0.18.
                        F1 = 10 ^ (PH - PK1)
                        F2 = 10 ^ (2 * PH - PK1 - PK2)
                        A0 = 1 / (1 + F1 + F2)
                        A1 = F1 / (1 + F1 + F2)
                        A2 = F2 / (1 + F1 + F2)
                        'using Alk to estimate DIC
                        Ct = (ALK - OH + H) / (A1 + 2 * A2)
                        ' Hydroxide at or above the alkalinity leaves no carbonate to work with.
                        If Ct <= 0 Then MessageBox.Show("INSUFFICIENT ALKALINITY") : Exit Sub
                        ' Starts the search from the pre-dose state, where computed alkalinity at
                        ' PH and Ct equals the measured value.
                        testalk = ALK

                        ' Acid-forming doses only lower ALK, leaving Ct unchanged, and use
                        ' solution1 to step pH down; e.g. 20 mg/l Al lowers ALK by 0.00222 eq/l,
                        ' about 111 mg/l as CaCO3.
                        If rdbAL.Checked = True Then
                            lblPostDose.Text = "Parameter values post-dosing with Al3+"
                            ALK = ALK - (0.00011119 * DOS)
                            solution1()
                        End If
                        If rdbFe.Checked Then
                            lblPostDose.Text = "Parameter values post-dosing with Fe3+"
                            'mass Balance change in Alk
                            ALK = ALK - (0.0000537 * DOS)
                            solution1()
                        End If

                        If rdbH2SO4.Checked = True Then
                            lblPostDose.Text = "Parameter values post-dosing with H2SO4"
                            'mass balance change in Alk
                            ALK = ALK - 0.000020396 * DOS
                            solution1()
                        End If
                        If rdbCl2.Checked = True Then
                            lblPostDose.Text = "Parameter values post-dosing with Cl2"
                            ALK = ALK - (0.00002821 * DOS)
                            solution1()
                        End If
                        ' NaOH raises ALK without adding carbon, e.g. 40 mg/l adds 0.001 eq/l, and
                        ' solution2 steps pH up.
                        If rdbNaOH.Checked Then
                            lblPostDose.Text = "Parameter values post-dosing with NaOH"
                            'NaOH causes dissociation; assume it is fully dissociated
                            ALK = ALK + (0.000025 * DOS)

                            solution2()
                        End If
                        ' Carbonate doses add to both ALK and Ct; the Na2CO3 alkalinity factor is
                        ' about twice its carbon factor, while NaHCO3 uses one factor for both.
                        If rdbNA2CO3.Checked Then
                            lblPostDose.Text = "Parameter values post-dosing with Na2CO3"
                            ALK = ALK + (0.00001887 * DOS)
                            Ct = Ct + (0.00000948 * DOS)

                            solution2()
                        End If
                        If (rdbNaHCO3.Checked = True) Then
                            lblPostDose.Text = "Parameter values post-dosing with NaHCO3"
                            ALK = ALK + (0.0000119 * DOS)
                            Ct = Ct + (0.0000119 * DOS)

                            solution2()
                        End If
                        If (rdbCaOH2.Checked) Then
                            lblPostDose.Text = "Parameter values post-dosing with Ca(OH)2"
                            'dose includes dissociation of CO3 to HCO3
                            Ca = Val(InputBox("Enter water hardness (mg/l CaCO3)", , , -1, -1))
                            ' Cancel gives blank text, which Val turns into 0.
                            If Ca <= 0 Then MessageBox.Show("Enter positive hardness value") : Exit Sub
                            ' Divides by 100000 (mg of CaCO3 per mole), e.g. 150 mg/l becomes
                            ' 0.0015 mol/l.
                            Ca = Ca / 100000 'Ca reported as mg/l as CaCo3; convert to gmol/l
                            ALK = ALK + (0.000027 * DOS)
                            'Ct remains unchanged 
                            solution3()
                        End If

                        ' The report reads the Post text boxes filled by whichever search ran; if
                        ' no chemical branch ran, they hold whatever they showed before.
                        prompt = lblPostDose.Text & vbCr
                        prompt = prompt & "Dose (mg/l)" & vbTab & Dose.Text & vbCr
                        prompt = prompt & "Water temp. (deg C)" & vbTab & Temp.Text & vbCr & vbCr

                        prompt = prompt & "  PRE-DOSE VALUES:" & vbCr
                        prompt = prompt & "pH   " & vbTab & PrepH.Text & vbCr
                        prompt = prompt & "Alk (mg/l CaCO3)" & vbTab & PreAlk.Text & vbCr
                        prompt = prompt & "Conductivity(uS/cm)" & vbTab & PreConduct.Text & vbCr & vbCr

                        prompt = prompt & "  POST-DOSE VALUES:" & vbCr
                        prompt = prompt & "pH   " & vbTab & PostpH.Text & vbCr
                        prompt = prompt & "Alk (mg/l CaCO3)" & vbTab & PostAlk.Text & vbCr
                        prompt = prompt & "Free CO2 (mg/l)" & vbTab & PostCO2.Text & vbCr

                        Clipboard.SetDataObject(prompt)

                    End If
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Applies an ionic-strength correction that grows with the square root of MU and is scaled by
    ''' charge; e.g. MU 0.008 lowers PK1 by about 0.080 and PK2 by about 0.159.
    ''' </summary>
    Private Sub Salinity()
        'adjust constants based on molarity of solution
        PK1 = PK1 - (MU ^ 0.5 / (1 + 1.4 * MU ^ 0.5))
        k1 = 10 ^ -PK1
        PK2 = PK2 - (2 * MU ^ 0.5 / (1 + 1.4 * MU ^ 0.5))
        k2 = 10 ^ -PK2
        PKS = PKS - (4 * MU ^ 0.5 / (1 + 3.9 * MU ^ 0.5))
        ks = 10 ^ -PKS


    End Sub
    ''' <summary>
    ''' Steps pH down by 0.005 at fixed Ct until the computed alkalinity falls to or below the dosed
    ''' ALK, so the result may overshoot by up to one step; if testalk already meets that test, PH
    ''' is left unchanged.
    ''' </summary>
    Private Sub solution1()
        'final pH lower than initial for Fe3+ Al3+, H2SO4 and Cl2
        Do Until testalk <= ALK

            PH = PH - 0.005

            H = 10 ^ (-PH)
            OH = 10 ^ (PH - PKW)
            F1 = 10 ^ (PH - PK1)
            F2 = 10 ^ (2 * PH - PK1 - PK2)
            A0 = 1 / (1 + F1 + F2)
            A1 = F1 / (1 + F1 + F2)
            A2 = F2 / (1 + F1 + F2)
            testalk = Ct * (A1 + 2 * A2) + OH - H
        Loop
        'display post-dose values
        PostpH.Text = FormatNumber(PH, 2)
        PostAlk.Text = FormatNumber(ALK * 50000, 1)
        ' Free CO2 is Ct times the dissolved-CO2 fraction A0 in mol/l, times 44000 mg per mole.
        PostCO2.Text = FormatNumber(Ct * A0 * 44000, 1)

    End Sub

    ''' <summary>
    ''' Mirror of solution1, stepping pH up until computed alkalinity reaches the dosed ALK.
    ''' </summary>
    Private Sub solution2()
        'final pH higher than initial for NaOH Ca(OH)2, NaHCO3, Na2CO3
        Do Until testalk >= ALK

            PH = PH + 0.005

            H = 10 ^ (-PH)
            OH = 10 ^ (PH - PKW)
            F1 = 10 ^ (PH - PK1)
            F2 = 10 ^ (2 * PH - PK1 - PK2)
            A0 = 1 / (1 + F1 + F2)
            A1 = F1 / (1 + F1 + F2)
            A2 = F2 / (1 + F1 + F2)
            testalk = Ct * (A1 + 2 * A2) + OH - H
        Loop
        'display post-dose values
        PostpH.Text = FormatNumber(PH, 2)
        PostAlk.Text = FormatNumber(ALK * 50000, 1)
        PostCO2.Text = FormatNumber(Ct * A0 * 44000, 1)

    End Sub

    ''' <summary>
    ''' Runs the same upward search as solution2, then computes a saturation pH from the calcium and
    ''' bicarbonate it leaves.
    ''' </summary>
    Private Sub solution3()
        'final pH higher than initial for Ca(OH)2). 
        'possible precipitation changes Alk and pH; determines LSI
        Do Until testalk >= ALK

            PH = PH + 0.005

            H = 10 ^ (-PH)
            OH = 10 ^ (PH - PKW)
            F1 = 10 ^ (PH - PK1)
            F2 = 10 ^ (2 * PH - PK1 - PK2)
            A0 = 1 / (1 + F1 + F2)
            A1 = F1 / (1 + F1 + F2)
            A2 = F2 / (1 + F1 + F2)
            testalk = Ct * (A1 + 2 * A2) + OH - H
        Loop
        'adjust for ppt
        Ca = Ca + (DOS / 74000)
        pca = -Math.Log10(Ca)
        hco3 = A1 * Ct
        phco3 = -Math.Log10(hco3)
        ' Saturation pH is PK2 - PKS + pCa + pHCO3; li is the measured pH minus that value.
        phs = PK2 - PKS + pca + phco3
        li = PH - phs
        'display post-dose values
        PostpH.Text = FormatNumber(PH, 2)
        PostAlk.Text = FormatNumber(ALK * 50000, 1)
        PostCO2.Text = FormatNumber(Ct * A0 * 44000, 1)
        ' FormatNumber returns text that is converted back into the Double, rounding phs to the
        ' regional default number of decimal places.
        phs = FormatNumber(phs)
        prompt = Str(phs)
        MsgBox("the saturation pH is " & prompt)

    End Sub

    ''' <summary>
    ''' Reads Temp and sets PK1, PK2 and PKW from empirical fits in kelvin; e.g. 25 deg C gives TT
    ''' 298.15 and PK2 about 10.33.
    ''' </summary>
    Private Sub constants()

        T = Val(Temp.Text)

        ' On an out-of-range temperature every pK field keeps its earlier value.
        If T <= 0 Then
            MessageBox.Show("Enter positive Temp value")
        Else
            If T > 50 Then
                MessageBox.Show("Temp value must be in range 1-50 deg C")
            Else
                TT = T + 273.15

                'Constants in equilibrium calculation, from M.W. Kennedy (1974) f
                PK1 = (17052 / TT) + (215.21 * Math.Log10(TT)) - (0.12675 * TT) - 545.56
                PK2 = (2902.39 / TT) + (0.02379 * TT) - 6.498
                PKW = (4787.3 / TT) + (7.1321 * Math.Log10(TT)) + (0.010365 * TT) - 22.801

                '   PK values based on from Gazta-Castillo & Castillo(1997) for T 0-35 degC
                PKS = 8.03 + (0.01183 * T)
                ' PKH uses a different linear fit above 35 deg C.
                If T <= 35 Then
                    PKH = (0.0138 * T) + 1.12

                End If
                If T > 35 Then
                    PKH = (0.0069 * T) + 1.36

                End If
            End If
        End If
    End Sub

    Private Sub PrepH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrepH.TextChanged

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Closes this form and shows frmBegin.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        frmBegin.Show()
    End Sub

End Class
