''' <summary>
''' The window's jobs. Every expected figure was worked out by hand from Form1.vb for the inputs given.
''' </summary>
Public Class FormTests
    Inherits Harness

    ''' <summary>
    ''' Click and Fill return the text of every message box that opened, read from each box by the
    ''' harness, so a refusal is checked as a one-item list holding this text.
    ''' </summary>
    Private Const NotNumbers = "Please put numbers only in the boxes."

    <Fact>
    Public Sub StartComputesEveryResultFromTheDefaults()
        ' Nothing is clicked: the harness constructor shows the form, so these are the results on
        ' load. The figures fit saved energy × floor area × 25 years, as in the next test, where
        ' 120 × 100 × 25 = 300000.
        AssertTexts("txtEnSaved", "70", "txtEnSav25Y", "140000", "txtPreRetkgCO2", "25.48", "txtPostRetkgCO2", "12.74",
                    "preRetCO2PY", "2.04", "postRetCO2PY", "1.02", "txtTntPreRetTaxPC", "30", "txtTntPostRetTaxPC", "10",
                    "txtPreRetCO2taxPM", "1.53", "txtPostRetCO2TaxPM", "0.25", "txtCO2Redn25Y", "25",
                    "txtNPVEnSav", "16021", "txtNPVTaxRedn", "198", "txtNPVRentInc", "21866", "txtEnEffCosts", "32000",
                    "txtOwnUpFront", "2000", "txtMthlyRepay", "116.92", "txtMortgRepay", "45000", "txtNPVMortg", "18185",
                    "txtOppCosts", "1944", "txtNPVTotInv", "22130", "txtNPVLossGain", "-65", "Label26", "You suffer a net loss: (€)",
                    "txtBreakEven", "303 months", "txtSimpleBreakEven", "156 months.")
        ' Bars gives label, value and colour name. The loss bar is costs plus benefits: −22130 +
        ' 22065 = −65.
        Assert.Equal({"Costs -22130 HotPink", "Benefits 22065 Black", "Loss -65 Red"}, Bars())
        ' There is one point per month, so the counts match the 303 and 156 months in the
        ' break-even boxes.
        Assert.Equal(303, Points("Chart2", "Series2").Count)
        Assert.Equal(156, Points("Chart3", "Series2").Count)
    End Sub

    <Fact>
    Public Sub RecalculateAllComputesFromOtherInputs()
        Assert.Empty(Fill("txtPreRetCons", "180", "txtPostRetCons", "60", "txtFloorArea", "100", "comboPreRet", "Oil",
                          "comboPostRet", "Electricity", "txtEnCost", "0.3", "txtPreRetRent", "500", "txtPostRetRent", "750",
                          "txt3YrRentIncr", "10", "txtDiscRate", "4", "txtCO2TaxRate", "45", "txtTotCost", "60000",
                          "txtAnyway", "15000", "txtSubsidies", "5000", "txtBorrowed", "30000", "txtLoanTerm", "20",
                          "txtLoanIntRate", "3.5", "txtAltIntRate", "6"))
        ' An empty list means no message box opened during the recalculation.
        Assert.Empty(Click("btnRecalcuate"))
        ' The totals add up: mortgage 28774 + own money 10000 + opportunity cost 9491 = 48265. The
        ' own money is 60000 − 15000 anyway − 5000 subsidies − 30000 borrowed.
        AssertTexts("txtEnSaved", "120", "txtEnSav25Y", "300000", "txtPreRetkgCO2", "44.1", "txtPostRetkgCO2", "24",
                    "preRetCO2PY", "4.41", "postRetCO2PY", "2.4", "txtTntPreRetTaxPC", "70", "txtTntPostRetTaxPC", "30",
                    "txtPreRetCO2taxPM", "11.58", "txtPostRetCO2TaxPM", "2.7", "txtCO2Redn25Y", "50",
                    "txtNPVEnSav", "56946", "txtNPVTaxRedn", "1685", "txtNPVRentInc", "47586", "txtEnEffCosts", "45000",
                    "txtOwnUpFront", "10000", "txtMthlyRepay", "173.99", "txtMortgRepay", "51000", "txtNPVMortg", "28774",
                    "txtOppCosts", "9491", "txtNPVTotInv", "48265", "txtNPVLossGain", "1007",
                    "txtBreakEven", "290 months", "txtSimpleBreakEven", "155 months.")
        Assert.Equal({"Costs -48265 HotPink", "Benefits 49272 Black", "Profit 1007 Green"}, Bars())
    End Sub

    <Fact>
    Public Sub RecalculateAllRefusesAnEmptyOrNonNumericBoxAndKeepsTheResults()
        Fill("txtPreRetCons", "200", "txtFloorArea", "")
        Assert.Equal({NotNumbers}, Click("btnRecalcuate"))
        Fill("txtFloorArea", "80", "txtAltIntRate", "abc")
        Assert.Equal({NotNumbers}, Click("btnRecalcuate"))
        ' Val reads "7,5" as 7, so a decimal comma is refused too, in a culture that writes one.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' German culture writes decimals with a comma. The Finally puts the culture back, because
        ' the tests share one thread and take turns.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Fill("txtAltIntRate", "7,5")
            Assert.Equal({NotNumbers}, Click("btnRecalcuate"))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' None of the three refusals changed a result, so the values shown on load are still
        ' there.
        AssertTexts("txtEnSaved", "70", "txtEnSav25Y", "140000", "txtOppCosts", "1944", "txtNPVLossGain", "-65")
    End Sub

    <Fact>
    Public Sub TaxShareBandsAtTheirEdges()
        ' Electricity fits 0.4 kg per unit here: 131 gives 52.4 and 130 gives 52. These land in
        ' different tax-share bands (90 and 80), so a band edge lies between them.
        Fill("comboPreRet", "Electricity", "comboPostRet", "Electricity", "txtPreRetCons", "131", "txtPostRetCons", "30")
        Click("btnRecalcuate")
        AssertTexts("txtPreRetkgCO2", "52.4", "txtTntPreRetTaxPC", "90", "txtPostRetkgCO2", "12", "txtTntPostRetTaxPC", "0")
        Fill("txtPreRetCons", "30", "txtPostRetCons", "130")
        Click("btnRecalcuate")
        AssertTexts("txtPreRetkgCO2", "12", "txtTntPreRetTaxPC", "0", "txtPostRetkgCO2", "52", "txtTntPostRetTaxPC", "80")
    End Sub

    <Fact>
    Public Sub NetGainAgainstNetLoss()
        Fill("txtPostRetRent", "650")
        Click("btnRecalcuate")
        ' A gain turns Label26 blue and the third bar green. A loss turns Label26 red and the
        ' third bar red.
        AssertTexts("Label26", "You make a net gain: (€)", "txtNPVLossGain", "4620")
        Assert.Equal(Color.Blue, Form.Controls("Label26").ForeColor)
        Assert.Equal("Profit 4620 Green", Bars()(2))
        Fill("txtPostRetRent", "600")
        Click("btnRecalcuate")
        AssertTexts("Label26", "You suffer a net loss: (€)", "txtNPVLossGain", "-3189")
        Assert.Equal(Color.Red, Form.Controls("Label26").ForeColor)
        Assert.Equal("Loss -3189 Red", Bars()(2))
    End Sub

    <Fact>
    Public Sub ProfitMonthIsMoreThan75YearsWhenCostsAreNeverCovered()
        Fill("txtPostRetRent", "490")
        Click("btnRecalcuate")
        AssertTexts("txtBreakEven", "more than 75 years", "txtSimpleBreakEven", "")
        ' The month chart holds one more point than 75 × 12 = 900. The simple break-even box is
        ' left empty.
        Assert.Equal(901, Points("Chart2", "Series1").Count)
    End Sub

    <Fact>
    Public Sub OwnCapitalWarningWhenLoanAndSubsidiesExceedTheCosts()
        Fill("txtSubsidies", "30000")
        ' Both warnings appear, in this order. The own money goes negative because the loan plus
        ' 30000 subsidies exceed the 32000 costs.
        Assert.Equal({"Are you sure of your numbers? Your loan will more than cover the energy efficiency improvement costs",
                      "WARNING: You have increased the annual rent by 84% of the energy-efficiency improvement costs,which is higher than the legally permissible maxmum."}, Click("btnRecalcuate"))
        AssertTexts("txtOwnUpFront", "-18000")
    End Sub

    <Fact>
    Public Sub RentWarningAbove8PercentOfTheCostsLessSubsidies()
        Fill("txtPostRetRent", "650")
        ' The figures fit a rent rise of 170 a month: 170 × 12 = 2040, and 2040 / 22000 (costs
        ' less subsidies) = 9.27%. This is over the 8% the test name cites.
        Assert.Equal({"WARNING: You have increased the annual rent by 9.27% of the energy-efficiency improvement costs,which is higher than the legally permissible maxmum."}, Click("btnRecalcuate"))
    End Sub

    <Fact>
    Public Sub ZeroDiscountAndLoanRatesCountUndiscountedAndInterestFree()
        Fill("txtDiscRate", "0")
        Assert.Empty(Click("btnRecalcuate"))
        ' With a zero discount rate, each value is the plain sum of its yearly amounts.
        AssertTexts("txtNPVEnSav", "30900", "txtNPVTaxRedn", "382", "txtNPVRentInc", "42175", "txtNPVMortg", "35075",
                    "txtOppCosts", "3750", "txtNPVTotInv", "40825", "txtNPVLossGain", "1732", "txtBreakEven", "231 months")
        Fill("txtLoanIntRate", "0")
        Assert.Empty(Click("btnRecalcuate"))
        ' With no interest, the repayment is the loan spread evenly: 20000 over 300 months gives
        ' 66.67. The mortgage's present value is then the 20000 itself.
        AssertTexts("txtMthlyRepay", "66.67", "txtNPVMortg", "20000", "txtNPVTotInv", "25750", "txtNPVLossGain", "16807",
                    "txtBreakEven", "77 months")
    End Sub

    <Fact>
    Public Sub InstructionsForUse()
        Assert.Equal({"Put your own values in the text boxes in the left-hand column, then click the 'Re-calculate all' button and see the results in the right-hand boxes and the summary results and graph on the far right. Click over the text in the labels to see the explanations of what these mean. Note that 'anyway' costs are excluded from the summary results, but these still have to be paid for."}, Click("btnInstructions"))
    End Sub

    <Fact>
    Public Sub ClickOnALabelExplainsItsField()
        Assert.Equal({"This is the area of the dwelling that is heated, excluding external stairways and unheated attics, basement, etc."}, Click("Label3"))
    End Sub

    <Fact>
    Public Sub BorrowingMoreThanTheCostsLessAnywayWarns()
        ' The warning comes from typing into the box alone. 32000, exactly the costs, passes, so
        ' only a strictly larger loan warns.
        Assert.Equal({"Warning: You are borrowing more than the energy efficiency improvement costs"}, Fill("txtBorrowed", "32001"))
        Assert.Empty(Fill("txtBorrowed", "32000"))
    End Sub

    <Fact>
    Public Sub ChartButtonRedrawsChart1FromTheBoxes()
        Fill("txtNPVRentInc", "30000", "txtNPVEnSav", "20000", "txtNPVTaxRedn", "500")
        Click("btnChart")
        ' The chart button charts the figures typed in the boxes. Gains are 20000 + 500 = 20500,
        ' and the third bar is 20500 − 30000 = −9500. A colour name of 0 is what an unset Color
        ' gives, so these bars take their series' colour.
        Assert.Equal({"Costs -30000 0", "Gains 20500 0", "Loss -9500 0"}, Bars())
        Fill("txtNPVEnSav", "31000")
        Click("btnChart")
        Assert.Equal("Profit 1500 0", Bars()(2))
    End Sub
End Class
