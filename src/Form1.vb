''' <summary>
''' The single window. Form1_Load and btnRecalcuate_Click each carry their own full copy of the
''' calculation steps, so an edit to one does not reach the other.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Runs the whole calculation once on the designer's default texts before the form is shown.
    ''' There are no IsNumeric checks here, and Val reads an empty box as 0.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim daPreRetCO2 As Double
        Dim kgPreRetCO2 As Double
        Dim kgPostRetCO2 As Double
        Dim preRetTCO2PY As Double
        Dim postRetTCO2PY As Double
        Dim CO2Redn25Y As Long
        Dim preRetCO2taxPM As Double
        Dim postRetCO2TaxPM As Double
        Dim preTaxPC As Double
        Dim postTaxPC As Double
        Dim taxRedn As Double
        Dim enSav25Y As Long                         'Total saving of energy usage over 25 years
        Dim enSav25YValue As Long
        Dim enCost As Double
        Dim enCostTotSav As Long
        Dim discRate As Double
        Dim discRateAnn As Double
        Dim nPVEnSav As Long
        Dim nPVTaxRedn As Long
        Dim rentIncrPC As Double
        Dim mthRentIncr As Double
        Dim yearRentSer As Double
        Dim floorArea As Double
        Dim preRetCons As Long
        Dim postRetCons As Long
        Dim enSaved As Long
        Dim co2TaxRate As Long
        Dim enEffCosts As Long
        Dim totCosts As Long
        Dim anyway As Long
        Dim subsidies As Long
        Dim borrowed As Long
        Dim loanTerm As Double
        Dim loanIntRate As Double
        Dim mthlyRepay As Double
        Dim loanNPV As Double
        Dim netAltIntRate As Double
        Dim upfrontCap As Long
        Dim oppCostsNPV As Long
        Dim totMthPayts As Long
        Dim ownerUpFrontCap As Long
        Dim yearRentBenNPV As Double
        Dim totInvNPV As Long
        Dim rentIncSerF As Double
        Dim netGain As Long
        Dim allCostsNPV As Long
        Dim allBenefitsNPV As Long
        Dim netPVGainM As Long
        Dim n As Integer
        Dim mthBenNPV As Double
        Dim mthTaxRednNPV As Double
        Dim minNPVCosts As Long
        Dim rentIncMnUp As Double
        Dim accBenefits As Double
        Dim accRentInc As Double
        Dim accAllInvest As Double

        'In the energy saved calculations all units are per year unless otherwise noted!

        preRetCons = Val(txtPreRetCons.Text)
        postRetCons = Val(txtPostRetCons.Text)
        ' preRetCons and postRetCons are Longs, so decimals typed in are rounded before the
        ' difference is taken. A post value above the pre value gives a negative saving that
        ' carries through every later figure.
        enSaved = preRetCons - postRetCons
        txtEnSaved.Text = enSaved
        floorArea = Val(txtFloorArea.Text)
        ' 80 * 70 * 25 = 140000 kWh.
        enSav25Y = floorArea * enSaved * 25                    'Total energy saved over 25 years
        txtEnSav25Y.Text = enSav25Y

        ' The combo text must match one of these strings exactly. Any other text leaves the
        ' intensity at 0, the same as wood pellets.
        If comboPreRet.Text = "Gas" Then daPreRetCO2 = 0.182                  'Carbon intensity of energy sources in kg/kWh
        If comboPreRet.Text = "Oil" Then daPreRetCO2 = 0.245
        If comboPreRet.Text = "Coal" Then daPreRetCO2 = 0.8
        If comboPreRet.Text = "Wood pellets" Then daPreRetCO2 = 0
        If comboPreRet.Text = "Electricity" Then daPreRetCO2 = 0.4

        Dim daPostRetCO2 As Double

        If comboPostRet.Text = "Gas" Then daPostRetCO2 = 0.182
        If comboPostRet.Text = "Oil" Then daPostRetCO2 = 0.245
        If comboPostRet.Text = "Coal" Then daPostRetCO2 = 0.8
        If comboPostRet.Text = "Wood pellets" Then daPostRetCO2 = 0
        If comboPostRet.Text = "Electricity" Then daPostRetCO2 = 0.4

        'Calculations for tax, taking into accout that the more energy efficient your home is, the higher is your (tenant's) percentage of the tax + vice versa

        kgPreRetCO2 = daPreRetCO2 * preRetCons                               'Pre-retrofit carbon emissions in kg/m2/yr
        ' The per-m² figure, not the dwelling total, selects the tax band below: 0.182 * 140 =
        ' 25.48.
        txtPreRetkgCO2.Text = Math.Round(kgPreRetCO2, 2)
        ' Scaled by floor area and divided by 1000 for tonnes: 0.182 * 80 * 140 / 1000 = 2.0384.
        preRetTCO2PY = daPreRetCO2 * floorArea * preRetCons / 1000               'In tonnes CO2 per annum, pre-retrofit
        preRetCO2PY.Text = Math.Round(preRetTCO2PY, 2)
        kgPostRetCO2 = daPostRetCO2 * postRetCons
        txtPostRetkgCO2.Text = Math.Round(kgPostRetCO2, 2)
        postRetTCO2PY = daPostRetCO2 * floorArea * postRetCons / 1000              'In tonnes CO2 per annum, post-retrofit
        postRetCO2PY.Text = Math.Round(postRetTCO2PY, 2)

        ' Bands are in kg CO2 per m² per year, upper bound inclusive, in 5 kg steps from 12 to 52.
        ' 25.48 falls in 22-27 and gives 30. The ranges do not overlap, so at most one line sets
        ' preTaxPC.
        If kgPreRetCO2 <= 12 Then preTaxPC = 0
        If kgPreRetCO2 > 12 And kgPreRetCO2 <= 17 Then preTaxPC = 10
        If kgPreRetCO2 > 17 And kgPreRetCO2 <= 22 Then preTaxPC = 20
        If kgPreRetCO2 > 22 And kgPreRetCO2 <= 27 Then preTaxPC = 30
        If kgPreRetCO2 > 27 And kgPreRetCO2 <= 32 Then preTaxPC = 40
        If kgPreRetCO2 > 32 And kgPreRetCO2 <= 37 Then preTaxPC = 50
        If kgPreRetCO2 > 37 And kgPreRetCO2 <= 42 Then preTaxPC = 60
        If kgPreRetCO2 > 42 And kgPreRetCO2 <= 47 Then preTaxPC = 70
        If kgPreRetCO2 > 47 And kgPreRetCO2 <= 52 Then preTaxPC = 80
        If kgPreRetCO2 > 52 Then preTaxPC = 90
        txtTntPreRetTaxPC.Text = preTaxPC
        ' This converts the text implicitly rather than through Val, so a non-numeric entry throws
        ' here. co2TaxRate is a Long, so a fractional rate is rounded to a whole number.
        co2TaxRate = txtCO2TaxRate.Text
        ' Annual tonnes times €/t, divided by 12 for one month, then the band share: 2.0384 * 30 /
        ' 12 * 30% ≈ 1.53.
        preRetCO2taxPM = preRetTCO2PY * co2TaxRate / 12 * preTaxPC / 100
        txtPreRetCO2taxPM.Text = Math.Round(preRetCO2taxPM, 2)

        ' Same thresholds for the post-retrofit rate: 0.182 * 70 = 12.74 gives 10.
        If kgPostRetCO2 <= 12 Then postTaxPC = 0
        If kgPostRetCO2 > 12 And kgPostRetCO2 <= 17 Then postTaxPC = 10
        If kgPostRetCO2 > 17 And kgPostRetCO2 <= 22 Then postTaxPC = 20
        If kgPostRetCO2 > 22 And kgPostRetCO2 <= 27 Then postTaxPC = 30
        If kgPostRetCO2 > 27 And kgPostRetCO2 <= 32 Then postTaxPC = 40
        If kgPostRetCO2 > 32 And kgPostRetCO2 <= 37 Then postTaxPC = 50
        If kgPostRetCO2 > 37 And kgPostRetCO2 <= 42 Then postTaxPC = 60
        If kgPostRetCO2 > 42 And kgPostRetCO2 <= 47 Then postTaxPC = 70
        If kgPostRetCO2 > 47 And kgPostRetCO2 <= 52 Then postTaxPC = 80
        If kgPostRetCO2 > 52 Then postTaxPC = 90
        txtTntPostRetTaxPC.Text = postTaxPC
        ' 1.0192 * 30 / 12 * 10% ≈ 0.25, so taxRedn comes out at about 1.274 a month.
        postRetCO2TaxPM = postRetTCO2PY * co2TaxRate / 12 * postTaxPC / 100
        txtPostRetCO2TaxPM.Text = Math.Round(postRetCO2TaxPM, 2)

        ' Stored in a Long, so the result is rounded: (2.0384 - 1.0192) * 25 = 25.48 becomes 25.
        CO2Redn25Y = (preRetTCO2PY - postRetTCO2PY) * 25
        txtCO2Redn25Y.Text = CO2Redn25Y

        '********NET PRESENT VALUES FOR LANDLORD/LADY**********

        'NPV of energy saved over 25 years via the energy efficiency improvements

        enCost = Val(txtEnCost.Text)
        ' The 25-year money total: 140000 kWh * 0.22 = 30800.
        enSav25YValue = enSav25Y * enCost                             'Monetary value at current energy prices of the saved energy total
        ' Spread evenly over 300 months: 30800/300 ≈ 102.67, stored as 103.
        enCostTotSav = enSav25YValue / 300
        discRateAnn = Val(txtDiscRate.Text)                      'Changing the annual discount rate to a monthly one to match the monthly amounts in the energy savings total
        ' 1 - 6/1200 = 0.995.
        discRate = 1 - discRateAnn / 1200
        ' Monthly annuity factor. With discRate = 1 - 6/1200 = 0.995, (1 - 0.995^300)/(1 - 0.995)
        ' ≈ 155.5, so 103 a month for 300 months is worth about 16,000 today. The series runs over
        ' discRate^0 to discRate^299, so the first month is counted undiscounted. A discount rate
        ' of 0 makes discRate 1, and AnnuityFactor then gives the undiscounted 300 months.
        nPVEnSav = enCostTotSav * AnnuityFactor(discRate, 300)
        txtNPVEnSav.Text = nPVEnSav

        'NPV of tax savings over 25 years via the energy efficiency improvement

        taxRedn = preRetCO2taxPM - postRetCO2TaxPM
        ' Same 300-month factor: 1.274 * 155.5 ≈ 198. taxRedn is negative when the retrofit raises
        ' the tax share counted here.
        nPVTaxRedn = taxRedn * AnnuityFactor(discRate, 300)
        txtNPVTaxRedn.Text = nPVTaxRedn

        'NPV of savings from 3-yearly rent increases over 25 years
        'Note that there may be exceptions to this

        rentIncrPC = Val(txt3YrRentIncr.Text)
        mthRentIncr = Val(txtPostRetRent.Text) - Val(txtPreRetRent.Text)
        ' Dividing by the pre-retrofit rent and multiplying it back cancels out, so yearRentSer =
        ' (620 - 480) * (1 + 15/3600) ≈ 140.58 a month. A pre-retrofit rent of 0 turns it into
        ' NaN, and the later Long assignment to netGain throws.
        rentIncMnUp = mthRentIncr / Val(txtPreRetRent.Text)
        rentIncSerF = rentIncMnUp * (1 + rentIncrPC / 3600)         'for total of ALL the extra rent over 25 years, ie what you've received PLUS the NPV
        yearRentSer = rentIncSerF * Val(txtPreRetRent.Text)
        'This needs to be the above serial figure - when you add the two together you get the total
        yearRentBenNPV = yearRentSer * AnnuityFactor(discRate, 300)
        txtNPVRentInc.Text = Int(yearRentBenNPV)

        'Energy efficiency costs subtract "anyway" costs

        totCosts = Val(txtTotCost.Text)
        anyway = Val(txtAnyway.Text)
        enEffCosts = totCosts - anyway                                 'Total costs for energy efficiency upgrade
        txtEnEffCosts.Text = enEffCosts

        'Cash requirement up front

        borrowed = Val(txtBorrowed.Text)
        subsidies = Val(txtSubsidies.Text)
        ' Goes negative when the loan plus subsidies exceed the cost. The message below is only a
        ' warning, and the calculation continues with the negative capital.
        ownerUpFrontCap = enEffCosts - borrowed - subsidies          'Capital required by landlord/lady up front, not counting subsidies
        txtOwnUpFront.Text = ownerUpFrontCap
        If ownerUpFrontCap < 0 Then MsgBox("Are you sure of your numbers? Your loan will more than cover the energy efficiency improvement costs")

        'Mortgage repayments after certain number of years at given percentage

        loanIntRate = Val(txtLoanIntRate.Text)
        loanTerm = Val(txtLoanTerm.Text)
        borrowed = Val(txtBorrowed.Text)
        ' Simple interest on the full principal for the whole term: 20000 + 20000 * 5% * 25 =
        ' 45000. This is for display only; the NPV below uses the annuity payment.
        totMthPayts = borrowed + borrowed * loanIntRate / 100 * loanTerm
        txtMortgRepay.Text = totMthPayts                                    'Total repaid on loan, interest inc.
        'NPV of monthly repayments on loan
        'Changing the annual interest rate to a monthly one to match the monthly amounts in the energy savings total
        mthlyRepay = borrowed * loanIntRate / 1200 * ((1 + (loanIntRate / 1200)) ^ (loanTerm * 12)) / (((1 + (loanIntRate / 1200)) ^ (loanTerm * 12)) - 1)    'TABLE MORTGAGE monthly amount taking time value of money into account 
        If loanIntRate = 0 Then mthlyRepay = borrowed / (loanTerm * 12)                'Interest-free: equal monthly parts
        txtMthlyRepay.Text = Math.Round(mthlyRepay, 2)
        discRateAnn = Val(txtDiscRate.Text)
        discRate = 1 - discRateAnn / 1200
        ' Discounted over 12 * loanTerm months rather than a fixed 300: ≈ 155.5 * 116.92 ≈ 18,180
        ' with the defaults.
        loanNPV = mthlyRepay * AnnuityFactor(discRate, 12 * loanTerm)                     'Total cost today of loan repayments
        txtNPVMortg.Text = Int(loanNPV)
        ' upfrontCap is read back from the text box written above, so that assignment has to stay
        ' earlier. It gets the rounded Long shown there, e.g. 32000 - 20000 - 10000 = 2000.
        upfrontCap = Val(txtOwnUpFront.Text)
        netAltIntRate = Val(txtAltIntRate.Text)
        'ENTER THE RATE YOU'D BE PREPARED TO GET ON AN OPPORTUNITY COST
        'Opportunity costs, expressed as NPV                                'This gives the cost today of what you could have got for it        
        If netAltIntRate = 0 Then
            oppCostsNPV = 0
        Else
            ' The same formula as in btnRecalcuate_Click: the alternative return on the up-front
            ' capital each month, discounted with the personal rate over 300 months: 2000 *
            ' 7.5/1200 * 155.5 ≈ 1944. A zero alternative return gives no opportunity cost.
            oppCostsNPV = upfrontCap * netAltIntRate / 1200 * AnnuityFactor(discRate, 300)
        End If
        txtOppCosts.Text = oppCostsNPV
        ' Sum of the three cost parts. Its negative is the Costs bar in Chart1.
        totInvNPV = oppCostsNPV + upfrontCap + loanNPV
        txtNPVTotInv.Text = totInvNPV
        ' Benefits here are the rent increase and the tax reduction only. The energy-saving NPV is
        ' displayed but not counted.
        netGain = yearRentBenNPV + nPVTaxRedn - oppCostsNPV - loanNPV - upfrontCap       'THIS IS THE IMPORTANT BIT!

        If netGain > 0 Then
            Label26.ForeColor = Color.Blue
            txtNPVLossGain.ForeColor = Color.Blue
            txtNPVLossGain.Text = netGain
            Label26.Text = "You will make a gain of net present value (euros):"
        ElseIf netGain < 0 Then
            Label26.ForeColor = Color.Red
            txtNPVLossGain.ForeColor = Color.Red
            ' Shown as a positive amount; the label carries the sign.
            netGain = netGain * -1
            txtNPVLossGain.Text = netGain
            Label26.Text = "You will make a loss of net present value (euros):"
        ElseIf netGain = 0 Then
            Label26.ForeColor = Color.Black
            txtNPVLossGain.ForeColor = Color.Black
            txtNPVLossGain.Text = netGain
            Label26.Text = "You will break even on net present value (euros):"
        End If

        'Graph

        allCostsNPV = oppCostsNPV + loanNPV + upfrontCap
        allBenefitsNPV = yearRentBenNPV + nPVTaxRedn
        ' Cleared first so the fixed indices 0 to 2 below refer to this run's points.
        Chart1.Series("Series1").Points.Clear()
        ' Same sum as allCostsNPV, negated so the Costs bar sits below zero.
        minNPVCosts = -1 * totInvNPV
        Chart1.Series("Series1").Points.AddXY("Costs", minNPVCosts)       'Adding costs as a negative figure
        Chart1.Series("Series1").Points.AddXY("Benefits", allBenefitsNPV)
        Chart1.Series("Series1").Points(0).Color = Color.HotPink
        Chart1.Series("Series1").Points(1).Color = Color.Black
        netPVGainM = allBenefitsNPV - allCostsNPV
        ' This block runs after the one above and overwrites txtNPVLossGain and Label26.Text, this
        ' time with a signed figure. Only the colours set above stay visible.
        txtNPVLossGain.Text = netPVGainM
        If netPVGainM > 0 Then
            Label26.Text = "You make a net gain: (€)"
            ' Points(2) exists only because the series was cleared and exactly two points were
            ' added first. At exactly zero no third point is added.
            Chart1.Series("Series1").Points.AddXY("Profit", netPVGainM)
            Chart1.Series("Series1").Points(2).Color = Color.Green
        ElseIf netPVGainM < 0 Then
            Label26.Text = "You suffer a net loss: (€)"
            Chart1.Series("Series1").Points.AddXY("Loss", netPVGainM)
            Chart1.Series("Series1").Points(2).Color = Color.Red
        Else : Label26.Text = "You break even, no loss or gain."
        End If

        'Estimated break even time in months
        'Break even occurs when profit becomes bigger than all the OG loan repayments and oppcosts - all of which have to be extracted from the rent increase

        ' Cumulative month-by-month comparison. The up-front capital and the opportunity cost
        ' count in full from month 1, while rent, tax and loan payments build up with the same
        ' monthly discount factor, the loan payments only until the end of the term. Both series
        ' are cleared so each run draws only its own points.
        n = 0
        Chart2.Series("Series1").Points.Clear()
        Chart2.Series("Series2").Points.Clear()
        txtBreakEven.Text = ""
        ' n reaches at most 901. The n > 900 test (900 months = 75 years) always ends the loop
        ' before the bound of 1000 is reached. A NaN on either side makes the comparison false, so
        ' that case also ends with the 75-year text.
        While n < 1000
            n = n + 1
            mthBenNPV = yearRentSer * AnnuityFactor(discRate, n)
            mthTaxRednNPV = taxRedn * AnnuityFactor(discRate, n)
            accBenefits = mthBenNPV + mthTaxRednNPV

            Chart2.Series("Series2").Points.AddXY(n, accBenefits)
            ' Points(0) is recoloured on every pass, so only the first point takes this colour.
            ' The rest keep the series colour set in the designer.
            Chart2.Series("Series2").Points(0).Color = Color.Green
            accRentInc = mthlyRepay * AnnuityFactor(discRate, Math.Min(n, 12 * loanTerm))
            accAllInvest = accRentInc + oppCostsNPV + upfrontCap
            Chart2.Series("Series1").Points.AddXY(n, accAllInvest)
            Chart2.Series("Series1").Points(0).Color = Color.Red

            ' Strictly less than: a month where both sides are exactly equal does not count as
            ' break-even.
            If accAllInvest < mthTaxRednNPV + mthBenNPV Then
                txtBreakEven.Text = n & " months"
                Exit While
            ElseIf n > 900 Then
                txtBreakEven.Text = "more than 75 years"
                Exit While
            End If
        End While

        'Simple Break Even Graph
        'Simple break even does not take account of your need to pay back the loan + interest, nor of opportunity costs, nor discount rate
        'This just provides a reality-check, to show what a difficult economic proposition this is for the landlord/lady

        Dim simpCosts As Long
        ' Cost line for the undiscounted check: total minus anyway minus subsidies, with the loan
        ' not subtracted. With the defaults: 52000 - 20000 - 10000 = 22000.
        simpCosts = totCosts - anyway - subsidies
        Chart3.Series("Series1").Points.Clear()
        Chart3.Series("Series2").Points.Clear()
        Dim j As Integer = 0
        Dim mthFullRentBen As Double
        Dim mthMinTaxRedn As Double
        Dim simpAllBenefs As Double

        ' Each month adds (620 - 480) + 1.274 = 141.274, so with the defaults the first month
        ' above 22000 is 156. If that never happens within 1000 months, txtSimpleBreakEven is not
        ' written and keeps its previous text.
        While j < 1000
            j = j + 1
            mthFullRentBen = mthRentIncr * j
            mthMinTaxRedn = taxRedn * j
            simpAllBenefs = mthFullRentBen + mthMinTaxRedn
            Chart3.Series("Series1").Points.AddXY(j, simpCosts)            'Series1 is the COSTS line
            Chart3.Series("Series2").Points.AddXY(j, simpAllBenefs)      'Series 2 is the BENEFITS line
            If simpAllBenefs > simpCosts Then           'The first point where benefits become larger than the cost minus subsidies
                txtSimpleBreakEven.Text = j & " months."
                Exit While
            End If
        End While

        'This shows up a warning dialogue if you increase your rent by more than 8% of the E-E improvement costs
        Dim allAnnRentInc As Single
        Dim allAnnRentIncC As Single
        allAnnRentInc = Val(txtPostRetRent.Text) - Val(txtPreRetRent.Text)
        ' Annual rent rise as a percentage of enEffCosts less subsidies, as Label8 explains: 12 *
        ' 140 / 22000 * 100 ≈ 7.64, under the limit of 8. With those costs at 0 the ratio is
        ' infinite and the message shows. If the rent is also unchanged the ratio is NaN and no
        ' message appears.
        allAnnRentIncC = 12 * allAnnRentInc / (enEffCosts - subsidies) * 100
        If allAnnRentIncC > 8.0 Then MsgBox("WARNING: You have increased the annual rent by " & Math.Round(allAnnRentIncC, 2) & "% of the energy-efficiency improvement costs,which is higher than the legally permissible maxmum.")

    End Sub

    ''' <summary>
    ''' Repeats the calculation from the current inputs, after checking every text box with
    ''' IsNumber. The combo boxes are not checked, and an unlisted fuel gives an intensity of 0.
    ''' </summary>
    Private Sub btnRecalcuate_Click(sender As Object, e As EventArgs) Handles btnRecalcuate.Click
        Dim daPreRetCO2 As Double
        Dim kgPreRetCO2 As Double
        Dim kgPostRetCO2 As Double
        Dim preRetTCO2PY As Double
        Dim postRetTCO2PY As Double
        Dim CO2Redn25Y As Long
        Dim preRetCO2taxPM As Double
        Dim postRetCO2TaxPM As Double
        Dim preTaxPC As Double
        Dim postTaxPC As Double
        Dim taxRedn As Double
        Dim enSav25Y As Long                         'Total saving of energy usage over 25 years
        Dim enSav25YValue As Long
        Dim enCost As Double
        Dim enCostTotSav As Long
        Dim discRate As Double
        Dim discRateAnn As Double
        Dim nPVEnSav As Long
        Dim nPVTaxRedn As Long
        Dim rentIncrPC As Double
        Dim mthRentIncr As Double
        Dim yearRentSer As Double
        Dim floorArea As Double
        Dim preRetCons As Long
        Dim postRetCons As Long
        Dim enSaved As Long
        Dim co2TaxRate As Long
        Dim enEffCosts As Long
        Dim totCosts As Long
        Dim anyway As Long
        Dim subsidies As Long
        Dim borrowed As Long
        Dim loanTerm As Double
        Dim loanIntRate As Double
        Dim mthlyRepay As Double
        Dim loanNPV As Double
        Dim netAltIntRate As Double
        Dim upfrontCap As Long
        Dim oppCostsNPV As Long
        Dim totMthPayts As Long
        Dim ownerUpFrontCap As Long
        Dim yearRentBenNPV As Double
        Dim totInvNPV As Long
        Dim rentIncSerF As Double
        Dim netGain As Long
        Dim allCostsNPV As Long
        Dim allBenefitsNPV As Long
        Dim netPVGainM As Long
        Dim n As Integer
        Dim mthBenNPV As Double
        Dim mthTaxRednNPV As Double
        Dim minNPVCosts As Long
        Dim rentIncMnUp As Double
        Dim accBenefits As Double
        Dim accRentInc As Double
        Dim accAllInvest As Double
        Dim allAnnRentIncC As Single
        Dim allAnnRentInc As Single

        ' Val only takes '.' as the decimal point, so IsNumber checks by the same rule and refuses
        ' '1,5', which Val would read as 1.
        If Not IsNumber(txtPreRetCons.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtPostRetCons.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtFloorArea.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtEnCost.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtPreRetRent.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtPostRetRent.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txt3YrRentIncr.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtDiscRate.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtCO2TaxRate.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtTotCost.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtAnyway.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtSubsidies.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtBorrowed.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtLoanTerm.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtLoanIntRate.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub
        If Not IsNumber(txtAltIntRate.Text) Then MsgBox("Please put numbers only in the boxes.") : Exit Sub

        'In the energy saved calculations all units are per year unless otherwise noted!

        preRetCons = Val(txtPreRetCons.Text)
        postRetCons = Val(txtPostRetCons.Text)
        enSaved = preRetCons - postRetCons
        txtEnSaved.Text = enSaved
        floorArea = Val(txtFloorArea.Text)
        enSav25Y = floorArea * enSaved * 25                    'Total energy saved over 25 years
        txtEnSav25Y.Text = enSav25Y

        If comboPreRet.Text = "Gas" Then daPreRetCO2 = 0.182                  'Carbon intensity of energy sources in kg/kWh
        If comboPreRet.Text = "Oil" Then daPreRetCO2 = 0.245
        If comboPreRet.Text = "Coal" Then daPreRetCO2 = 0.8
        If comboPreRet.Text = "Wood pellets" Then daPreRetCO2 = 0
        If comboPreRet.Text = "Electricity" Then daPreRetCO2 = 0.4

        Dim daPostRetCO2 As Double

        If comboPostRet.Text = "Gas" Then daPostRetCO2 = 0.182
        If comboPostRet.Text = "Oil" Then daPostRetCO2 = 0.245
        If comboPostRet.Text = "Coal" Then daPostRetCO2 = 0.8
        If comboPostRet.Text = "Wood pellets" Then daPostRetCO2 = 0
        If comboPostRet.Text = "Electricity" Then daPostRetCO2 = 0.4

        'Calculations for tax, taking into accout that the more energy efficient your home is, the higher is your (tenant's) percentage of the tax + vice versa

        kgPreRetCO2 = daPreRetCO2 * preRetCons                               'Pre-retrofit carbon emissions in kg/m2/yr
        txtPreRetkgCO2.Text = Math.Round(kgPreRetCO2, 2)
        preRetTCO2PY = daPreRetCO2 * floorArea * preRetCons / 1000               'In tonnes CO2 per annum, pre-retrofit
        preRetCO2PY.Text = Math.Round(preRetTCO2PY, 2)
        kgPostRetCO2 = daPostRetCO2 * postRetCons
        txtPostRetkgCO2.Text = Math.Round(kgPostRetCO2, 2)
        postRetTCO2PY = daPostRetCO2 * floorArea * postRetCons / 1000              'In tonnes CO2 per annum, post-retrofit
        postRetCO2PY.Text = Math.Round(postRetTCO2PY, 2)

        If kgPreRetCO2 <= 12 Then preTaxPC = 0
        If kgPreRetCO2 > 12 And kgPreRetCO2 <= 17 Then preTaxPC = 10
        If kgPreRetCO2 > 17 And kgPreRetCO2 <= 22 Then preTaxPC = 20
        If kgPreRetCO2 > 22 And kgPreRetCO2 <= 27 Then preTaxPC = 30
        If kgPreRetCO2 > 27 And kgPreRetCO2 <= 32 Then preTaxPC = 40
        If kgPreRetCO2 > 32 And kgPreRetCO2 <= 37 Then preTaxPC = 50
        If kgPreRetCO2 > 37 And kgPreRetCO2 <= 42 Then preTaxPC = 60
        If kgPreRetCO2 > 42 And kgPreRetCO2 <= 47 Then preTaxPC = 70
        If kgPreRetCO2 > 47 And kgPreRetCO2 <= 52 Then preTaxPC = 80
        If kgPreRetCO2 > 52 Then preTaxPC = 90
        txtTntPreRetTaxPC.Text = preTaxPC
        ' Read with Val here. The Long still rounds a fractional rate to a whole number.
        co2TaxRate = Val(txtCO2TaxRate.Text)
        preRetCO2taxPM = preRetTCO2PY * co2TaxRate / 12 * preTaxPC / 100
        txtPreRetCO2taxPM.Text = Math.Round(preRetCO2taxPM, 2)

        If kgPostRetCO2 <= 12 Then postTaxPC = 0
        If kgPostRetCO2 > 12 And kgPostRetCO2 <= 17 Then postTaxPC = 10
        If kgPostRetCO2 > 17 And kgPostRetCO2 <= 22 Then postTaxPC = 20
        If kgPostRetCO2 > 22 And kgPostRetCO2 <= 27 Then postTaxPC = 30
        If kgPostRetCO2 > 27 And kgPostRetCO2 <= 32 Then postTaxPC = 40
        If kgPostRetCO2 > 32 And kgPostRetCO2 <= 37 Then postTaxPC = 50
        If kgPostRetCO2 > 37 And kgPostRetCO2 <= 42 Then postTaxPC = 60
        If kgPostRetCO2 > 42 And kgPostRetCO2 <= 47 Then postTaxPC = 70
        If kgPostRetCO2 > 47 And kgPostRetCO2 <= 52 Then postTaxPC = 80
        If kgPostRetCO2 > 52 Then postTaxPC = 90
        txtTntPostRetTaxPC.Text = postTaxPC
        postRetCO2TaxPM = postRetTCO2PY * co2TaxRate / 12 * postTaxPC / 100
        txtPostRetCO2TaxPM.Text = Math.Round(postRetCO2TaxPM, 2)

        CO2Redn25Y = (preRetTCO2PY - postRetTCO2PY) * 25
        txtCO2Redn25Y.Text = CO2Redn25Y

        '********NET PRESENT VALUES FOR LANDLORD/LADY**********

        'NPV of energy saved over 25 years via the energy efficiency improvements

        enCost = Val(txtEnCost.Text)
        enSav25YValue = enSav25Y * enCost                             'Monetary value at current energy prices of the saved energy total
        enCostTotSav = enSav25YValue / 300
        discRateAnn = Val(txtDiscRate.Text)                      'Changing the annual discount rate to a monthly one to match the monthly amounts in the energy savings total
        discRate = 1 - discRateAnn / 1200
        nPVEnSav = enCostTotSav * AnnuityFactor(discRate, 300)
        txtNPVEnSav.Text = nPVEnSav

        'NPV of tax savings over 25 years via the energy efficiency improvement

        taxRedn = preRetCO2taxPM - postRetCO2TaxPM
        nPVTaxRedn = taxRedn * AnnuityFactor(discRate, 300)
        txtNPVTaxRedn.Text = nPVTaxRedn

        'NPV of savings from 3-yearly rent increases over 25 years
        'Note that there may be exceptions to this

        rentIncrPC = Val(txt3YrRentIncr.Text)
        mthRentIncr = Val(txtPostRetRent.Text) - Val(txtPreRetRent.Text)
        rentIncMnUp = mthRentIncr / Val(txtPreRetRent.Text)
        rentIncSerF = rentIncMnUp * (1 + rentIncrPC / 3600)         'for total of ALL the extra rent over 25 years, ie what you've received PLUS the NPV
        yearRentSer = rentIncSerF * Val(txtPreRetRent.Text)
        'This needs to be the above serial figure - when you add the two together you get the total
        yearRentBenNPV = yearRentSer * AnnuityFactor(discRate, 300)
        txtNPVRentInc.Text = Int(yearRentBenNPV)

        'Energy efficiency costs subtract "anyway" costs

        totCosts = Val(txtTotCost.Text)
        anyway = Val(txtAnyway.Text)
        enEffCosts = totCosts - anyway                                 'Total costs for energy efficiency upgrade
        txtEnEffCosts.Text = enEffCosts

        'Cash requirement up front

        borrowed = Val(txtBorrowed.Text)
        subsidies = Val(txtSubsidies.Text)
        ownerUpFrontCap = enEffCosts - borrowed - subsidies          'Capital required by landlord/lady up front, not counting subsidies
        txtOwnUpFront.Text = ownerUpFrontCap
        If ownerUpFrontCap < 0 Then MsgBox("Are you sure of your numbers? Your loan will more than cover the energy efficiency improvement costs")

        'Mortgage repayments after certain number of years at given percentage

        loanIntRate = Val(txtLoanIntRate.Text)
        loanTerm = Val(txtLoanTerm.Text)
        borrowed = Val(txtBorrowed.Text)
        totMthPayts = borrowed + borrowed * loanIntRate / 100 * loanTerm
        txtMortgRepay.Text = totMthPayts                                    'Total repaid on loan, interest inc.
        'NPV of monthly repayments on loan
        'Changing the annual interest rate to a monthly one to match the monthly amounts in the energy savings total
        mthlyRepay = borrowed * loanIntRate / 1200 * ((1 + (loanIntRate / 1200)) ^ (loanTerm * 12)) / (((1 + (loanIntRate / 1200)) ^ (loanTerm * 12)) - 1)    'TABLE MORTGAGE monthly amount taking time value of money into account 
        If loanIntRate = 0 Then mthlyRepay = borrowed / (loanTerm * 12)                'Interest-free: equal monthly parts
        txtMthlyRepay.Text = Math.Round(mthlyRepay, 2)
        discRateAnn = Val(txtDiscRate.Text)
        discRate = 1 - discRateAnn / 1200
        loanNPV = mthlyRepay * AnnuityFactor(discRate, 12 * loanTerm)                     'Total cost today of loan repayments
        txtNPVMortg.Text = Int(loanNPV)
        ' As in Form1_Load, this depends on txtOwnUpFront having been written above.
        upfrontCap = Val(txtOwnUpFront.Text)
        netAltIntRate = Val(txtAltIntRate.Text)

        If netAltIntRate = 0 Then
            oppCostsNPV = 0
        Else
            ' Discounted with the personal rate over 300 months: 2000 * 7.5/1200 * 155.5 ≈ 1944. A
            ' zero alternative return gives no opportunity cost.
            oppCostsNPV = upfrontCap * netAltIntRate / 1200 * AnnuityFactor(discRate, 300)
        End If

        txtOppCosts.Text = oppCostsNPV
        totInvNPV = oppCostsNPV + upfrontCap + loanNPV
        txtNPVTotInv.Text = totInvNPV
        netGain = yearRentBenNPV + nPVTaxRedn - oppCostsNPV - loanNPV - upfrontCap       'THIS IS THE IMPORTANT BIT!

        If netGain > 0 Then
            Label26.ForeColor = Color.Blue
            txtNPVLossGain.ForeColor = Color.Blue
            txtNPVLossGain.Text = netGain
            Label26.Text = "You will make a gain of net present value (euros):"
        ElseIf netGain < 0 Then
            Label26.ForeColor = Color.Red
            txtNPVLossGain.ForeColor = Color.Red
            netGain = netGain * -1
            txtNPVLossGain.Text = netGain
            Label26.Text = "You will make a loss of net present value (euros):"
        ElseIf netGain = 0 Then
            Label26.ForeColor = Color.Black
            txtNPVLossGain.ForeColor = Color.Black
            txtNPVLossGain.Text = netGain
            Label26.Text = "You will break even on net present value (euros):"
        End If

        'Graph

        allCostsNPV = oppCostsNPV + loanNPV + upfrontCap
        allBenefitsNPV = yearRentBenNPV + nPVTaxRedn
        Chart1.Series("Series1").Points.Clear()
        minNPVCosts = -1 * totInvNPV
        Chart1.Series("Series1").Points.AddXY("Costs", minNPVCosts)       'Adding costs as a negative figure
        Chart1.Series("Series1").Points.AddXY("Benefits", allBenefitsNPV)
        Chart1.Series("Series1").Points(0).Color = Color.HotPink
        Chart1.Series("Series1").Points(1).Color = Color.Black
        netPVGainM = allBenefitsNPV - allCostsNPV
        ' Overwrites the text and label set just above; only the colours from that block remain.
        txtNPVLossGain.Text = netPVGainM
        If netPVGainM > 0 Then
            Label26.Text = "You make a net gain: (€)"
            Chart1.Series("Series1").Points.AddXY("Profit", netPVGainM)
            Chart1.Series("Series1").Points(2).Color = Color.Green
        ElseIf netPVGainM < 0 Then
            Label26.Text = "You suffer a net loss: (€)"
            Chart1.Series("Series1").Points.AddXY("Loss", netPVGainM)
            Chart1.Series("Series1").Points(2).Color = Color.Red
        Else : Label26.Text = "You break even, no loss or gain."
        End If

        'Estimated break even time in months
        'Break even occurs when profit becomes bigger than all the OG loan repayments and oppcosts - all of which have to be extracted from the rent increase

        ' Same month-by-month comparison as in Form1_Load, ending at month 901 at the latest.
        n = 0
        Chart2.Series("Series1").Points.Clear()
        Chart2.Series("Series2").Points.Clear()
        txtBreakEven.Text = ""
        While n < 1000
            n = n + 1
            mthBenNPV = yearRentSer * AnnuityFactor(discRate, n)
            mthTaxRednNPV = taxRedn * AnnuityFactor(discRate, n)
            accBenefits = mthBenNPV + mthTaxRednNPV

            Chart2.Series("Series2").Points.AddXY(n, accBenefits)
            Chart2.Series("Series2").Points(0).Color = Color.Green
            accRentInc = mthlyRepay * AnnuityFactor(discRate, Math.Min(n, 12 * loanTerm))
            accAllInvest = accRentInc + oppCostsNPV + upfrontCap
            Chart2.Series("Series1").Points.AddXY(n, accAllInvest)
            Chart2.Series("Series1").Points(0).Color = Color.Red

            If accAllInvest < mthTaxRednNPV + mthBenNPV Then
                txtBreakEven.Text = n & " months"
                Exit While
            ElseIf n > 900 Then
                txtBreakEven.Text = "more than 75 years"
                Exit While
            End If
        End While

        'Simple Break Even Graph
        'Simple break even does not take account of your need to pay back the loan + interest, nor of opportunity costs, nor discount rate
        'This just provides a reality-check, to show what a difficult economic proposition this is for the landlord/lady

        Dim simpCosts As Long
        simpCosts = totCosts - anyway - subsidies
        Chart3.Series("Series1").Points.Clear()
        Chart3.Series("Series2").Points.Clear()
        Dim j As Integer = 0
        Dim mthFullRentBen As Double
        Dim mthMinTaxRedn As Double
        Dim simpAllBenefs As Double

        ' Same undiscounted check as in Form1_Load. The result box is cleared first, so it stays
        ' empty if no month within 1000 crosses.
        txtSimpleBreakEven.Text = ""
        While j < 1000
            j = j + 1
            mthFullRentBen = mthRentIncr * j
            mthMinTaxRedn = taxRedn * j
            simpAllBenefs = mthFullRentBen + mthMinTaxRedn
            Chart3.Series("Series1").Points.AddXY(j, simpCosts)            'Series1 is the COSTS line
            Chart3.Series("Series2").Points.AddXY(j, simpAllBenefs)      'Series 2 is the BENEFITS line
            If simpAllBenefs > simpCosts Then           'The first point where benefits become larger than the cost minus subsidies
                txtSimpleBreakEven.Text = j & " months."
                Exit While
            End If
        End While


        'This shows up a warning dialogue if you increase your rent by more than 8% of the E-E improvement costs

        allAnnRentInc = Val(txtPostRetRent.Text) - Val(txtPreRetRent.Text)
        ' Same ratio as in Form1_Load: an infinite ratio shows the message, and NaN does not.
        allAnnRentIncC = 12 * allAnnRentInc / (enEffCosts - subsidies) * 100
        If allAnnRentIncC > 8.0 Then MsgBox("WARNING: You have increased the annual rent by " & Math.Round(allAnnRentIncC, 2) & "% of the energy-efficiency improvement costs,which is higher than the legally permissible maxmum.")

    End Sub

    ''' <summary>
    ''' The monthly annuity factor, discRate^0 + ... + discRate^(months - 1). A discount rate of 0
    ''' makes discRate 1, and the factor is then the number of months rather than 0/0.
    ''' </summary>
    Private Function AnnuityFactor(discRate As Double, months As Double) As Double
        If discRate = 1 Then Return months
        Return (1 - discRate ^ months) / (1 - discRate)
    End Function

    ''' <summary>
    ''' IsNumeric by Val's rule, which reads '.' as the decimal point in every culture.
    ''' </summary>
    Private Function IsNumber(text As String) As Boolean
        Return Double.TryParse(text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Nothing)
    End Function

    ''' <summary>
    ''' Rebuilds Chart1 from figures already shown in the text boxes, so it reflects the last
    ''' calculation, not the current inputs. Val reads each displayed integer back. The Gains bar
    ''' here adds the energy-saving and tax NPVs.
    ''' </summary>
    Private Sub btnChart_Click(sender As Object, e As EventArgs) Handles btnChart.Click

        Dim allCostsNPV As Long
        Dim enSavNPV As Long
        Dim taxRednNPV As Long
        Dim allBenefitsNPV As Long
        Dim netPVGainM As Long

        allCostsNPV = Val(txtNPVRentInc.Text)
        enSavNPV = Val(txtNPVEnSav.Text)
        taxRednNPV = Val(txtNPVTaxRedn.Text)
        allBenefitsNPV = enSavNPV + taxRednNPV
        Chart1.Series("Series1").Points.Clear()
        Dim minNPVCosts As Long
        minNPVCosts = -1 * allCostsNPV
        Chart1.Series("Series1").Points.AddXY("Costs", minNPVCosts)       'Adding costs as a negative figure
        Chart1.Series("Series1").Points.AddXY("Gains", allBenefitsNPV)
        netPVGainM = allBenefitsNPV - allCostsNPV
        If netPVGainM > 0 Then
            Chart1.Series("Series1").Points.AddXY("Profit", netPVGainM)
        ElseIf netPVGainM < 0 Then
            Chart1.Series("Series1").Points.AddXY("Loss", netPVGainM)
        Else
        End If

    End Sub

    Private Sub Label20_Click(sender As Object, e As EventArgs) Handles Label20.Click
        MsgBox("The result for this item may seem counter-intuitive. If the pre-retrofit energy source has a lower rate of CO2 emissions, the tenant has been paying a higher percentage of the CO2 tax and the property owner has been paying a lower percentage.")
    End Sub

    Private Sub Label19_Click(sender As Object, e As EventArgs) Handles Label19.Click
        MsgBox("The result for this item may seem counter-intuitive. If the energy source changes to one with a lower rate of CO2 emissions, the percentage of the CO2 tax paid by the tenant increases and the percentage paid by the landlord decreases.")
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        MsgBox("Always use the actual consumption (Verbrauch) rather than the theoretical consumption (Bedarf). If you know the Bedarf but not the Verbrauch, a useful rule-of-thumb is that the pre-retrofit Verbrauch is about 40% lower than the Bedarf.")
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        MsgBox("Often there are rebound effects after an energy-efficiency upgrade, so the actual consumption may be higher than the theoretical consumption. It's worth trying different values here to see how the cost-benefits change if there are rebound effects. ")
    End Sub

    Private Sub btnInstructions_Click(sender As Object, e As EventArgs) Handles btnInstructions.Click
        MsgBox("Put your own values in the text boxes in the left-hand column, then click the 'Re-calculate all' button and see the results in the right-hand boxes and the summary results and graph on the far right. Click over the text in the labels to see the explanations of what these mean. Note that 'anyway' costs are excluded from the summary results, but these still have to be paid for.")
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        MsgBox("This is the area of the dwelling that is heated, excluding external stairways and unheated attics, basement, etc.")
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        MsgBox("The energy source makes a difference to the amount of CO2 emissions and also to the way the CO2 tax is apportioned between tenants and landlords/landladies. The lower the CO2 intensity of the energy source, the higher the percentage of the CO2 tax paid by the tenant.")
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        MsgBox("The energy source makes a difference to the amount of CO2 emissions and also to the way the CO2 tax is apportioned between tenants and landlords/landladies. The lower the CO2 intensity of the energy source, the higher the percentage of the CO2 tax paid by the tenant.")
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        MsgBox("As a landlord/landlady your costs and benefits do not depend on the energy price, so this field is included only as a matter of interest. Note also that bcause energy prices are/were so unstable at the time this tool was made, the tool does not include a facility for an estimate of the annual percentage increase in the energy price. You  may need to try your own estimates (of guesses) of the average energy price over the next 25 years.")
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        MsgBox("This is the rent that the landlord/landlady actually receives from the tenant (the 'Kaltmiete'). It does not include utility costs, snow sweeping costs, etc.")
    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        MsgBox("The landady/landlord is allowed to increase the annual rent by up to 8% of the costs of the energy efficiency improvement measures, not counting subsidies or 'anyway' costs. Note that this is the rent that the landlord/landlady actually receives from the tenant (the 'Kaltmiete'). It does not include utility costs, snow sweeping costs, etc.")
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        MsgBox("The landlady/landlord is allowed to increase the rent by up to 15% once every 3 years, though there are exceptions to this. This means that the increase in rent due to the energy effiency upgrade will be further increased by this percentage, once every 15 years. The calculation of costs and benefits takes this into account.")
    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        MsgBox("Your discount rate is the percentage reduction in the value, to you today, of money you will pay, save or receive in one year's time. This depends on the inflation rate, interest rate, and your own personal circumstances. The average German household seem to have a discount rate of about 8%, but this can be a subjective estimate. If in doubt, enter the current inflation rate.")
    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        MsgBox("You have to pay tax on the CO2 that is emitted by your heating system. During the energy crisis the tax rate has been reduced to 30 euros per tonne of CO2, but it is likely to go higher in the near future. The higher the tax, the more you pay, but also the more you save if your dwelling has higher energy efficiency. Also, the tax is structured so that the tenant's share is higher and the landlord's/landladies' share is lower if the energy efficiency is higher, i.e. fewer kWh/m2a/y.")
    End Sub

    Private Sub Label21_Click(sender As Object, e As EventArgs) Handles Label21.Click
        MsgBox("The 'net present value' of money that will be received or paid in the future is calculated by taking into account the reduction in value, from today's point of view, due to the discount rate, of money that will be paid, saved or received in future years.")
    End Sub

    Private Sub Label24_Click(sender As Object, e As EventArgs) Handles Label24.Click
        MsgBox("The 'net present value' of money that will be received or paid in the future is calculated by taking into account the reduction in value, from today's point of view, due to the discount rate, of money that will be paid, saved or received in future years.")
    End Sub

    Private Sub Label25_Click(sender As Object, e As EventArgs) Handles Label25.Click
        MsgBox("The 'net present value' of money that will be received or paid in the future is calculated by taking into account the reduction in value, from today's point of view, due to the discount rate, of money that will be paid, saved or received in future years.")
    End Sub

    Private Sub Label26_Click(sender As Object, e As EventArgs) Handles Label26.Click
        MsgBox("See if you can improve this by changing the input figures, but always being realistic.")
    End Sub

    ''' <summary>
    ''' Fires on every edit, including when the designer first sets the text; with the defaults,
    ''' 20000 against 32000, no message appears. Subsidies are not part of this check, unlike
    ''' ownerUpFrontCap, so it warns only when the loan alone exceeds the total minus anyway costs.
    ''' While the figure stays too high, each keystroke brings the message up again.
    ''' </summary>
    Private Sub txtBorrowed_TextChanged(sender As Object, e As EventArgs) Handles txtBorrowed.TextChanged
        Dim totCosts As Long
        Dim anyway As Long
        Dim enEffCosts As Long
        Dim borrowed As Long
        totCosts = Val(txtTotCost.Text)
        anyway = Val(txtAnyway.Text)
        borrowed = Val(txtBorrowed.Text)
        enEffCosts = totCosts - anyway
        If borrowed > enEffCosts Then MsgBox("Warning: You are borrowing more than the energy efficiency improvement costs")
    End Sub

    Private Sub txtOwnUpFront_TextChanged(sender As Object, e As EventArgs) Handles txtOwnUpFront.TextChanged

    End Sub

    Private Sub Label28_Click(sender As Object, e As EventArgs) Handles Label28.Click
        MsgBox("The 'anyway' costs are for features of the building that would have to be repaired or replaced even if it was not being retrofitted for energy efficiency. These costs are NOT included in the cost benefit calculations - but they still have to be paid for.")
    End Sub

    Private Sub Label27_Click(sender As Object, e As EventArgs) Handles Label27.Click
        MsgBox("This incudes all the costs, including 'anyway' costs.")
    End Sub

    Private Sub Label29_Click(sender As Object, e As EventArgs) Handles Label29.Click
        MsgBox("Enter the up-front cash value of all subsidies received. These are not included in the cost-benefit calculation, as it applies only to the property owner's expenses and gains.")
    End Sub

    Private Sub Label30_Click(sender As Object, e As EventArgs) Handles Label30.Click
        MsgBox("Note that if the mortgage interest rate is low and/or your personal discount rate is high, it usually makes sense to borrow more rather than less.")
    End Sub

    Private Sub Label31_Click(sender As Object, e As EventArgs) Handles Label31.Click
        MsgBox("Generally, the longer the term, the lower the net present value of the loan, provided the interest rate is lower than your personal discount rate.")
    End Sub

    Private Sub Label32_Click(sender As Object, e As EventArgs) Handles Label32.Click
        MsgBox("The calculations assume that the interest rate stays the same throughout the whole term of the loan. If the rate is likely to fluctuate, you'll need to make an estimate of what you think the average is likely to be over the term of the loan.")
    End Sub

    Private Sub Label33_Click(sender As Object, e As EventArgs) Handles Label33.Click
        MsgBox("This figure is essential for calculating the opportunity costs. If you're not sure what figure to enter, try about 1-2% above the inflation rate.")
    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click
        MsgBox("The result of subtracting the post-retrofit rate of consumption from the pre-retrofit rate.")
    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        MsgBox("This assumes that the consumption patterns are more or less constant over the years.")
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click
        MsgBox("This is based on the CO2 intensity of the pre-retrofit energy source.")
    End Sub

    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click
        MsgBox("This is based on the post-retrofit CO2 intensity of the energy source.")
    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click
        MsgBox("Calcuated from the pre-retrofit CO2 intensity and rate of consumption, and the floor area.")
    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click
        MsgBox("Calcuated from the post-retrofit CO2 intensity and  rate of consumption, and the floor area.")
    End Sub

    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click
        MsgBox("The structure of the CO2 tax that will come into force in 2024 is designed so that landlords/landladies pay a higher percentage of the tax if the rate of energy consumption higher, and the revers for tenants.")
    End Sub

    Private Sub Label17_Click(sender As Object, e As EventArgs) Handles Label17.Click
        MsgBox("The structure of the CO2 tax that will come into force in 2024 is designed so that landlords/landladies pay a higher percentage of the tax if the rate of energy consumption higher, and the revers for tenants")
    End Sub

    Private Sub Label22_Click(sender As Object, e As EventArgs) Handles Label22.Click
        MsgBox("This refers to the landlord/landlady's share of the tax only")
    End Sub

    Private Sub Label34_Click(sender As Object, e As EventArgs) Handles Label34.Click
        MsgBox("This is the total cost of the renovations less the 'anyway' costs. Note that the 'anyway' costs are not inlcuded in the cost-benefit calculations, but you still have to pay for them.")
    End Sub

    Private Sub Label40_Click(sender As Object, e As EventArgs) Handles Label40.Click
        MsgBox("This isn't directly relevant to the landlord/landlady's cost-benefit calculation but can be useful to know.")
    End Sub

    Private Sub Label39_Click(sender As Object, e As EventArgs) Handles Label39.Click
        MsgBox("This is calculated using the standard formula for a table mortgage.")
    End Sub

    Private Sub Label38_Click(sender As Object, e As EventArgs) Handles Label38.Click
        MsgBox("Although you will pay back this much over the term of the loan, your personal discount rate will reduce the effective net present value of the payments as seen from the point of view of the day you took out the loan.")
    End Sub

    Private Sub Label37_Click(sender As Object, e As EventArgs) Handles Label37.Click
        MsgBox("This uses your personal discount rate to estimate the value to you today, of the sum of all the repayments you will make over the term of the loan.")
    End Sub

    Private Sub Label36_Click(sender As Object, e As EventArgs) Handles Label36.Click
        MsgBox("This is the alternative gain you could have made by investing your up-front costs in some other venture, assuming the annual rate of return you entered in the box in column 1.")
    End Sub

    Private Sub Label35_Click(sender As Object, e As EventArgs) Handles Label35.Click
        MsgBox("This is what you have to pay out of your own savings, calculated by subtracting the 'anyway' costs, loan value and subsidies from the total cost of the job.")
    End Sub

    Private Sub Label41_Click(sender As Object, e As EventArgs) Handles Label41.Click
        MsgBox("Note that this calculation uses the net present value of your future costs and benefits. Note also that if you invest none of your own upfront capital, the all your costs will come as monthly installments. If the monthly total of these is lower than your monthly benefits, you will turn a profit within the first month.")
    End Sub

    Private Sub Label43_Click(sender As Object, e As EventArgs) Handles Label43.Click
        MsgBox("Simple break even is the number of months until your accumulated profits from the rent increase will exceed the up-front costs (less subsidies and anyway costs). This is only a crude measure of break-even because it does not take account of the interest you are paying on your loan, nor your opportunity costs or discount rate.")
    End Sub

    Private Sub txtCO2Redn25Y_TextChanged(sender As Object, e As EventArgs) Handles txtCO2Redn25Y.TextChanged

    End Sub

    Private Sub Label42_Click(sender As Object, e As EventArgs) Handles Label42.Click

    End Sub
End Class
