Imports System.IO
Imports LanneVio.Module3
Imports LanneVio.Module4

''' <summary>The economical calculation, Form8 with Form9, and the rules of Module4.</summary>
<Collection("LanneVio")>
Public Class CalculationTests

    ''' <summary>Form11's button 1: Form8 shows, started, with Form9 loaded behind it.</summary>
    Private Function Calculation() As LanneVio.Form8
        ' Shared forms carry state between tests, so Menu first brings back the main form in
        ' English and hides the others, then the form's first command button opens the calculation
        ' form.
        App.Menu()
        App.Forms.Form11._Command1_1.PerformClick()
        Return App.Forms.Form8
    End Function

    ''' <summary>
    ''' Selects by the text of the combo's inner list, which must be its one ListBox or Single
    ''' throws; an item that is not in the list gives IndexOf -1, and that clears the selection.
    ''' </summary>
    Private Sub Choose(ByVal combo As ctlGraphicCombo.ctlGraphicCombo, ByVal item As String)
        Dim list As ListBox = combo.Controls.OfType(Of ListBox)().Single()
        list.SelectedIndex = list.Items.IndexOf(item)
    End Sub

    <Fact>
    Public Sub Inputs_GiveTheYearlyCostsAndPayback()
        Dim form8 = Calculation()
        Choose(form8.ctlFrequency, "220V 60Hz")
        Choose(form8.ctlModel(0), "LV-800")
        Choose(form8.ctlModel(1), form8.ctlModel(1).pList(1))
        Type(form8.Text1(12), "10")
        Assert.Equal("LV-800", G_Cal_Model)
        Assert.Equal("60", G_Cal_Hz)
        ' The 10 is the value typed into Text1(12), and adding 0.5 before Fix rounds half up to a
        ' whole amount, as the payback form's label shows it.
        Dim saving = Fix(10 * Outp_Heating.Recoverd / Inp_Heating.Cop * Outp_Heating.OP_Time + 0.5)
        Assert.True(saving > 0)
        Assert.Equal(saving.ToString("#,##0.00"), App.Forms.Form9.Label5(0).Text)
        Assert.Equal(CStr(Outp_Heating.Recoverd), App.Forms.Form9.Label3(0).Text)
        Assert.Equal(Fix(G_Cal_EleCost).ToString("#,##0.00"), App.Forms.Form9.Label6(0).Text)
        Assert.NotEqual("", form8.Label3(20).Text)
    End Sub

    <Fact>
    Public Sub InputCheck_HoldsValuesWithinTheirLimits()
        Dim form8 = Calculation()
        ' Each input is held to its limits: 150 becomes 100, -60 becomes -40, and an empty entry
        ' becomes 1.5, which also reaches Inp_Heating.Cop.
        Type(form8.Text1(4), "150")
        Assert.Equal("100", form8.Text1(4).Text)
        Type(form8.Text1(2), "-60")
        Assert.Equal("-40", form8.Text1(2).Text)
        Type(form8.Text1(14), "")
        Assert.Equal("1.5", form8.Text1(14).Text)
        Assert.Equal(1.5, Inp_Heating.Cop)
        ' Ordinary values go in again so that later tests on these shared forms don't start from
        ' the clamped ones.
        Type(form8.Text1(4), "50")
        Type(form8.Text1(2), "20")
        Type(form8.Text1(14), "2")
    End Sub

    <Fact>
    Public Sub Bonus_LowersTheUnitsLineInThePaybackChart()
        Dim form8 = Calculation()
        Choose(form8.ctlFrequency, "230V 50Hz")
        Choose(form8.ctlModel(0), "LV-250")
        EnterPrice(form8, "3000")
        Dim form9 = App.Forms.Form9
        Assert.InRange(G_Cal_PaybackYear, 1, 30)
        ' The chart is compared pixel by pixel, because the bonus shows only in the drawn picture.
        Dim before = Pixels(form9.Picture1.Image)
        form9.Text1.Text = "2000"
        form9.Check1.Checked = True
        Assert.Equal(2000D, G_Cal_Bonus)
        Assert.NotEqual(before, Pixels(form9.Picture1.Image))
        ' The bonus is cleared again so the payback of other tests is not lowered by it.
        form9.Check1.Checked = False
        form9.Text1.Text = "0"
    End Sub

    <Fact>
    Public Sub Buttons_ShowPaybackAndSwitchToSelectionAndBack()
        Dim form8 = Calculation()
        Press(form8.ctlGraphicButton1(3).Controls(0))
        Assert.True(App.Forms.Form9.Visible)
        Press(form8.ctlGraphicButton1(2).Controls(0))
        Assert.True(App.Forms.Form2.Visible)
        Assert.False(form8.Visible)
        Press(App.Forms.Form2.ctlGraphicButton1(2).Controls(0))
        Assert.True(form8.Visible)
        Assert.False(App.Forms.Form2.Visible)
        ' Back to the menu, since this test leaves the selection switch behind.
        App.Menu()
    End Sub

    <Fact>
    Public Sub FileMenu_SavesOpensAndStartsANewCalculation()
        Dim form8 = Calculation()
        Dim file = Path.Combine(Path.GetTempPath(), "calc-test")
        Choose(form8.ctlModel(0), "LV-500")
        Dim notch = form8.ctlModel(1).pList(2)
        Choose(form8.ctlModel(1), notch)
        Type(form8.Text1(6), "12")
        ' The file dialogs take their path from this variable, so Save As writes to the temporary
        ' path with ".cal" added.
        Environment.SetEnvironmentVariable("LANNEVIO_FILE_DIALOG_PATH", file)
        Try
            form8.Saveas.PerformClick()
            Assert.True(IO.File.Exists(file & ".cal"))
            form8.New_Renamed.PerformClick()
            Assert.Equal("10", form8.Text1(6).Text)
            ' Another model is chosen before Open, so the later asserts prove the values came from
            ' the file.
            Choose(form8.ctlModel(0), "LV-250")
            Environment.SetEnvironmentVariable("LANNEVIO_FILE_DIALOG_PATH", file & ".cal")
            form8.Open.PerformClick()
            Assert.Equal("12", form8.Text1(6).Text)
            Assert.Equal("LV-500", form8.ctlModel(0).pText)
            Assert.Equal(notch, G_Cal_Notch)
            Assert.Equal(12S, Inp_Heating.Hour_Day)
            Type(form8.Text1(6), "14")
            ' Deleting the file first shows that Save writes it again.
            IO.File.Delete(file & ".cal")
            form8.Save.PerformClick()
            Assert.True(IO.File.Exists(file & ".cal"))
        Finally
            ' In Finally the variable is cleared and the file removed, even when an assert fails,
            ' so no later dialog reads this path.
            Environment.SetEnvironmentVariable("LANNEVIO_FILE_DIALOG_PATH", Nothing)
            IO.File.Delete(file & ".cal")
        End Try
    End Sub

    ''' <summary>The Price menu: the first model (LV-250) gets its price, and OK keeps it.</summary>
    Private Sub EnterPrice(ByVal form8 As LanneVio.Form8, ByVal price As String)
        Dim form7 = App.Forms.Form7
        ' The Price menu opens a modal window, so the price is typed and confirmed from inside
        ' Modal's answer.
        App.Modal(Sub() form8.Price.PerformClick(), Sub(f)
                                                        Type(form7.Text1(0), price)
                                                        form7.Command1(0).PerformClick()
                                                    End Sub)
    End Sub

    ''' <summary>Each combo's drop-down button lies within it once the form is shown (the form's
    ''' AutoScale moves the combo's own children no more), and a press on it opens the list.</summary>
    <Fact>
    Public Sub Combos_OpenFromTheButtonAtTheirRightEnd()
        Dim form8 = Calculation()
        For Each combo In {form8.ctlFrequency, form8.ctlModel(0), form8.ctlModel(1)}
            Dim button As PictureBox = combo.Controls.OfType(Of PictureBox)().Single()
            ' The button's right edge must meet the combo's client width, so it sits at the right
            ' end after scaling.
            Assert.Equal(combo.ClientSize.Width, button.Right)
            Dim closed = combo.Height
            Press(button)
            Assert.True(combo.Height > closed, combo.Name & " did not open")
            ' The list is closed again so the next combo is measured in its closed height.
            combo.mCloseList()
        Next
    End Sub

    <Fact>
    Public Sub UnitsAndPriceMenus_OpenTheirWindows()
        Dim form8 = Calculation()
        ' The Units dialog is closed without a choice, which only proves that it opens.
        App.Modal(Sub() form8.Units.PerformClick(), Sub(f) f.Close())
        Choose(form8.ctlModel(0), "LV-250")
        EnterPrice(form8, "3000")
        Assert.Equal(3000D, G_Cal_Price)
        Assert.Equal(3000D.ToString("#,##0.00"), App.Forms.Form9.Label7(1).Text)
    End Sub

    ''' <summary>The Units menu: the option is chosen and OK ends the dialog.</summary>
    Private Sub Units(ByVal choice As RadioButton)
        App.Modal(Sub() App.Forms.Form8.Units.PerformClick(), Sub(f)
                                                                   choice.Checked = True
                                                                   App.Forms.Form4.Command1.PerformClick()
                                                               End Sub)
    End Sub

    <Fact>
    Public Sub PrintButton_FillsTheCalculationReportInTheChosenUnits()
        Dim form8 = Calculation()
        Dim form4 = App.Forms.Form4
        ' The second unit option is chosen, and the outdoor entry is read while the form shows
        ' those units.
        Units(form4.Option1(1))
        Dim outdoor = form8.Text1(16).Text
        Dim report As String
        Try
            ' Only the console output from the press is kept, and the filled cells come out as
            ' lines such as "!R8C2=…", row then column.
            report = App.Printed(Sub() Press(form8.ctlGraphicButton1(0).Controls(0)))
        Finally
            ' The first unit option is put back even on failure, so later tests read values in
            ' their usual units.
            Units(form4.Option1(0))
        End Try
        Assert.Contains("!R8C2=" & G_Cal_Model & " x 1 unit", report)
        Assert.Contains("!R15C2=" & form8.Label13(1).Text & "(°F)", report)
        ' The line break after the value shows that nothing follows it on that cell's line.
        Assert.Contains("!R15C3=" & outdoor & Environment.NewLine, report)
        Assert.Contains("!R16C6=" & form8.Label13(6).Text & "(%)", report)
    End Sub

    <Fact>
    Public Sub DatasheetAndHelp_OpenThePdfWithTheRegisteredViewer()
        Dim form8 = Calculation()
        ' The wait ends once two paths are recorded: first the model's datasheet, named by model
        ' and frequency, then the help.
        Dim lines = App.ViewedPdfs(2, Sub()
                                          Press(form8.ctlGraphicButton1(1).Controls(0))
                                          form8.Economical_Calculation_Help.PerformClick()
                                      End Sub)
        Assert.EndsWith(G_Cal_Model & "_" & G_Cal_Hz & ".PDF", lines(0))
        Assert.EndsWith("Calculation.PDF", lines(1))
    End Sub

    ' The rules of Module4 that the payback rests on.

    Private Sub Costs(ByVal price As Decimal, ByVal cost As Decimal, ByVal conventional As Decimal)
        ' The unit's cost goes into both G_Cal_EleCost and G_Cal_EleCost1, while the conventional
        ' cost goes into G_Cal_EleCost2, and the extra price parts start at zero.
        G_Cal_Price = price : G_Cal_Price1 = 0 : G_Cal_Price2 = 0
        G_Cal_EleCost = cost : G_Cal_EleCost1 = cost : G_Cal_EleCost2 = conventional
    End Sub

    <Fact>
    Public Sub PaybackCal_FindsTheFirstYearTheUnitCostsLessOrGivesUp()
        Costs(300000D, 10000D, 60000D)
        G_Cal_Price2 = 100000D
        Payback_Cal()
        Assert.Equal(5, G_Cal_PaybackYear)
        Costs(300000D, 60000D, 10000D)
        Payback_Cal()
        ' When the unit costs more each year than the conventional one, Payback_Cal is expected to
        ' give 31, one past the chart's 30 years.
        Assert.Equal(31, G_Cal_PaybackYear)
        Costs(300000D, 0D, 10000D)
        ' A leftover year of 7 is set first, so the test shows the result is worked out again
        ' rather than kept.
        G_Cal_PaybackYear = 7
        Payback_Cal()
        Assert.Equal(31, G_Cal_PaybackYear)
    End Sub

    <Fact>
    Public Sub RealAirVolume_FollowsTheCurveAndStopsAtZeroOrAboveHighPressure()
        ' The first unit's data is put back in Finally, so other tests see the values they had.
        Dim unit = Unit_Data(0)
        Try
            Unit_Data(0).QuoramA = 0 : Unit_Data(0).QuoramB = 0 : Unit_Data(0).QuoramC = 0
            Unit_Data(0).QuoramD = -2 : Unit_Data(0).QuoramE = 300
            Unit_Data(0).Bunrui = "1" : Unit_Data(0).HighPressure = 120
            G_Cal_SSP = 50
            ' With only D and E set, the expected volumes equal -2 × SSP + 300: 50 gives 200, 130
            ' gives 40, and 200 would give -100, which is held at 0.
            Assert.Equal(200.0, Real_air_Volume(0S))
            G_Cal_SSP = 200
            Unit_Data(0).Bunrui = "0"
            Assert.Equal(0.0, Real_air_Volume(0S))
            G_Cal_SSP = 130
            Assert.Equal(40.0, Real_air_Volume(0S))
            Unit_Data(0).Bunrui = "1"
            ' Bunrui "1" returns 0 once SSP (130) is above HighPressure (120), while Bunrui "0"
            ' still gave 40.
            Assert.Equal(0.0, Real_air_Volume(0S))
        Finally
            Unit_Data(0) = unit
        End Try
    End Sub

End Class
