Imports System.IO
Imports LanneVio

''' <summary>Form2, the selection window that Form11's button 0 opens.</summary>
<Collection("LanneVio")>
Public Class SelectionTests

    Private ReadOnly Property F2 As Form2
        Get
            Return App.Forms.Form2
        End Get
    End Property

    ''' <summary>Opens the selection as a user does, with the total supply air typed in.</summary>
    Private Sub OpenSelection(Optional ByVal airflow As String = "400")
        App.Menu()
        App.Forms.Form11._Command1_0.PerformClick()
        F2.optRoomConditions(1).Checked = True
        Enter(6, airflow)
    End Sub

    ''' <summary>Types a value in Text1(index) and leaves the box.</summary>
    Private Sub Enter(ByVal index As Integer, ByVal value As String)
        ' Ui.Type sets the text and then raises Leave, so the box's Leave handler runs as after a
        ' user's edit.
        Ui.Type(F2.Text1(index), value)
    End Sub

    <Fact>
    Public Sub Conditions_ListTheUnitsThatFit_AndAPickShowsItsResults()
        OpenSelection("400")
        Dim fits = F2.List1.Items.Cast(Of String)().ToList()
        Assert.NotEmpty(fits)
        F2.List1.SelectedIndex = fits.Count - 1
        Assert.StartsWith(Module1.G_Sele_Model, fits.Last())
        Assert.True(CDbl(F2.Label23(0).Text) > 0, "temperature efficiency of the pick")
        Enter(6, "30000")
        Assert.DoesNotContain(fits.Last(), F2.List1.Items.Cast(Of String)())
        ' A demand of 54 or less lists a small unit (class 0, notch 2) as one unit.
        Dim r = Array.FindIndex(Module3.Unit_Data, Function(u) u.CheckFG AndAlso u.Hz = Module1.Def_Hz AndAlso u.PowerSupplyV = CDbl(Module1.Def_PowerSupply))
        Dim unit = Module3.Unit_Data(r)
        Try
            ' The record is changed in place for this test only and put back from unit in Finally,
            ' so later tests see the unit data as it was.
            Module3.Unit_Data(r).Bunrui = "0" : Module3.Unit_Data(r).Notch = "2"
            Enter(6, "50")
            ' 50 is at most 54, so the entry expected is the model, " x 1unit , " and the notch
            ' name in quotes.
            Assert.Contains(F2.List1.Items.Cast(Of String)(), Function(s) s.StartsWith(unit.Model & " x 1unit , """ & unit.NotchName & """"))
        Finally
            Module3.Unit_Data(r) = unit
        End Try
    End Sub

    <Fact>
    Public Sub InputCheck_BringsAValueBackToTheNearestLimit()
        OpenSelection()
        ' Each value lies outside its box's range and comes back to the nearer limit: 80 to 50 for
        ' Text1(13), 150 to 100 for Text1(14), -5 to 0 for Text1(8).
        Enter(13, "80")
        Assert.Equal("50", F2.Text1(13).Text)
        Enter(14, "150")
        Assert.Equal("100", F2.Text1(14).Text)
        Enter(8, "-5")
        Assert.Equal("0", F2.Text1(8).Text)
    End Sub

    <Fact>
    Public Sub ChartButton_PlotsThePick_AndEconomicalButtonSwitches()
        OpenSelection()
        Ui.Press(F2.ctlGraphicButton1(3).Controls(0))
        Assert.True(App.Forms.Form3.Visible)
        ' The chart is kept as Base64 PNG text, so any pixel changed by the new pick and outdoor
        ' value makes the two strings differ.
        Dim before = Ui.Pixels(App.Forms.Form3.Picture1.Image)
        F2.List1.SelectedIndex = F2.List1.Items.Count - 1
        Enter(13, "-10")
        Assert.NotEqual(before, Ui.Pixels(App.Forms.Form3.Picture1.Image))
        Ui.Press(F2.ctlGraphicButton1(2).Controls(0))
        Assert.True(App.Forms.Form8.Visible)
    End Sub

    <Fact>
    Public Sub ModelsMenu_TheChoiceLimitsTheList()
        OpenSelection()
        Dim first = Module1.G_Sele_Model
        App.Modal(Sub() F2.Models.PerformClick(),
              Sub(f)
                  Dim f1 = App.Forms.Form1
                  ' ShowsText reads the screen, so it fails when another window or control covers
                  ' the label, not only when the label is empty.
                  Assert.True(Ui.ShowsText(f1.Label23(1)), "the model names are covered")
                  f1.Check2(0).CheckState = CheckState.Unchecked
                  For i = 1 To 8
                      ' Labels 1 to 8 are compared with model names. Only the check box of the
                      ' model picked first is cleared, after box 0.
                      If f1.Label23(i).Text = first Then f1.Check2(i).CheckState = CheckState.Unchecked
                  Next
                  f1.Command1.PerformClick()
              End Sub)
        Assert.NotEmpty(F2.List1.Items)
        ' The trailing space limits the check to entries of that model, so a longer name that
        ' begins with it does not match.
        Assert.DoesNotContain(F2.List1.Items.Cast(Of String)(), Function(s) s.StartsWith(first & " "))
    End Sub

    <Fact>
    Public Sub UnitsMenu_SwitchesTheDisplayUnits_AndTheValuesFollow()
        OpenSelection()
        Enter(0, "20")
        App.Modal(Sub() F2.Units.PerformClick(), Sub(f)
                                                  App.Forms.Form4.Option1(1).Checked = True
                                                  App.Forms.Form4.Command1.PerformClick()
                                              End Sub)
        ' 20 °C in Fahrenheit is 20 × 9 / 5 + 32 = 68.
        Assert.Equal("68", F2.Text1(0).Text)
        ' 0 °F is below -9.9 °C, so the required pre-heater needs some wattage.
        Dim outdoor = F2.Text1(13).Text
        F2.optPreHeater(0).Checked = True
        F2.optInletHeater(0).Checked = True
        Enter(13, "0")
        Enter(12, "0")
        ' 0 °F is about -17.8 °C, below -9.9 °C. With both heaters on, the typed wattage of 0 must
        ' come back as a positive value.
        Assert.True(CDbl(F2.Text1(12).Text) > 0, "no heater wattage at 0 °F")
        F2.optInletHeater(1).Checked = True
        Enter(13, outdoor)
        Dim humidity = F2.Label16(1).Text
        App.Modal(Sub() F2.Units.PerformClick(), Sub(f)
                                                  App.Forms.Form4.Option4(1).Checked = True
                                                  Assert.Equal("(kcal/kg)", F2.Label6(3).Text)
                                                  App.Forms.Form4.Option4(2).Checked = True
                                                  ' Option4(1) labels Label6(3) in kcal/kg, while
                                                  ' Option4(2) must leave Label16(1) as it was read
                                                  ' before the dialog.
                                                  Assert.Equal(humidity, F2.Label16(1).Text)
                                                  App.Forms.Form4.Option4(0).Checked = True
                                                  App.Forms.Form4.Option1(0).Checked = True
                                                  App.Forms.Form4.Command1.PerformClick()
                                              End Sub)
        Assert.Equal("20", F2.Text1(0).Text)
    End Sub

    <Fact>
    Public Sub PriceMenu_SavesThePrices_AndTheNextStartReadsThem()
        OpenSelection()
        App.Modal(Sub() F2.Price.PerformClick(), Sub(f)
                                                  Dim f7 = App.Forms.Form7
                                                  Ui.Type(f7.Text1(1), "4321")
                                                  For i = 1 To 3
                                                      ' Each up step writes record 0's Def1_Percent at
                                                      ' once, before any button is pressed, and the test
                                                      ' expects 3 after three steps.
                                                      f7.NumericUpDown1.UpButton()
                                                  Next
                                                  Assert.Equal(3S, Module3.Price_Data(0).Def1_Percent)
                                                  Assert.True(Ui.ShowsText(f7.NumericUpDown1, f7.NumericUpDown1.Width \ 2), "the percentage is blank")
                                                  f7.Command1(0).PerformClick()
                                              End Sub)
        Assert.Equal(4321, Module3.Price_Data(2).Price)
        ' The child process starts afresh and prints record 2's model and price, so the price it
        ' shows is read from the saved file.
        Assert.Contains(Module3.Price_Data(2).Model.Trim() & "=4321", App.RunChild("price"))
        ' Records are found by model name, also after the one that is last in the file.
        Dim keep = CType(Module3.Price_Data.Clone(), Module3.Price_DEF())
        Try
            ' Records 1 and Model_Max change places, so the file written next no longer holds its
            ' records in index order.
            Module3.Price_Data(1) = keep(Module3.Model_Max) : Module3.Price_Data(Module3.Model_Max) = keep(1)
            IO.File.Delete(Module3.PriceFName)
            Module3.Save_Price_Data()
            Module3.Price_Data = CType(keep.Clone(), Module3.Price_DEF())
            ' Record 2's price is 0 in memory, so a 4321 after Init_Price_Data can only come from
            ' the file.
            Module3.Price_Data(2).Price = 0
            Module3.Init_Price_Data()
            Assert.Equal(4321, Module3.Price_Data(2).Price)
        Finally
            Module3.Price_Data = keep
            Module3.Save_Price_Data()
        End Try
    End Sub

    <Fact>
    Public Sub FileMenu_NewSaveAsOpenSave()
        Dim file = Path.Combine(Path.GetTempPath(), "selection-test.los")
        IO.File.Delete(file)
        OpenSelection()
        Enter(13, "-5")
        ' The test sets this variable to the temporary file before any File menu item and clears
        ' it in Finally, so other tests run without it.
        Environment.SetEnvironmentVariable("LANNEVIO_FILE_DIALOG_PATH", file)
        Try
            F2.Saveas.PerformClick()
            Assert.True(IO.File.Exists(file))
            Assert.True(F2.Save.Enabled)
            F2.New_Renamed.PerformClick()
            Assert.NotEqual("-5", F2.Text1(13).Text)
            Assert.False(F2.Save.Enabled)
            F2.Open.PerformClick()
            Assert.Equal("-5", F2.Text1(13).Text)
            Enter(13, "12")
            ' Deleting the file before Save means the 12 read back below comes from what Save
            ' wrote, not from the earlier Save As.
            IO.File.Delete(file)
            F2.Save.PerformClick()
            F2.New_Renamed.PerformClick()
            F2.Open.PerformClick()
            Assert.Equal("12", F2.Text1(13).Text)
        Finally
            Environment.SetEnvironmentVariable("LANNEVIO_FILE_DIALOG_PATH", Nothing)
        End Try
        App.Modal(Sub() F2.Exit_Renamed.PerformClick(), Sub(f) f.DialogResult = DialogResult.OK)
        Assert.False(F2.Visible)
    End Sub

    ''' <summary>Button 0 prints the heater layout (sheet 1), the Print menu the no-heater one
    ''' (sheet 2); each supply air block gives its humidity rows their own units.</summary>
    <Fact>
    Public Sub Print_FillsTheSelectionTemplate()
        OpenSelection()
        Dim model = Module1.G_Sele_Model
        F2.optInletHeater(0).Checked = True
        Dim heater = App.Printed(Sub() Ui.Press(F2.ctlGraphicButton1(0).Controls(0)))
        F2.optInletHeater(1).Checked = True
        Dim noHeater = App.Printed(Sub() F2.Print_Renamed.PerformClick())
        For Each report In {heater, noHeater}
            ' Without a sheet name the text matches the model cell, R8C2, in both reports, each
            ' line being sheet, row, column and value.
            Assert.Contains("!R8C2=" & model & " x", report)
        Next
        For Each cell In {"Sheet1!R35C2=Relative humidity(%)", "Sheet1!R36C2=Absolute humidity(g/kg')",
                          "Sheet1!R20C5=Relative humidity(%)", "Sheet1!R21C5=Absolute humidity(g/kg')"}
            ' The heater layout has two supply air blocks: one has its humidity rows at rows 35
            ' and 36 of column 2, the other at rows 20 and 21 of column 5.
            Assert.Contains(cell, heater)
        Next
        Assert.Contains("Sheet2!R30C2=Relative humidity(%)", noHeater)
        Assert.Contains("Sheet2!R31C2=Absolute humidity(g/kg')", noHeater)
    End Sub

    <Fact>
    Public Sub Help_OpensTheManualAndTheDatasheetWithTheRegisteredViewer()
        OpenSelection()
        ' Two viewed files are expected: the manual from the Help menu, then the picked unit's
        ' datasheet from button 1, named after its model and frequency.
        Dim lines = App.ViewedPdfs(2, Sub()
                                          F2.LanneVio_Help.PerformClick()
                                          Ui.Press(F2.ctlGraphicButton1(1).Controls(0))
                                      End Sub)
        Assert.EndsWith("LanneVio.PDF", lines(0))
        Assert.EndsWith(Module1.G_Sele_Model & "_" & Module1.G_Sele_Hz & ".PDF", lines(1))
    End Sub

End Class
