''' <summary>
''' Computes dissolved carbon dioxide in water from pH, alkalinity, calcium hardness, conductivity
''' and temperature, and predicts the pH and Langelier index after CO2 is stripped down to a target
''' level. Each calculate button first reads and validates the inputs, then calls constants() and
''' Salinity() in that order, then solves for carbonate speciation. All intermediate values live in
''' form-level fields that every click overwrites. The copy button builds a tab-separated report
''' from the text boxes.
''' </summary>
Public Class frmCO2
    Dim PK1, PK2, PKW, PKS, PKH As Double, I As Integer, k1, k2, ks, TT, T, Fdif As Double
    Dim Ca, CAI, pca, phs, hco3, phco3, li, MU, CNDY, INC, testalk, CTFin As Double
    Dim dosant, prompt, FACT As String
    Dim DOSE, ACID, CTI, CO3, CO2, PostCO2, CO2Sat, CO3I, H, OH, PH, PHI As Double
    Dim F1, F2, A0, A1, A2, Ct, ALK, ALKI As Double

    Private Sub frmCO2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Alkalinity in mg/l as CaCO3 divided by 50000 gives eq/l, so 100 becomes 0.002. Hardness
    ''' divided by 100000 gives mol/l. Ionic strength is taken as 1.6e-5 times conductivity, so 500
    ''' uS/cm gives 0.008.
    ''' </summary>
    Private Sub btnCalc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc1.Click
        CNDY = Val(txtPreConduct.Text)
        If CNDY <= 0 Then MessageBox.Show("Enter positive value for conductivity") : Exit Sub
        PHI = Val(txtPrepH.Text)
        PH = PHI
        If PH <= 0 Or PH > 14 Then MessageBox.Show("pH value must be in range 0 to 14") : Exit Sub
        ALKI = Val(txtPreAlk.Text) / 50000
        ALK = ALKI
        If ALK <= 0 Then MessageBox.Show("Enter positive value for alkalinity") : Exit Sub
        Ca = Val(txtPreCa.Text) / 100000
        If Ca <= 0 Then MessageBox.Show("Enter positive hardness value") : Exit Sub
        CAI = Ca
        MU = 0.000016 * CNDY
        ' constants() must run before Salinity(), because Salinity subtracts its corrections from
        ' the pK values that constants() has just set. A second Salinity() call without it would
        ' correct them twice.
        If Not constants() Then Exit Sub
        Salinity()


        H = 10 ^ (-PH)
        OH = 10 ^ (PH - PKW)
        F1 = 10 ^ (PH - PK1)
        F2 = 10 ^ (2 * PH - PK1 - PK2)
        ' The three fractions of total carbonate (carbonic acid, bicarbonate, carbonate) sum to 1.
        ' Ct is found from alkalinity = HCO3 + 2·CO3 + OH − H.
        A0 = 1 / (1 + F1 + F2)
        A1 = F1 / (1 + F1 + F2)
        A2 = F2 / (1 + F1 + F2)
        Ct = (ALK - OH + H) / (A1 + 2 * A2)
        If Ct <= 0 Then MessageBox.Show("INSUFFICIENT ALKALINITY") : Exit Sub
        hco3 = A1 * Ct
        phco3 = -0.4343 * Math.Log(hco3)

        CO2 = A0 * Ct
        CO2Sat = 10 ^ (-PKH - 3.5)
        ' Multiplying by 44000 turns mol/l of CO2 into mg/l, so 0.0005 mol/l shows as 22.00.
        txtPreCO2.Text = FormatNumber(CO2 * 44000, 2)
        TxtCO2Sat.Text = FormatNumber(CO2Sat * 44000, 2)
    End Sub
    ''' <summary>
    ''' Shows a message and returns False for a temperature at or below 0 or above 50, so callers
    ''' exit. PKH is piecewise linear with its break at 35, where the two lines give 1.603 and
    ''' 1.6015.
    ''' </summary>
    Private Function constants() As Boolean
        T = Val(txtTemp.Text)
        If T <= 0 Then MessageBox.Show("Enter positive Temp value") : Return False
        If T > 50 Then MessageBox.Show("Temp value must be in range 1-50 deg C") : Return False
        TT = T + 273.15
        PK1 = 17052 / TT + 215.21 * Math.Log10(TT) - 0.12675 * TT - 545.56
        PK2 = 2902.39 / TT + 0.02379 * TT - 6.498
        PKW = 4787.3 / TT + 7.1321 * Math.Log10(TT) + 0.010365 * TT - 22.801
        PKS = 8.03 + 0.01183 * T
        If T <= 35 Then PKH = 0.0138 * T + 1.12
        If T > 35 Then PKH = 0.0069 * T + 1.36
        Return True
    End Function
    ''' <summary>
    ''' Lowers each pK by a multiple (1, 2 or 4) of √MU/(1+a√MU). With MU = 0.008, PK1 falls by
    ''' about 0.080 and PK2 by about 0.159.
    ''' </summary>
    Private Sub Salinity()

        PK1 = PK1 - (MU ^ 0.5 / (1 + 1.4 * MU ^ 0.5))
        k1 = 10 ^ (-PK1)
        PK2 = PK2 - (2 * MU ^ 0.5 / (1 + 1.4 * MU ^ 0.5))
        k2 = 10 ^ (-PK2)
        PKS = PKS - (4 * MU ^ 0.5 / (1 + 3.9 * MU ^ 0.5))
        ks = 10 ^ (-PKS)
    End Sub
    Private Sub btnCalc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc2.Click
        CNDY = Val(txtPreConduct.Text)
        If CNDY <= 0 Then MessageBox.Show("Enter positive value for conductivity") : Exit Sub
        PHI = Val(txtPrepH.Text)
        PH = PHI
        If PH <= 0 Or PH > 14 Then MessageBox.Show("pH value must be in range 0 to 14") : Exit Sub
        ALKI = Val(txtPreAlk.Text) / 50000
        ALK = ALKI
        If ALK <= 0 Then MessageBox.Show("Enter positive value for alkalinity") : Exit Sub
        Ca = Val(txtPreCa.Text) / 100000
        If Ca <= 0 Then MessageBox.Show("Enter positive hardness value") : Exit Sub
        CAI = Ca
        MU = 0.000016 * CNDY
        If Not constants() Then Exit Sub
        Salinity()


        H = 10 ^ (-PH)
        OH = 10 ^ (PH - PKW)
        F1 = 10 ^ (PH - PK1)
        F2 = 10 ^ (2 * PH - PK1 - PK2)
        A0 = 1 / (1 + F1 + F2)
        A1 = F1 / (1 + F1 + F2)
        A2 = F2 / (1 + F1 + F2)
        Ct = (ALK - OH + H) / (A1 + 2 * A2)
        If Ct <= 0 Then MessageBox.Show("INSUFFICIENT ALKALINITY") : Exit Sub
        hco3 = A1 * Ct
        phco3 = -0.4343 * Math.Log(hco3)

        CO2 = A0 * Ct
        PostCO2 = Val(txtPostCO2.Text) / 44000
        CO2Sat = 10 ^ (-PKH - 3.5)
        ' The target has to lie between the saturation level and the current CO2, otherwise no pH
        ' rise can reach it.
        If PostCO2 < CO2Sat Then MessageBox.Show("Target CO2 must exceed saturation value") : Exit Sub
        If PostCO2 > CO2 Then MessageBox.Show("Target CO2 must be less than existing value") : Exit Sub
        ' Stripping removes only CO2, so total carbonate falls by the amount removed while
        ' alkalinity stays fixed.
        CTFin = Ct - (CO2 - PostCO2)
        ' Steps pH up by 0.001 and recomputes Ct at constant alkalinity. It stops at the first pH
        ' where Ct drops below CTFin, so the result overshoots by at most one step.
        Do
            PH = PH + 0.001
            I = I + 1
            F1 = 10 ^ (PH - PK1)
            F2 = 10 ^ (2 * PH - PK1 - PK2)
            A0 = 1 / (1 + F1 + F2)
            A1 = F1 / (1 + F1 + F2)
            A2 = F2 / (1 + F1 + F2)

            H = 10 ^ (-PH)
            OH = 10 ^ (PH - PKW)
            Ct = (ALK - OH + H) / (A1 + 2 * A2)
        Loop While Ct >= CTFin
        CO2 = A0 * Ct
        hco3 = A1 * Ct
        CO3 = A2 * Ct

        ' 0.434 approximates 1/ln 10, so this is log10(Ca·CO3) + PKS. It uses the input calcium
        ' unchanged.
        li = 0.434 * Math.Log(Ca * CO3) + PKS
        txtPostpH.Text = FormatNumber(PH, 2)
        txtPostLI.Text = FormatNumber(li, 2)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
        frmBegin.Show()
    End Sub
    ''' <summary>
    ''' Reads the text boxes as they currently stand, so the report shows the last results or any
    ''' manual edits. Lines are separated by carriage returns only.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Dim report As String
        report = lblTitle.Text & vbCr & vbCr
        report = report & "  INPUT DATA:" & vbCr
        report = report & "pH   " & vbTab & txtPrepH.Text & vbCr
        report = report & "Alk (mg/l CaCO3)" & vbTab & txtPreAlk.Text & vbCr
        report = report & "Ca hardness(mg/l CaCO3)" & vbTab & txtPreCa.Text & vbCr
        report = report & "Conductivity(uS/cm)" & vbTab & txtPreConduct.Text & vbCr
        report = report & "Water temp. (deg C)" & vbTab & txtTemp.Text & vbCr & vbCr
        report = report & "CALCULATED VALUES:" & vbCr
        report = report & "Pre-stripping CO2 conc. (mg/l)" & vbTab & txtPreCO2.Text & vbCr
        report = report & "CO2 satn. conc. (mg/l)" & vbTab & TxtCO2Sat.Text & vbCr
        report = report & "Post-stripping CO2 conc. (mg/l)" & vbTab & txtPostCO2.Text & vbCr
        report = report & "Post-stripping pH" & vbTab & txtPostpH.Text & vbCr
        report = report & "Post-stripping Langelier Index" & vbTab & txtPostLI.Text & vbCr
        Clipboard.SetDataObject(report)
    End Sub
End Class
