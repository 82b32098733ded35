''' <summary>
''' The window's jobs. Every expected figure was worked out by hand from Form1.vb for the inputs given.
''' </summary>
Public Class FormTests
    Inherits Harness

    Private Const NotNumbers = "Please put numbers only in the boxes."

    <Fact>
    Public Sub StartComputesEveryResultFromTheDefaults()
        AssertTexts("txtEnSaved", "70", "txtEnSav25Y", "140000", "txtPreRetkgCO2", "25.48", "txtPostRetkgCO2", "12.74",
                    "preRetCO2PY", "2.04", "postRetCO2PY", "1.02", "txtTntPreRetTaxPC", "30", "txtTntPostRetTaxPC", "10",
                    "txtPreRetCO2taxPM", "1.53", "txtPostRetCO2TaxPM", "0.25", "txtCO2Redn25Y", "25",
                    "txtNPVEnSav", "16021", "txtNPVTaxRedn", "198", "txtNPVRentInc", "21866", "txtEnEffCosts", "32000",
                    "txtOwnUpFront", "2000", "txtMthlyRepay", "116.92", "txtMortgRepay", "45000", "txtNPVMortg", "18185",
                    "txtOppCosts", "626", "txtNPVTotInv", "20812", "txtNPVLossGain", "1253", "Label26", "You make a net gain: (€)",
                    "txtBreakEven", "150 months", "txtSimpleBreakEven", "156 months.")
        Assert.Equal({"Costs -20812 HotPink", "Benefits 22065 Black", "Profit 1253 Green"}, Bars())
        Assert.Equal(150, Points("Chart2", "Series2").Count)
        Assert.Equal(156, Points("Chart3", "Series2").Count)
    End Sub

    <Fact>
    Public Sub RecalculateAllComputesFromOtherInputs()
        Assert.Empty(Fill("txtPreRetCons", "180", "txtPostRetCons", "60", "txtFloorArea", "100", "comboPreRet", "Oil",
                          "comboPostRet", "Electricity", "txtEnCost", "0.3", "txtPreRetRent", "500", "txtPostRetRent", "750",
                          "txt3YrRentIncr", "10", "txtDiscRate", "4", "txtCO2TaxRate", "45", "txtTotCost", "60000",
                          "txtAnyway", "15000", "txtSubsidies", "5000", "txtBorrowed", "30000", "txtLoanTerm", "20",
                          "txtLoanIntRate", "3.5", "txtAltIntRate", "6"))
        Assert.Empty(Click("btnRecalcuate"))
        AssertTexts("txtEnSaved", "120", "txtEnSav25Y", "300000", "txtPreRetkgCO2", "44.1", "txtPostRetkgCO2", "24",
                    "preRetCO2PY", "4.41", "postRetCO2PY", "2.4", "txtTntPreRetTaxPC", "70", "txtTntPostRetTaxPC", "30",
                    "txtPreRetCO2taxPM", "11.58", "txtPostRetCO2TaxPM", "2.7", "txtCO2Redn25Y", "50",
                    "txtNPVEnSav", "56946", "txtNPVTaxRedn", "1685", "txtNPVRentInc", "47586", "txtEnEffCosts", "45000",
                    "txtOwnUpFront", "10000", "txtMthlyRepay", "173.99", "txtMortgRepay", "51000", "txtNPVMortg", "28774",
                    "txtOppCosts", "9491", "txtNPVTotInv", "48265", "txtNPVLossGain", "1007",
                    "txtBreakEven", "427 months", "txtSimpleBreakEven", "155 months.")
        Assert.Equal({"Costs -48265 HotPink", "Benefits 49272 Black", "Profit 1007 Green"}, Bars())
    End Sub

    <Fact>
    Public Sub RecalculateAllRefusesAnEmptyOrNonNumericBoxAndKeepsTheResults()
        Fill("txtPreRetCons", "200", "txtFloorArea", "")
        Assert.Equal({NotNumbers}, Click("btnRecalcuate"))
        Fill("txtFloorArea", "80", "txtAltIntRate", "abc")
        Assert.Equal({NotNumbers}, Click("btnRecalcuate"))
        AssertTexts("txtEnSaved", "70", "txtEnSav25Y", "140000", "txtOppCosts", "626", "txtNPVLossGain", "1253")
    End Sub

    <Fact>
    Public Sub TaxShareBandsAtTheirEdges()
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
        AssertTexts("txtBreakEven", "more than 75 years")
        Assert.Equal(901, Points("Chart2", "Series1").Count)
    End Sub

    <Fact>
    Public Sub OwnCapitalWarningWhenLoanAndSubsidiesExceedTheCosts()
        Fill("txtSubsidies", "30000")
        Assert.Equal({"Are you sure of your numbers? Your loan will more than cover the energy efficiency improvement costs"}, Click("btnRecalcuate"))
        AssertTexts("txtOwnUpFront", "-18000")
    End Sub

    <Fact>
    Public Sub RentWarningAbove8PercentOfTheCosts()
        Fill("txtPostRetRent", "720")
        Assert.Equal({"WARNING: You have increased the annual rent by 9% of the energy-efficiency improvement costs,which is higher than the legally permissible maxmum."}, Click("btnRecalcuate"))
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
        Assert.Equal({"Warning: You are borrowing more than the energy efficiency improvement costs"}, Fill("txtBorrowed", "32001"))
        Assert.Empty(Fill("txtBorrowed", "32000"))
    End Sub

    <Fact>
    Public Sub ChartButtonRedrawsChart1FromTheBoxes()
        Fill("txtNPVRentInc", "30000", "txtNPVEnSav", "20000", "txtNPVTaxRedn", "500")
        Click("btnChart")
        Assert.Equal({"Costs -30000 0", "Gains 20500 0", "Loss -9500 0"}, Bars())
        Fill("txtNPVEnSav", "31000")
        Click("btnChart")
        Assert.Equal("Profit 1500 0", Bars()(2))
    End Sub
End Class
