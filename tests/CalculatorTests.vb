Imports System.Runtime.ExceptionServices

''' <summary>
''' Drives the forms as a user does: text boxes and radio buttons set, buttons clicked, result
''' boxes, messages and the clipboard read. Every form starts from its own default water.
''' </summary>
Public Class CalculatorTests

    ''' <summary>
    ''' Runs the real application loop, walking the start menu through each of its five calculators
    ''' twice and checking that every OK hides the calculator and shows the menu again.
    ''' </summary>
    <Fact>
    Sub Start_MenuOpensEachCalculatorAndItsOKBringsTheMenuBack()
        ' Holds an assertion failure raised inside the Tick handler so that it can be rethrown on
        ' the test's own path after the message loop ends, with its original stack trace.
        Dim failure As ExceptionDispatchInfo = Nothing
        ' The checks must run inside the message loop that Run starts, so a timer queued before
        ' Run does them 50 ms after the loop begins.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                ' Stopped first so that the handler runs once; otherwise Tick would fire again
                ' every 50 ms.
                timer.Stop()
                ' Single also asserts that exactly one menu form is open.
                Dim menu = Application.OpenForms.OfType(Of frmBegin)().Single()
                Try
                    Assert.True(menu.Visible)
                    ' Each pair is a menu button and the form type it is expected to open.
                    Dim calculators = {(menu.btnSel1, GetType(pHAlk)), (menu.btnSel2, GetType(Lindex)), (menu.btnSel3, GetType(Soft)),
                                       (menu.btnSel4, GetType(frmCO2)), (menu.btnSel5, GetType(frmBlend))}
                    ' Twice round, so each calculator is opened again after its OK.
                    For Each c In calculators.Concat(calculators)
                        c.Item1.PerformClick()
                        Assert.False(menu.Visible)
                        ' The menu is hidden at this point, so the only visible form must be the
                        ' calculator just opened.
                        Dim calculator = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Visible)
                        Assert.IsType(c.Item2, calculator)
                        ' Single fails the test if the calculator has no OK button or more than
                        ' one.
                        calculator.Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
                        Assert.True(menu.Visible)
                        Assert.False(calculator.Visible)
                    Next
                Catch ex As Exception
                    ' Captured rather than thrown, so the failure does not escape into the message
                    ' loop.
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    ' Closing the menu ends Run even after a failure, so the test cannot hang on
                    ' an open loop.
                    menu.Close()
                End Try
            End Sub
        timer.Start()
        ' Returns only once the main form, the menu, is closed.
        Try
            ' Blocks this thread until the loop ends; the timer fires from inside it.
            Global.WindowsApplication1.My.MyProject.Application.Run(New String() {})
        Finally
            timer.Dispose()
        End Try
        ' Rethrown only after the loop has ended and the timer is disposed.
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    <Fact>
    Sub ChemicalDosing_AcidsLowerAndAlkalisRaisePHAndAlkalinity()
        Using f As New pHAlk()
            f.Show()
            ' Each case is a dosing radio button, the chemical name the label must end with, and
            ' the expected direction of change: -1 for acids, 1 for alkalis.
            For Each c In {(f.rdbAL, "Al3+", -1), (f.rdbFe, "Fe3+", -1), (f.rdbH2SO4, "H2SO4", -1), (f.rdbCl2, "Cl2", -1),
                           (f.rdbNaOH, "NaOH", 1), (f.rdbNA2CO3, "Na2CO3", 1), (f.rdbNaHCO3, "NaHCO3", 1)}
                c.Item1.Checked = True
                f.Calc1.PerformClick()
                Assert.EndsWith("post-dosing with " & c.Item2, f.lblPostDose.Text)
                ' The comparison points 7 and 200 stand for the default water's pH and alkalinity,
                ' so the sign shows whether the dose lowered or raised them.
                Assert.Equal(c.Item3, Math.Sign(CDbl(f.PostpH.Text) - 7))
                Assert.Equal(c.Item3, Math.Sign(CDbl(f.PostAlk.Text) - 200))
            Next
            ' 5 mg/l of NaHCO3 adds 5 * 0.0000119 eq/l, 2.975 mg/l as CaCO3.
            Assert.Equal("203.0", f.PostAlk.Text)

            f.rdbCaOH2.Checked = True
            ' The Ca(OH)2 dose asks for hardness, so the reply 150 is typed into that prompt; the
            ' shown texts come back in order, prompt first, then the saturation message.
            Dim shown = Answer(Sub() f.Calc1.PerformClick(), "150")
            Assert.Contains("Enter water hardness (mg/l CaCO3)", shown(0))
            Assert.StartsWith("the saturation pH is", shown(1))
            Assert.True(CDbl(f.PostpH.Text) > 7)
            ' The Ca(OH)2 run is expected to leave its report on the clipboard without the copy
            ' button being clicked.
            Dim report = Clipboard.GetText()
            Assert.StartsWith("Parameter values post-dosing with Ca(OH)2" & vbCr, report)
            ' Report lines are separated by vbCr, and a label is divided from its value by a tab.
            Assert.Contains("POST-DOSE VALUES:" & vbCr & "pH   " & vbTab & f.PostpH.Text & vbCr, report)
        End Using
    End Sub

    <Fact>
    Sub ChemicalDosing_RejectsBadInputAndKeepsResults()
        Using f As New pHAlk()
            f.Show()
            ' A first good run fills the result boxes, so each rejection can be checked against a
            ' real earlier value.
            f.Calc1.PerformClick()
            ' AssertRejects puts the good value back after each check, so every line changes one
            ' field from the default water.
            AssertRejects(f.Calc1, f.PreConduct, "0", "Enter positive value for conductivity", f.PostpH)
            AssertRejects(f.Calc1, f.Dose, "", "Enter positive Dose value", f.PostpH)
            AssertRejects(f.Calc1, f.PrepH, "15", "pH value must be in range 0 to 14", f.PostpH)
            AssertRejects(f.Calc1, f.PreAlk, "none", "Enter positive value for alkalinity", f.PostpH)
            AssertRejects(f.Calc1, f.Temp, "0", "Enter positive Temp value", f.PostpH)
            ' Zero and 60 test the two bounds separately, each with its own message.
            AssertRejects(f.Calc1, f.Temp, "60", "Temp value must be in range 1-50 deg C", f.PostpH)
            ' At pH 12.5 the hydroxide alone is more than 200 mg/l of alkalinity.
            AssertRejects(f.Calc1, f.PrepH, "12.5", "INSUFFICIENT ALKALINITY", f.PostpH)
            ' Cancel, like a blank or non-numeric hardness, gives no number.
            f.rdbCaOH2.Checked = True
            Dim before = f.PostpH.Text
            ' A blank reply to the hardness prompt; Last takes the rejection message that follows
            ' the prompt.
            Assert.Equal("Enter positive hardness value", Answer(Sub() f.Calc1.PerformClick(), "").Last())
            Assert.Equal(before, f.PostpH.Text)
        End Using
    End Sub

    <Fact>
    Sub LangelierIndex_CorrosiveWaterGetsANegativeIndexAndBothStabilisingDoses()
        Using f As New Lindex()
            f.Show()
            f.btnCalc.PerformClick()
            ' The default water gives an index of -0.50 and both stabilising doses.
            Assert.Equal("-0.50", f.LanInd.Text)
            Assert.Equal("21.0", f.Lime.Text)
            Assert.Equal("24.0", f.NaOH.Text)
            f.btnCopy.PerformClick()
            Assert.Contains("Langelier Index   " & vbTab & "-0.50" & vbCr & "Stabilising Ca(OH)2 dose (mg/l)" & vbTab & "21.0" & vbCr &
                            "Stabilising NaOH dose (mg/l)" & vbTab & "24.0", Clipboard.GetText())
            ' In a soft water NaOH, which adds no calcium, cannot reach saturation, but lime can.
            f.PreAlk.Text = "5" : f.PreCa.Text = "5" : f.PreConduct.Text = "100"
            ' Exactly one message is expected, and no reply is needed.
            Assert.Equal({"NaOH alone cannot stabilise this water"}, Answer(Sub() f.btnCalc.PerformClick()))
            ' The lime dose is still given while the NaOH box is left empty.
            Assert.Equal({"-3.70", "7.0", ""}, {f.LanInd.Text, f.Lime.Text, f.NaOH.Text})
        End Using
    End Sub

    <Fact>
    Sub LangelierIndex_NonCorrosiveWaterGetsAPositiveIndexAndNoDoses()
        Using f As New Lindex()
            f.Show()
            ' The default run comes first, so the later empty boxes show that a positive index
            ' clears doses shown earlier.
            f.btnCalc.PerformClick()
            f.PrepH.Text = "8.20"
            f.btnCalc.PerformClick()
            Assert.True(CDbl(f.LanInd.Text) > 0)
            ' No stabilising dose is shown when the index is positive.
            Assert.Equal("", f.Lime.Text)
            Assert.Equal("", f.NaOH.Text)
        End Using
    End Sub

    <Fact>
    Sub LangelierIndex_RejectsBadInputAndKeepsResults()
        Using f As New Lindex()
            f.Show()
            f.btnCalc.PerformClick()
            AssertRejects(f.btnCalc, f.PreConduct, "", "Enter positive value for conductivity", f.LanInd)
            AssertRejects(f.btnCalc, f.PrepH, "0", "pH value must be in range 0 to 14", f.LanInd)
            AssertRejects(f.btnCalc, f.PreAlk, "-5", "Enter positive value for alkalinity", f.LanInd)
            AssertRejects(f.btnCalc, f.Temp, "-1", "Enter positive Temp value", f.Lime)
            AssertRejects(f.btnCalc, f.Temp, "51", "Temp value must be in range 1-50 deg C", f.Lime)
            AssertRejects(f.btnCalc, f.PreCa, "0", "Enter positive hardness value", f.LanInd)
            AssertRejects(f.btnCalc, f.PrepH, "12.5", "INSUFFICIENT ALKALINITY", f.LanInd)
        End Using
    End Sub

    <Fact>
    Sub Softening_NaOHAndLimeDosesReachTheTargetHardness()
        Using f As New Soft()
            f.Show()
            f.btnCalc.PerformClick()
            ' Arrays are compared element by element, so all four boxes are checked at once.
            Assert.Equal({"84.00", "7.88", "183.81", "Selected alkali: NaOH"}, {f.txtAlkali.Text, f.TxtPostpH.Text, f.TxtPostAlk.Text, f.heading.Text})
            ' Switching the alkali alone changes dose, pH and alkalinity; the other inputs stay at
            ' their defaults.
            f.rdbCaOH2.Checked = True
            f.btnCalc.PerformClick()
            Assert.Equal({"162.00", "8.24", "80.21", "Selected alkali: Ca(OH)2"}, {f.txtAlkali.Text, f.TxtPostpH.Text, f.TxtPostAlk.Text, f.heading.Text})
            f.btnCopy.PerformClick()
            Assert.Contains("Selected alkali: Ca(OH)2" & vbCr & "Alkali dose (mg/l)" & vbTab & "162.00" & vbCr, Clipboard.GetText())
            ' Nothing precipitates below saturation, so even a target above the raw hardness takes
            ' the dose that brings the water to saturation, less for lime, which brings calcium.
            f.txtPostCa.Text = "250"
            ' With the lime radio button still checked, this first run is the Ca(OH)2 case.
            f.btnCalc.PerformClick()
            Assert.Equal({"21.00", "7.39"}, {f.txtAlkali.Text, f.TxtPostpH.Text})
            ' The same target of 250 with NaOH needs 24.00 against 21.00 for lime.
            f.RdbNaOH.Checked = True
            f.btnCalc.PerformClick()
            Assert.Equal({"24.00", "7.44"}, {f.txtAlkali.Text, f.TxtPostpH.Text})
        End Using
    End Sub

    <Fact>
    Sub Softening_RejectsBadInputAndKeepsResults()
        Using f As New Soft()
            f.Show()
            f.btnCalc.PerformClick()
            AssertRejects(f.btnCalc, f.PreConduct, "0", "Enter positive value for conductivity", f.txtAlkali)
            AssertRejects(f.btnCalc, f.PrepH, "14.5", "pH value must be in range 0 to 14", f.txtAlkali)
            AssertRejects(f.btnCalc, f.PreAlk, "0", "Enter positive value for alkalinity", f.txtAlkali)
            AssertRejects(f.btnCalc, f.txtPreCa, "", "Enter positive hardness value", f.txtAlkali)
            AssertRejects(f.btnCalc, f.txtPostCa, "0", "Enter positive hardness value", f.txtAlkali)
            AssertRejects(f.btnCalc, f.Temp, "0", "Enter positive Temp value", f.txtAlkali)
            AssertRejects(f.btnCalc, f.Temp, "60", "Temp value must be in range 1-50 deg C", f.txtAlkali)
            ' After all the rejections the results still match the first run, which shows that
            ' each bad value was put back.
            Assert.Equal({"84.00", "7.88", "183.81"}, {f.txtAlkali.Text, f.TxtPostpH.Text, f.TxtPostAlk.Text})
            ' Taking 220 down to 100 mg/l of hardness would use up a 40 mg/l alkalinity.
            AssertRejects(f.btnCalc, f.PreAlk, "40", "INSUFFICIENT ALKALINITY", f.txtAlkali)
        End Using
    End Sub

    <Fact>
    Sub CO2Stripping_StrippingToATargetRaisesPH()
        Using f As New frmCO2()
            f.Show()
            ' The first button works out the existing CO2 and its saturation value; the second
            ' needs a target between them.
            f.btnCalc1.PerformClick()
            Assert.Equal({"44.15", "0.77"}, {f.txtPreCO2.Text, f.TxtCO2Sat.Text})
            f.txtPostCO2.Text = "20"
            f.btnCalc2.PerformClick()
            Assert.Equal({"7.34", "-0.15"}, {f.txtPostpH.Text, f.txtPostLI.Text})
            f.btnCopy.PerformClick()
            Assert.Contains("Post-stripping CO2 conc. (mg/l)" & vbTab & "20" & vbCr & "Post-stripping pH" & vbTab & "7.34" & vbCr &
                            "Post-stripping Langelier Index" & vbTab & "-0.15", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Sub CO2Stripping_RejectsBadInputAndATargetOutsideSaturationToCurrent()
        Using f As New frmCO2()
            f.Show()
            f.btnCalc1.PerformClick()
            AssertRejects(f.btnCalc1, f.txtPreConduct, "0", "Enter positive value for conductivity", f.txtPreCO2)
            AssertRejects(f.btnCalc1, f.txtPrepH, "-7", "pH value must be in range 0 to 14", f.txtPreCO2)
            AssertRejects(f.btnCalc1, f.txtPreAlk, "", "Enter positive value for alkalinity", f.txtPreCO2)
            AssertRejects(f.btnCalc1, f.txtPreCa, "0", "Enter positive hardness value", f.txtPreCO2)
            AssertRejects(f.btnCalc1, f.txtTemp, "0", "Enter positive Temp value", f.txtPreCO2)
            AssertRejects(f.btnCalc1, f.txtTemp, "55", "Temp value must be in range 1-50 deg C", f.txtPreCO2)
            AssertRejects(f.btnCalc1, f.txtPrepH, "12.5", "INSUFFICIENT ALKALINITY", f.txtPreCO2)
            ' A valid target run first gives the post-stripping pH box a value to keep.
            f.txtPostCO2.Text = "20"
            f.btnCalc2.PerformClick()
            ' 0.5 is below the saturation value of 0.77 from the default water.
            AssertRejects(f.btnCalc2, f.txtPostCO2, "0.5", "Target CO2 must exceed saturation value", f.txtPostpH)
            ' 50 is above the existing 44.15.
            AssertRejects(f.btnCalc2, f.txtPostCO2, "50", "Target CO2 must be less than existing value", f.txtPostpH)
            ' The second button also checks the raw water fields, so a bad pH is caught here too.
            AssertRejects(f.btnCalc2, f.txtPrepH, "12.5", "INSUFFICIENT ALKALINITY", f.txtPostpH)
        End Using
    End Sub

    <Fact>
    Sub Blending_BlendTakesTheRatioWeightedMeansAndItsIndex()
        Using f As New frmBlend()
            f.Show()
            ' Water A and water B differ in every field, so a weighted mean can be told apart from
            ' a plain mean.
            f.txtpHA.Text = "8.00" : f.txtAlkA.Text = "100" : f.txtCaA.Text = "100" : f.txtConductA.Text = "200" : f.txtTempA.Text = "5"
            f.TxtpHB.Text = "7.00" : f.TxtAlkB.Text = "200" : f.TxtCaB.Text = "300" : f.TxtConductB.Text = "600" : f.TxtTempB.Text = "25"
            f.TxtBR.Text = "3"
            ' For example, alkalinity (3 * 100 + 200) / 4 = 125 and temperature (3 * 5 + 25) / 4 =
            ' 10.
            f.btnCalcBW.PerformClick()
            ' Three parts of A to one of B: (3 * A + B) / 4.
            Assert.Equal({"125.00", "150.00", "300.00", "10.00"}, {f.TxtAlk.Text, f.TxtCa.Text, f.TxtConduct.Text, f.TxtTemp.Text})
            ' pH is only bounded by the two waters, not checked against a weighted mean.
            Assert.InRange(CDbl(f.TxtpH.Text), 7.0, 8.0)
            Assert.True(CDbl(f.Txtli.Text) < 0)
            f.btnCopy.PerformClick()
            Assert.Contains("Blend ratio (A/B) = 3" & vbCr, Clipboard.GetText())
            ' Three tabs separate this label from its value in the copied report.
            Assert.Contains("Langelier Index" & vbTab & vbTab & vbTab & f.Txtli.Text, Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Sub Blending_BlendPHLiesBetweenTheWatersWhicheverIsHigher()
        Using f As New frmBlend()
            f.Show()
            ' A ratio of 1 mixes equal parts of A and B.
            f.TxtBR.Text = "1"
            ' The pair is also given in reversed order, and once as equal values, so that it makes
            ' no difference which water has the higher pH.
            For Each c In {("8.00", "7.00"), ("7.00", "8.00"), ("7.50", "7.50")}
                f.txtpHA.Text = c.Item1
                f.TxtpHB.Text = c.Item2
                f.btnCalcBW.PerformClick()
                Assert.InRange(CDbl(f.TxtpH.Text), Math.Min(CDbl(c.Item1), CDbl(c.Item2)), Math.Max(CDbl(c.Item1), CDbl(c.Item2)))
            Next
            ' Equal waters blend to themselves, and their index is that of either water.
            Assert.Equal("7.50", f.TxtpH.Text)
            Dim same = f.Txtli.Text
            ' A ratio of 0 is accepted here; with equal waters any ratio gives the same index.
            f.TxtBR.Text = "0"
            f.btnCalcBW.PerformClick()
            Assert.Equal(same, f.Txtli.Text)
        End Using
    End Sub

    <Fact>
    Sub Blending_RejectsBadInputAndABlankRatio()
        Using f As New frmBlend()
            f.Show()
            f.TxtBR.Text = "1"
            f.btnCalcBW.PerformClick()
            ' Each tuple holds one water's five input boxes, in the order checked below.
            For Each water In {(f.txtConductA, f.txtpHA, f.txtAlkA, f.txtCaA, f.txtTempA), (f.TxtConductB, f.TxtpHB, f.TxtAlkB, f.TxtCaB, f.TxtTempB)}
                AssertRejects(f.btnCalcBW, water.Item1, "0", "Enter positive value for conductivity", f.TxtpH)
                AssertRejects(f.btnCalcBW, water.Item2, "15", "pH value must be in range 0 to 14", f.TxtpH)
                AssertRejects(f.btnCalcBW, water.Item3, "", "Enter positive value for alkalinity", f.TxtpH)
                AssertRejects(f.btnCalcBW, water.Item4, "0", "Enter positive hardness value", f.TxtpH)
                ' The blend form gives its own temperature message, which differs from the other
                ' calculators' range text.
                AssertRejects(f.btnCalcBW, water.Item5, "51", "Enter Temp in range 2-50 deg C", f.TxtpH)
                ' Rejected as insufficient alkalinity, not as an out-of-range pH.
                AssertRejects(f.btnCalcBW, water.Item2, "12.5", "INSUFFICIENT ALKALINITY", f.TxtpH)
            Next
            ' Both a blank ratio and a negative ratio give the same message.
            AssertRejects(f.btnCalcBW, f.TxtBR, "", "Enter positive blending ratio value", f.TxtpH)
            AssertRejects(f.btnCalcBW, f.TxtBR, "-1", "Enter positive blending ratio value", f.TxtpH)
        End Using
    End Sub

End Class
