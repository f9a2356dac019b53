''' <summary>
''' Works out how much NaOH or lime must be dosed to bring the water's calcium hardness down to a
''' target, from the raw water's pH, alkalinity, hardness, conductivity and temperature.
''' btnCalc_Click checks the inputs and converts them. It then calls constants and Salinity to set
''' the equilibrium constants, and finds the raw water's carbonate species. Next it alternates
''' between DoseNa or DoseCa, which raise the dose until the water is at or above saturation, and an
''' inner loop that precipitates CaCO3 until the ion product falls to ks. All of these routines pass
''' their working values through the class-level fields, so they must run in this order.
''' </summary>
Public Class Soft
    Dim PK1, PK2, PKW, PKS, PKH As Double, I As Integer, k1, k2, ks, TT, T, Fdif, Ca, CAI, pca, phs, hco3, phco3, li, MU, CNDY, INC, testalk As Double
    Dim dosant, prompt As String, FACT As Double
    Dim DOSE, ACID, CTI, CO3, CAFIN, CO3I, H, OH, PH, PHI, F1, F2, A0, A1, A2, Ct, ALK, ALKI As Double
    Private Sub Soft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        CNDY = Val(PreConduct.Text) ' input check
        If CNDY <= 0 Then
            MessageBox.Show("Enter positive value for conductivity")
            Exit Sub
        End If

        PHI = Val(PrepH.Text) ' input check
        PH = PHI 'Assigning PH (also adjusted) for the Function Subroutine
        If PH <= 0 Or PH > 14 Then
            MessageBox.Show("pH value must be in range 0 to 14")
            Exit Sub
        End If

        ALKI = (Val(PreAlk.Text) / 50000) 'check for possiblity that ALKI = 0
        ALK = ALKI
        If ALK <= 0 Then
            MessageBox.Show("Enter positive value for alkalinity")
            Exit Sub
        End If

        Ca = (Val(txtPreCa.Text) / 100000) ' input check
        If Ca <= 0 Then
            MessageBox.Show("Enter positive hardness value")
            Exit Sub
        End If
        CAI = Ca

        CAFIN = (Val(txtPostCa.Text) / 100000) ' input check
        If CAFIN <= 0 Then
            MessageBox.Show("Enter positive hardness value")
            Exit Sub
        End If

        ' Ionic strength estimated from conductivity, for example 500 uS/cm gives 0.008. Salinity
        ' reads MU, so it has to be set before that call.
        MU = (1.6 * 10 ^ (-5)) * CNDY
        ' The Exit Sub inside constants only leaves constants, so the range check is repeated here
        ' to stop the calculation.
        Call constants()
        If T <= 0 Or T > 50 Then Exit Sub
        ' Salinity lowers PK1, PK2 and PKS in place, so it must run only once after each constants
        ' call or the correction would be applied twice.
        Call Salinity()
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        'INITIALIZE PARAMETERS
        H = 10 ^ (-PH)
        OH = 10 ^ (PH - PKW)
        F1 = 10 ^ (PH - PK1)
        F2 = 10 ^ (2 * PH - PK1 - PK2)
        A0 = 1 / (1 + F1 + F2)
        A1 = F1 / (1 + F1 + F2)
        A2 = F2 / (1 + F1 + F2)
        ' Total carbonate comes from alkalinity = Ct(A1 + 2A2) + OH - H. When PH equals PK1, F1 is
        ' 1.
        Ct = (ALK - OH + H) / (A1 + 2 * A2)

        'carbonic acid check
        hco3 = A1 * Ct
        phco3 = -0.4343 * Math.Log(hco3)

        CTI = Ct
        ' Acidity does not change when CaCO3 precipitates, because each mole removes one Ct and
        ' two equivalents of alkalinity. The precipitation loops depend on this when they keep
        ' ACID fixed.
        ACID = Ct * (2 * A0 + A1) + H - OH

        CO3I = A2 * Ct
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'IF PRECIPITANT IS NaOH

        If RdbNaOH.Checked = True Then
            INC = 1
            DOSE = 0
            ' Converts each mg/l of dose into eq/l of added alkalinity. For example, 10 mg/l adds
            ' 2.5e-4, which is 12.5 mg/l as CaCO3 after multiplying by 50000.
            FACT = 25 * 10 ^ (-6)
            Do
                ' DOSE is not reset inside DoseNa, so each outer pass carries on from the previous
                ' dose plus INC.
                Call DoseNa()

                'infeasible solution check
                Do
                    ' pH drops in 0.005 steps as carbonate is removed. Ct is recovered from the
                    ' fixed ACID, and ALK follows as 2Ct - ACID.
                    PH = PH - 0.005
                    H = 10 ^ (-PH)
                    OH = 10 ^ (PH - PKW)
                    F1 = 10 ^ (PH - PK1)
                    F2 = 10 ^ (2 * PH - PK1 - PK2)
                    A0 = 1 / (1 + F1 + F2)
                    A1 = F1 / (1 + F1 + F2)
                    A2 = F2 / (1 + F1 + F2)
                    Ct = (ACID - H + OH) / (2 * A0 + A1)
                    ALK = 2 * Ct - ACID
                    ' Gives up once the alkalinity left would fall below 10 mg/l as CaCO3.
                    If ALK * 50000 < 10 Then
                        MessageBox.Show("INSUFFICIENT ALKALINITY")
                        Exit Sub
                    End If
                    CO3 = A2 * Ct
                    ' Every mole of carbonate lost since the raw water took one mole of calcium
                    ' with it.
                    Ca = CAI - (CTI - Ct)
                Loop While Ca * CO3 > ks
            Loop While Ca > CAFIN

            txtAlkali.Text = FormatNumber(DOSE, 2)
            TxtPostpH.Text = FormatNumber(PH, 2)
            TxtPostAlk.Text = FormatNumber(ALK * 50000, 2)
            heading.Text = "Selected alkali: NaOH"
        End If

        If rdbCaOH2.Checked = True Then
            INC = 1
            DOSE = 0
            FACT = 27 * 10 ^ (-6)
            Do
                Call DoseCa()
                'infeasible solution check
                Do
                    PH = PH - 0.005
                    H = 10 ^ (-PH)
                    OH = 10 ^ (PH - PKW)
                    F1 = 10 ^ (PH - PK1)
                    F2 = 10 ^ (2 * PH - PK1 - PK2)
                    A0 = 1 / (1 + F1 + F2)
                    A1 = F1 / (1 + F1 + F2)
                    A2 = F2 / (1 + F1 + F2)
                    Ct = (ACID - H + OH) / (2 * A0 + A1)
                    ALK = 2 * Ct - ACID
                    If ALK * 50000 < 10 Then
                        MessageBox.Show("INSUFFICIENT ALKALINITY")
                        Exit Sub
                    End If
                    CO3 = A2 * Ct
                    ' Lime also adds calcium at half its alkalinity equivalents, which is 0.5 *
                    ' FACT * DOSE mol/l.
                    Ca = CAI + 0.5 * FACT * DOSE - (CTI - Ct)
                Loop While Ca * CO3 > ks
            Loop While Ca > CAFIN

            txtAlkali.Text = FormatNumber(DOSE, 2)
            TxtPostpH.Text = FormatNumber(PH, 2)
            TxtPostAlk.Text = FormatNumber(ALK * 50000, 2)
            heading.Text = "Selected alkali: Ca(OH)2"
        End If
    End Sub
    ''' <summary>
    ''' Reads the temperature and sets the temperature-dependent pK values. On a bad temperature it
    ''' leaves the old pK values in place.
    ''' </summary>
    Private Sub constants()
        T = Val(Temp.Text) 'input check
        If T <= 0 Then
            MessageBox.Show("Enter positive Temp value")
            Exit Sub
        End If
        If T > 50 Then
            MessageBox.Show("Temp value must be in range 1-50 deg C")
            Exit Sub
        End If
        TT = T + 273.15
        PK1 = (17052 / TT) + (215.21 * Math.Log10(TT)) - (0.12675 * TT) - 545.56
        PK2 = (2902.39 / TT) + (0.02379 * TT) - 6.498
        PKW = (4787.3 / TT) + (7.1321 * Math.Log10(TT)) + (0.010365 * TT) - 22.801
        PKS = 8.03 + (0.01183 * T)
        ' The two PKH formulas meet at about 1.60 at 35 deg C.
        If (T <= 35) Then
            PKH = (0.0138 * T) + 1.12
        End If
        If (T > 35) Then
            PKH = (0.0069 * T) + 1.36
        End If
    End Sub
    ''' <summary>
    ''' Subtracts a square-root ionic strength term weighted 1, 2 and 4 for PK1, PK2 and PKS. With
    ''' MU = 0.008 these come to about 0.080, 0.159 and 0.265.
    ''' </summary>
    Private Sub Salinity()
        PK1 = PK1 - ((MU ^ (0.5)) / (1 + 1.4 * (MU ^ (0.5))))
        k1 = 10 ^ -PK1
        PK2 = PK2 - ((2 * (MU ^ (0.5))) / (1 + 1.4 * (MU ^ (0.5))))
        k2 = 10 ^ -PK2
        PKS = PKS - ((4 * (MU ^ (0.5))) / (1 + 3.9 * (MU ^ (0.5))))
        ks = 10 ^ (-PKS)
    End Sub
    ''' <summary>
    ''' Each pass starts again from the raw pH and Ct, adds INC to DOSE, and raises pH until the
    ''' alkalinity at fixed Ct reaches the dosed ALK. It stops once the saturation index li is no
    ''' longer negative.
    ''' </summary>
    Private Sub DoseNa()
        Do
            PH = PHI
            Ct = CTI
            DOSE = DOSE + INC
            ALK = ALKI + FACT * DOSE
            'adjust alkalinity

            'adjust pH
            Do
                ' The pH can overshoot the exact match by up to 0.005.
                PH = PH + 0.005
                H = 10 ^ (-PH)
                OH = 10 ^ (PH - PKW)
                F1 = 10 ^ (PH - PK1)
                F2 = 10 ^ (2 * PH - PK1 - PK2)
                A0 = 1 / (1 + F1 + F2)
                A1 = F1 / (1 + F1 + F2)
                A2 = F2 / (1 + F1 + F2)
                testalk = Ct * (A1 + 2 * A2) + OH - H
                Fdif = testalk - ALK
            Loop While Fdif < 0

            'carbonic acid check
            hco3 = A1 * Ct
            phco3 = -0.4343 * Math.Log(hco3)

            ' NaOH adds no calcium, so each trial from the raw water has its raw calcium.
            pca = -0.4343 * Math.Log(CAI)
            phs = PK2 - PKS + pca + phco3
            li = PH - phs
        Loop While (li < 0)

        ' Ct is recomputed at the overshot pH so that it matches ALK. ACID then seeds the caller's
        ' precipitation loop.
        Ct = (ALK - OH + H) / (A1 + 2 * A2)
        ACID = Ct * (2 * A0 + A1) + H - OH
    End Sub
    ''' <summary>
    ''' Works the same way as DoseNa, except that the saturation pH uses the raw calcium plus the
    ''' calcium from the lime.
    ''' </summary>
    Private Sub DoseCa()
        Do
            PH = PHI
            Ct = CTI
            DOSE = DOSE + INC
            ALK = ALKI + FACT * DOSE
            'adjust alkalinity

            'adjust pH
            Do
                PH = PH + 0.005
                H = 10 ^ (-PH)
                OH = 10 ^ (PH - PKW)
                F1 = 10 ^ (PH - PK1)
                F2 = 10 ^ (2 * PH - PK1 - PK2)
                A0 = 1 / (1 + F1 + F2)
                A1 = F1 / (1 + F1 + F2)
                A2 = F2 / (1 + F1 + F2)
                testalk = Ct * (A1 + 2 * A2) + OH - H
                Fdif = testalk - ALK
            Loop While Fdif < 0
            'carbonic acid check
            hco3 = A1 * Ct
            phco3 = -0.4343 * Math.Log(hco3)
            ' The raw calcium plus the calcium that the lime brings in.
            pca = -0.4343 * Math.Log(CAI + 0.5 * FACT * DOSE)
            phs = PK2 - PKS + pca + phco3
            li = PH - phs
        Loop While (li < 0) 'calculate 'li' for caOH2

        Ct = (ALK - OH + H) / (A1 + 2 * A2)
        ACID = Ct * (2 * A0 + A1) + H - OH
    End Sub

    ''' <summary>
    ''' Returns to frmBegin without closing this form, so the entered values stay in place.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Hide()
        frmBegin.Show()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Copies the text box contents as shown, not the parsed values, as tab-separated lines
        ' ending in vbCr.
        Dim dataToCopy As String = lblTitle.Text & vbCr & vbCr
        dataToCopy = dataToCopy & "  INPUT DATA:" & vbCr
        dataToCopy = dataToCopy & "pH   " & vbTab & PrepH.Text & vbCr
        dataToCopy = dataToCopy & "Alk (mg/l CaCO3)" & vbTab & PreAlk.Text & vbCr
        dataToCopy = dataToCopy & "Ca hardness(mg/l CaCO3)" & vbTab & txtPreCa.Text & vbCr
        dataToCopy = dataToCopy & "Conductivity(uS/cm)" & vbTab & PreConduct.Text & vbCr
        dataToCopy = dataToCopy & "Water temp. (deg C)" & vbTab & Temp.Text & vbCr & vbCr
        dataToCopy = dataToCopy & "Target  Ca hardness(mg/l CaCO3)" & vbTab & txtPostCa.Text & vbCr & vbCr
        dataToCopy = dataToCopy & "  CALCULATED VALUES:" & vbCr
        dataToCopy = dataToCopy & heading.Text & vbCr
        dataToCopy = dataToCopy & "Alkali dose (mg/l)" & vbTab & txtAlkali.Text & vbCr
        dataToCopy = dataToCopy & "Post-dosing pH" & vbTab & TxtPostpH.Text & vbCr
        dataToCopy = dataToCopy & "Post-dosing Alk (mg/l CaCO3)" & vbTab & TxtPostAlk.Text & vbCr
        Clipboard.SetDataObject(dataToCopy)
    End Sub
End Class
