<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnRecalcuate = New System.Windows.Forms.Button()
        Me.txtPreRetCons = New System.Windows.Forms.TextBox()
        Me.txtPostRetCons = New System.Windows.Forms.TextBox()
        Me.txtFloorArea = New System.Windows.Forms.TextBox()
        Me.txtEnCost = New System.Windows.Forms.TextBox()
        Me.txtPreRetRent = New System.Windows.Forms.TextBox()
        Me.txtPostRetRent = New System.Windows.Forms.TextBox()
        Me.txt3YrRentIncr = New System.Windows.Forms.TextBox()
        Me.txtDiscRate = New System.Windows.Forms.TextBox()
        Me.txtCO2TaxRate = New System.Windows.Forms.TextBox()
        Me.comboPreRet = New System.Windows.Forms.ComboBox()
        Me.comboPostRet = New System.Windows.Forms.ComboBox()
        Me.txtEnSaved = New System.Windows.Forms.TextBox()
        Me.txtEnSav25Y = New System.Windows.Forms.TextBox()
        Me.txtPreRetkgCO2 = New System.Windows.Forms.TextBox()
        Me.txtPostRetkgCO2 = New System.Windows.Forms.TextBox()
        Me.preRetCO2PY = New System.Windows.Forms.TextBox()
        Me.postRetCO2PY = New System.Windows.Forms.TextBox()
        Me.txtTntPreRetTaxPC = New System.Windows.Forms.TextBox()
        Me.txtTntPostRetTaxPC = New System.Windows.Forms.TextBox()
        Me.txtPreRetCO2taxPM = New System.Windows.Forms.TextBox()
        Me.txtPostRetCO2TaxPM = New System.Windows.Forms.TextBox()
        Me.txtCO2Redn25Y = New System.Windows.Forms.TextBox()
        Me.txtNPVEnSav = New System.Windows.Forms.TextBox()
        Me.txtNPVTaxRedn = New System.Windows.Forms.TextBox()
        Me.txtNPVRentInc = New System.Windows.Forms.TextBox()
        Me.txtNPVLossGain = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.btnInstructions = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtTotCost = New System.Windows.Forms.TextBox()
        Me.txtAnyway = New System.Windows.Forms.TextBox()
        Me.txtSubsidies = New System.Windows.Forms.TextBox()
        Me.txtBorrowed = New System.Windows.Forms.TextBox()
        Me.txtLoanTerm = New System.Windows.Forms.TextBox()
        Me.txtLoanIntRate = New System.Windows.Forms.TextBox()
        Me.txtAltIntRate = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtEnEffCosts = New System.Windows.Forms.TextBox()
        Me.txtOwnUpFront = New System.Windows.Forms.TextBox()
        Me.txtOppCosts = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtMortgRepay = New System.Windows.Forms.TextBox()
        Me.txtNPVMortg = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtMthlyRepay = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtNPVTotInv = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtBreakEven = New System.Windows.Forms.TextBox()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtSimpleBreakEven = New System.Windows.Forms.TextBox()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.btnChart = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(38, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 53)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Pre-retrofit consumption (kWh/m2/y)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(38, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 53)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Post-retrofit consumption (kWh/m2/y)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(38, 156)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(198, 28)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Floor Area (m2)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(38, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 55)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Pre-retrofit energy source"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(38, 231)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(161, 43)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Post-retrofit energy source"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(38, 274)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(198, 33)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Energy cost (€/kWh)"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(38, 307)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(198, 53)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Pre-retrofit basic rent (€/month)"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(38, 350)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(198, 53)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Post-retrofit basic rent (€/month)"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(38, 399)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(198, 30)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "3-yearly rent increase (%)"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(38, 438)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(198, 30)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Your discount rate (%)"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(38, 478)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(198, 30)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Carbon tax rate (€/tCO2)"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(379, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(192, 43)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Reduction in consumption (kWh/m2/y)"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox1.Location = New System.Drawing.Point(344, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(10, 765)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(379, 118)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(176, 43)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Energy saved over 25 years (kWh)"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(379, 171)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(192, 43)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Pre-retrofit CO2 emission rate (kgCO2/m2/y)"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(380, 230)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(215, 43)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Post-retrofit CO2 emission rate (kgCO2/m2/y)"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(379, 285)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(192, 43)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Pre-retrofit annual CO2 emissions (tCO2/y)"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(379, 391)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(192, 43)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Pre-retrofit landlord/lady percentage of CO2 tax "
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(379, 500)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(192, 43)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Pre-retrofit monthy CO2 tax (€/month)"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(379, 609)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(192, 43)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Total CO2 reduction over 25 years (tCO2)"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(379, 338)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(192, 43)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "Post-retrofit annual CO2 emissions (tCO2/y)"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(379, 444)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(192, 43)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Post-retrofit landlady/lord percentage of CO2 tax "
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(379, 554)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(192, 43)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Post-retrofit monthy CO2 tax (€/month)"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PictureBox2.Location = New System.Drawing.Point(708, 17)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(10, 765)
        Me.PictureBox2.TabIndex = 26
        Me.PictureBox2.TabStop = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(727, 187)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(373, 39)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Net present value of your total investment (€)"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(727, 225)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(446, 34)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "Net present value of 25 years’ CO2 tax reduction (€)"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(727, 266)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(479, 35)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "Net present value of 25 years’ worth of increased rent (€)"
        '
        'btnRecalcuate
        '
        Me.btnRecalcuate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRecalcuate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecalcuate.Location = New System.Drawing.Point(439, 12)
        Me.btnRecalcuate.Name = "btnRecalcuate"
        Me.btnRecalcuate.Size = New System.Drawing.Size(190, 41)
        Me.btnRecalcuate.TabIndex = 30
        Me.btnRecalcuate.Text = "Re-calculate all"
        Me.btnRecalcuate.UseVisualStyleBackColor = False
        '
        'txtPreRetCons
        '
        Me.txtPreRetCons.Location = New System.Drawing.Point(248, 70)
        Me.txtPreRetCons.Name = "txtPreRetCons"
        Me.txtPreRetCons.Size = New System.Drawing.Size(69, 26)
        Me.txtPreRetCons.TabIndex = 31
        Me.txtPreRetCons.Text = "140"
        '
        'txtPostRetCons
        '
        Me.txtPostRetCons.Location = New System.Drawing.Point(248, 109)
        Me.txtPostRetCons.Name = "txtPostRetCons"
        Me.txtPostRetCons.Size = New System.Drawing.Size(66, 26)
        Me.txtPostRetCons.TabIndex = 32
        Me.txtPostRetCons.Text = "70"
        '
        'txtFloorArea
        '
        Me.txtFloorArea.Location = New System.Drawing.Point(247, 150)
        Me.txtFloorArea.Name = "txtFloorArea"
        Me.txtFloorArea.Size = New System.Drawing.Size(67, 26)
        Me.txtFloorArea.TabIndex = 33
        Me.txtFloorArea.Text = "80"
        '
        'txtEnCost
        '
        Me.txtEnCost.Location = New System.Drawing.Point(250, 274)
        Me.txtEnCost.Name = "txtEnCost"
        Me.txtEnCost.Size = New System.Drawing.Size(67, 26)
        Me.txtEnCost.TabIndex = 34
        Me.txtEnCost.Text = "0.22"
        '
        'txtPreRetRent
        '
        Me.txtPreRetRent.Location = New System.Drawing.Point(250, 317)
        Me.txtPreRetRent.Name = "txtPreRetRent"
        Me.txtPreRetRent.Size = New System.Drawing.Size(67, 26)
        Me.txtPreRetRent.TabIndex = 35
        Me.txtPreRetRent.Text = "480"
        '
        'txtPostRetRent
        '
        Me.txtPostRetRent.Location = New System.Drawing.Point(250, 360)
        Me.txtPostRetRent.Name = "txtPostRetRent"
        Me.txtPostRetRent.Size = New System.Drawing.Size(66, 26)
        Me.txtPostRetRent.TabIndex = 36
        Me.txtPostRetRent.Text = "620"
        '
        'txt3YrRentIncr
        '
        Me.txt3YrRentIncr.Location = New System.Drawing.Point(249, 399)
        Me.txt3YrRentIncr.Name = "txt3YrRentIncr"
        Me.txt3YrRentIncr.Size = New System.Drawing.Size(67, 26)
        Me.txt3YrRentIncr.TabIndex = 37
        Me.txt3YrRentIncr.Text = "15"
        '
        'txtDiscRate
        '
        Me.txtDiscRate.Location = New System.Drawing.Point(249, 438)
        Me.txtDiscRate.Name = "txtDiscRate"
        Me.txtDiscRate.Size = New System.Drawing.Size(67, 26)
        Me.txtDiscRate.TabIndex = 38
        Me.txtDiscRate.Text = "6"
        '
        'txtCO2TaxRate
        '
        Me.txtCO2TaxRate.Location = New System.Drawing.Point(249, 478)
        Me.txtCO2TaxRate.Name = "txtCO2TaxRate"
        Me.txtCO2TaxRate.Size = New System.Drawing.Size(67, 26)
        Me.txtCO2TaxRate.TabIndex = 39
        Me.txtCO2TaxRate.Text = "30"
        '
        'comboPreRet
        '
        Me.comboPreRet.FormattingEnabled = True
        Me.comboPreRet.Items.AddRange(New Object() {"Gas", "Oil", "Coal", "Wood pellets", "Electricity"})
        Me.comboPreRet.Location = New System.Drawing.Point(189, 186)
        Me.comboPreRet.Name = "comboPreRet"
        Me.comboPreRet.Size = New System.Drawing.Size(128, 28)
        Me.comboPreRet.TabIndex = 40
        Me.comboPreRet.Text = "Gas"
        '
        'comboPostRet
        '
        Me.comboPostRet.FormattingEnabled = True
        Me.comboPostRet.Items.AddRange(New Object() {"Gas", "Oil", "Coal", "Wood pellets", "Electricity"})
        Me.comboPostRet.Location = New System.Drawing.Point(190, 231)
        Me.comboPostRet.Name = "comboPostRet"
        Me.comboPostRet.Size = New System.Drawing.Size(128, 28)
        Me.comboPostRet.TabIndex = 41
        Me.comboPostRet.Text = "Gas"
        '
        'txtEnSaved
        '
        Me.txtEnSaved.Location = New System.Drawing.Point(619, 76)
        Me.txtEnSaved.Name = "txtEnSaved"
        Me.txtEnSaved.ReadOnly = True
        Me.txtEnSaved.Size = New System.Drawing.Size(58, 26)
        Me.txtEnSaved.TabIndex = 42
        '
        'txtEnSav25Y
        '
        Me.txtEnSav25Y.Location = New System.Drawing.Point(561, 118)
        Me.txtEnSav25Y.Name = "txtEnSav25Y"
        Me.txtEnSav25Y.ReadOnly = True
        Me.txtEnSav25Y.Size = New System.Drawing.Size(116, 26)
        Me.txtEnSav25Y.TabIndex = 43
        '
        'txtPreRetkgCO2
        '
        Me.txtPreRetkgCO2.Location = New System.Drawing.Point(619, 179)
        Me.txtPreRetkgCO2.Name = "txtPreRetkgCO2"
        Me.txtPreRetkgCO2.ReadOnly = True
        Me.txtPreRetkgCO2.Size = New System.Drawing.Size(58, 26)
        Me.txtPreRetkgCO2.TabIndex = 44
        '
        'txtPostRetkgCO2
        '
        Me.txtPostRetkgCO2.Location = New System.Drawing.Point(619, 233)
        Me.txtPostRetkgCO2.Name = "txtPostRetkgCO2"
        Me.txtPostRetkgCO2.ReadOnly = True
        Me.txtPostRetkgCO2.Size = New System.Drawing.Size(58, 26)
        Me.txtPostRetkgCO2.TabIndex = 45
        '
        'preRetCO2PY
        '
        Me.preRetCO2PY.Location = New System.Drawing.Point(619, 288)
        Me.preRetCO2PY.Name = "preRetCO2PY"
        Me.preRetCO2PY.ReadOnly = True
        Me.preRetCO2PY.Size = New System.Drawing.Size(57, 26)
        Me.preRetCO2PY.TabIndex = 46
        '
        'postRetCO2PY
        '
        Me.postRetCO2PY.Location = New System.Drawing.Point(619, 341)
        Me.postRetCO2PY.Name = "postRetCO2PY"
        Me.postRetCO2PY.ReadOnly = True
        Me.postRetCO2PY.Size = New System.Drawing.Size(58, 26)
        Me.postRetCO2PY.TabIndex = 47
        '
        'txtTntPreRetTaxPC
        '
        Me.txtTntPreRetTaxPC.Location = New System.Drawing.Point(619, 398)
        Me.txtTntPreRetTaxPC.Name = "txtTntPreRetTaxPC"
        Me.txtTntPreRetTaxPC.ReadOnly = True
        Me.txtTntPreRetTaxPC.Size = New System.Drawing.Size(58, 26)
        Me.txtTntPreRetTaxPC.TabIndex = 48
        '
        'txtTntPostRetTaxPC
        '
        Me.txtTntPostRetTaxPC.Location = New System.Drawing.Point(619, 444)
        Me.txtTntPostRetTaxPC.Name = "txtTntPostRetTaxPC"
        Me.txtTntPostRetTaxPC.ReadOnly = True
        Me.txtTntPostRetTaxPC.Size = New System.Drawing.Size(58, 26)
        Me.txtTntPostRetTaxPC.TabIndex = 49
        '
        'txtPreRetCO2taxPM
        '
        Me.txtPreRetCO2taxPM.Location = New System.Drawing.Point(619, 501)
        Me.txtPreRetCO2taxPM.Name = "txtPreRetCO2taxPM"
        Me.txtPreRetCO2taxPM.ReadOnly = True
        Me.txtPreRetCO2taxPM.Size = New System.Drawing.Size(58, 26)
        Me.txtPreRetCO2taxPM.TabIndex = 50
        '
        'txtPostRetCO2TaxPM
        '
        Me.txtPostRetCO2TaxPM.Location = New System.Drawing.Point(619, 557)
        Me.txtPostRetCO2TaxPM.Name = "txtPostRetCO2TaxPM"
        Me.txtPostRetCO2TaxPM.ReadOnly = True
        Me.txtPostRetCO2TaxPM.Size = New System.Drawing.Size(56, 26)
        Me.txtPostRetCO2TaxPM.TabIndex = 51
        '
        'txtCO2Redn25Y
        '
        Me.txtCO2Redn25Y.Location = New System.Drawing.Point(619, 611)
        Me.txtCO2Redn25Y.Name = "txtCO2Redn25Y"
        Me.txtCO2Redn25Y.ReadOnly = True
        Me.txtCO2Redn25Y.Size = New System.Drawing.Size(56, 26)
        Me.txtCO2Redn25Y.TabIndex = 52
        '
        'txtNPVEnSav
        '
        Me.txtNPVEnSav.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPVEnSav.Location = New System.Drawing.Point(577, 725)
        Me.txtNPVEnSav.Name = "txtNPVEnSav"
        Me.txtNPVEnSav.ReadOnly = True
        Me.txtNPVEnSav.Size = New System.Drawing.Size(100, 26)
        Me.txtNPVEnSav.TabIndex = 53
        '
        'txtNPVTaxRedn
        '
        Me.txtNPVTaxRedn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPVTaxRedn.Location = New System.Drawing.Point(1198, 227)
        Me.txtNPVTaxRedn.Name = "txtNPVTaxRedn"
        Me.txtNPVTaxRedn.ReadOnly = True
        Me.txtNPVTaxRedn.Size = New System.Drawing.Size(109, 26)
        Me.txtNPVTaxRedn.TabIndex = 54
        '
        'txtNPVRentInc
        '
        Me.txtNPVRentInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPVRentInc.Location = New System.Drawing.Point(1198, 270)
        Me.txtNPVRentInc.Name = "txtNPVRentInc"
        Me.txtNPVRentInc.ReadOnly = True
        Me.txtNPVRentInc.Size = New System.Drawing.Size(109, 26)
        Me.txtNPVRentInc.TabIndex = 55
        '
        'txtNPVLossGain
        '
        Me.txtNPVLossGain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPVLossGain.Location = New System.Drawing.Point(1198, 306)
        Me.txtNPVLossGain.Name = "txtNPVLossGain"
        Me.txtNPVLossGain.ReadOnly = True
        Me.txtNPVLossGain.Size = New System.Drawing.Size(109, 26)
        Me.txtNPVLossGain.TabIndex = 56
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(727, 301)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(461, 34)
        Me.Label26.TabIndex = 57
        Me.Label26.Text = "You will make a loss of net present value (€)"
        '
        'btnInstructions
        '
        Me.btnInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInstructions.Location = New System.Drawing.Point(42, 12)
        Me.btnInstructions.Name = "btnInstructions"
        Me.btnInstructions.Size = New System.Drawing.Size(249, 44)
        Me.btnInstructions.TabIndex = 61
        Me.btnInstructions.Text = "Instructions for use"
        Me.btnInstructions.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(37, 516)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(169, 20)
        Me.Label27.TabIndex = 63
        Me.Label27.Text = "Total cost of retrofit (€)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(38, 556)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(140, 20)
        Me.Label28.TabIndex = 64
        Me.Label28.Text = """Anyway"" costs (€)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(38, 597)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 20)
        Me.Label29.TabIndex = 65
        Me.Label29.Text = "Subsidies (€)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(37, 637)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(158, 20)
        Me.Label30.TabIndex = 66
        Me.Label30.Text = "Amount borrowed (€)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(38, 678)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(149, 20)
        Me.Label31.TabIndex = 67
        Me.Label31.Text = "Term of loan (years)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(37, 725)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(162, 20)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "Loan interest rate (%)"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(38, 761)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(185, 43)
        Me.Label33.TabIndex = 69
        Me.Label33.Text = "Return on alternative investment (%/year)"
        '
        'txtTotCost
        '
        Me.txtTotCost.Location = New System.Drawing.Point(227, 516)
        Me.txtTotCost.Name = "txtTotCost"
        Me.txtTotCost.Size = New System.Drawing.Size(87, 26)
        Me.txtTotCost.TabIndex = 70
        Me.txtTotCost.Text = "52000"
        '
        'txtAnyway
        '
        Me.txtAnyway.Location = New System.Drawing.Point(224, 556)
        Me.txtAnyway.Name = "txtAnyway"
        Me.txtAnyway.Size = New System.Drawing.Size(89, 26)
        Me.txtAnyway.TabIndex = 71
        Me.txtAnyway.Text = "20000"
        '
        'txtSubsidies
        '
        Me.txtSubsidies.Location = New System.Drawing.Point(223, 597)
        Me.txtSubsidies.Name = "txtSubsidies"
        Me.txtSubsidies.Size = New System.Drawing.Size(90, 26)
        Me.txtSubsidies.TabIndex = 72
        Me.txtSubsidies.Text = "10000"
        '
        'txtBorrowed
        '
        Me.txtBorrowed.Location = New System.Drawing.Point(223, 637)
        Me.txtBorrowed.Name = "txtBorrowed"
        Me.txtBorrowed.Size = New System.Drawing.Size(88, 26)
        Me.txtBorrowed.TabIndex = 73
        Me.txtBorrowed.Text = "20000"
        '
        'txtLoanTerm
        '
        Me.txtLoanTerm.Location = New System.Drawing.Point(243, 678)
        Me.txtLoanTerm.Name = "txtLoanTerm"
        Me.txtLoanTerm.Size = New System.Drawing.Size(68, 26)
        Me.txtLoanTerm.TabIndex = 74
        Me.txtLoanTerm.Text = "25"
        '
        'txtLoanIntRate
        '
        Me.txtLoanIntRate.Location = New System.Drawing.Point(241, 719)
        Me.txtLoanIntRate.Name = "txtLoanIntRate"
        Me.txtLoanIntRate.Size = New System.Drawing.Size(70, 26)
        Me.txtLoanIntRate.TabIndex = 75
        Me.txtLoanIntRate.Text = "5.0"
        '
        'txtAltIntRate
        '
        Me.txtAltIntRate.Location = New System.Drawing.Point(240, 761)
        Me.txtAltIntRate.Name = "txtAltIntRate"
        Me.txtAltIntRate.Size = New System.Drawing.Size(71, 26)
        Me.txtAltIntRate.TabIndex = 76
        Me.txtAltIntRate.Text = "7.5"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(379, 661)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(192, 43)
        Me.Label34.TabIndex = 77
        Me.Label34.Text = "Energy efficiency improvement costs (€)"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(379, 775)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(176, 43)
        Me.Label35.TabIndex = 78
        Me.Label35.Text = "Own up-front investment in the job (€)"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(727, 139)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(192, 30)
        Me.Label36.TabIndex = 79
        Me.Label36.Text = "Opportunity costs (€)"
        '
        'txtEnEffCosts
        '
        Me.txtEnEffCosts.Location = New System.Drawing.Point(577, 669)
        Me.txtEnEffCosts.Name = "txtEnEffCosts"
        Me.txtEnEffCosts.ReadOnly = True
        Me.txtEnEffCosts.Size = New System.Drawing.Size(97, 26)
        Me.txtEnEffCosts.TabIndex = 80
        '
        'txtOwnUpFront
        '
        Me.txtOwnUpFront.Location = New System.Drawing.Point(567, 772)
        Me.txtOwnUpFront.Name = "txtOwnUpFront"
        Me.txtOwnUpFront.ReadOnly = True
        Me.txtOwnUpFront.Size = New System.Drawing.Size(109, 26)
        Me.txtOwnUpFront.TabIndex = 81
        '
        'txtOppCosts
        '
        Me.txtOppCosts.Location = New System.Drawing.Point(1069, 143)
        Me.txtOppCosts.Name = "txtOppCosts"
        Me.txtOppCosts.ReadOnly = True
        Me.txtOppCosts.Size = New System.Drawing.Size(109, 26)
        Me.txtOppCosts.TabIndex = 82
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(727, 107)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(350, 26)
        Me.Label37.TabIndex = 83
        Me.Label37.Text = "Net present value of mortgage repayments (€)"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(727, 64)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(350, 43)
        Me.Label38.TabIndex = 84
        Me.Label38.Text = "Total mortgage repayments (loan + interest) (€)"
        '
        'txtMortgRepay
        '
        Me.txtMortgRepay.Location = New System.Drawing.Point(1069, 61)
        Me.txtMortgRepay.Name = "txtMortgRepay"
        Me.txtMortgRepay.ReadOnly = True
        Me.txtMortgRepay.Size = New System.Drawing.Size(109, 26)
        Me.txtMortgRepay.TabIndex = 86
        '
        'txtNPVMortg
        '
        Me.txtNPVMortg.Location = New System.Drawing.Point(1069, 107)
        Me.txtNPVMortg.Name = "txtNPVMortg"
        Me.txtNPVMortg.ReadOnly = True
        Me.txtNPVMortg.Size = New System.Drawing.Size(109, 26)
        Me.txtNPVMortg.TabIndex = 87
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(727, 17)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(289, 43)
        Me.Label39.TabIndex = 88
        Me.Label39.Text = "Monthly mortgage payments (€/month)"
        '
        'txtMthlyRepay
        '
        Me.txtMthlyRepay.Location = New System.Drawing.Point(1069, 17)
        Me.txtMthlyRepay.Name = "txtMthlyRepay"
        Me.txtMthlyRepay.ReadOnly = True
        Me.txtMthlyRepay.Size = New System.Drawing.Size(107, 26)
        Me.txtMthlyRepay.TabIndex = 89
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(379, 725)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(192, 50)
        Me.Label40.TabIndex = 90
        Me.Label40.Text = "Net present value of tenants' energy savings (€)"
        '
        'txtNPVTotInv
        '
        Me.txtNPVTotInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNPVTotInv.Location = New System.Drawing.Point(1198, 181)
        Me.txtNPVTotInv.Name = "txtNPVTotInv"
        Me.txtNPVTotInv.ReadOnly = True
        Me.txtNPVTotInv.Size = New System.Drawing.Size(109, 26)
        Me.txtNPVTotInv.TabIndex = 91
        '
        'Chart1
        '
        ChartArea1.AxisY.Title = "euro"
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(1349, 25)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.IsVisibleInLegend = False
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(378, 361)
        Me.Chart1.TabIndex = 92
        Me.Chart1.Text = "Chart1"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Teal
        Me.Label41.Location = New System.Drawing.Point(727, 350)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(293, 22)
        Me.Label41.TabIndex = 93
        Me.Label41.Text = "You will start to make a profit in"
        '
        'txtBreakEven
        '
        Me.txtBreakEven.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBreakEven.Location = New System.Drawing.Point(1051, 349)
        Me.txtBreakEven.Name = "txtBreakEven"
        Me.txtBreakEven.ReadOnly = True
        Me.txtBreakEven.Size = New System.Drawing.Size(256, 28)
        Me.txtBreakEven.TabIndex = 94
        '
        'Chart2
        '
        ChartArea2.AxisX.Title = "months"
        ChartArea2.AxisY.Title = "euros"
        ChartArea2.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Me.Chart2.Location = New System.Drawing.Point(743, 438)
        Me.Chart2.Name = "Chart2"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series2.Color = System.Drawing.Color.Red
        Series2.IsVisibleInLegend = False
        Series2.Name = "Series1"
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series3.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Series3.Name = "Series2"
        Me.Chart2.Series.Add(Series2)
        Me.Chart2.Series.Add(Series3)
        Me.Chart2.Size = New System.Drawing.Size(463, 360)
        Me.Chart2.TabIndex = 95
        Me.Chart2.Text = "Chart2"
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(800, 799)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(378, 59)
        Me.Label42.TabIndex = 97
        Me.Label42.Text = "Cumulative NPV of costs (red) and benefits (green) (€)"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Teal
        Me.Label43.Location = New System.Drawing.Point(727, 397)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(313, 22)
        Me.Label43.TabIndex = 98
        Me.Label43.Text = "Simple break-even will occur after"
        '
        'txtSimpleBreakEven
        '
        Me.txtSimpleBreakEven.Location = New System.Drawing.Point(1077, 396)
        Me.txtSimpleBreakEven.Name = "txtSimpleBreakEven"
        Me.txtSimpleBreakEven.ReadOnly = True
        Me.txtSimpleBreakEven.Size = New System.Drawing.Size(230, 26)
        Me.txtSimpleBreakEven.TabIndex = 99
        '
        'Chart3
        '
        ChartArea3.AxisX.Title = "months"
        ChartArea3.AxisY.Title = "euros"
        ChartArea3.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea3)
        Me.Chart3.Location = New System.Drawing.Point(1264, 444)
        Me.Chart3.Name = "Chart3"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series4.Color = System.Drawing.Color.Red
        Series4.IsVisibleInLegend = False
        Series4.Name = "Series1"
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series5.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Series5.Name = "Series2"
        Me.Chart3.Series.Add(Series4)
        Me.Chart3.Series.Add(Series5)
        Me.Chart3.Size = New System.Drawing.Size(463, 360)
        Me.Chart3.TabIndex = 100
        Me.Chart3.Text = "Chart3"
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(1358, 807)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(315, 51)
        Me.Label44.TabIndex = 101
        Me.Label44.Text = "Simple break-even chart: costs (red); benefits (green) (€)"
        '
        'btnChart
        '
        Me.btnChart.Location = New System.Drawing.Point(1740, 25)
        Me.btnChart.Name = "btnChart"
        Me.btnChart.Size = New System.Drawing.Size(170, 60)
        Me.btnChart.TabIndex = 102
        Me.btnChart.Text = "Redraw chart from the boxes"
        Me.btnChart.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1924, 877)
        Me.Controls.Add(Me.btnChart)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.txtSimpleBreakEven)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.txtBreakEven)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.txtNPVTotInv)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.txtMthlyRepay)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.txtNPVMortg)
        Me.Controls.Add(Me.txtMortgRepay)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.txtOppCosts)
        Me.Controls.Add(Me.txtOwnUpFront)
        Me.Controls.Add(Me.txtEnEffCosts)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtAltIntRate)
        Me.Controls.Add(Me.txtLoanIntRate)
        Me.Controls.Add(Me.txtLoanTerm)
        Me.Controls.Add(Me.txtBorrowed)
        Me.Controls.Add(Me.txtSubsidies)
        Me.Controls.Add(Me.txtAnyway)
        Me.Controls.Add(Me.txtTotCost)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.btnInstructions)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtNPVLossGain)
        Me.Controls.Add(Me.txtNPVRentInc)
        Me.Controls.Add(Me.txtNPVTaxRedn)
        Me.Controls.Add(Me.txtNPVEnSav)
        Me.Controls.Add(Me.txtCO2Redn25Y)
        Me.Controls.Add(Me.txtPostRetCO2TaxPM)
        Me.Controls.Add(Me.txtPreRetCO2taxPM)
        Me.Controls.Add(Me.txtTntPostRetTaxPC)
        Me.Controls.Add(Me.txtTntPreRetTaxPC)
        Me.Controls.Add(Me.postRetCO2PY)
        Me.Controls.Add(Me.preRetCO2PY)
        Me.Controls.Add(Me.txtPostRetkgCO2)
        Me.Controls.Add(Me.txtPreRetkgCO2)
        Me.Controls.Add(Me.txtEnSav25Y)
        Me.Controls.Add(Me.txtEnSaved)
        Me.Controls.Add(Me.comboPostRet)
        Me.Controls.Add(Me.comboPreRet)
        Me.Controls.Add(Me.txtCO2TaxRate)
        Me.Controls.Add(Me.txtDiscRate)
        Me.Controls.Add(Me.txt3YrRentIncr)
        Me.Controls.Add(Me.txtPostRetRent)
        Me.Controls.Add(Me.txtPreRetRent)
        Me.Controls.Add(Me.txtEnCost)
        Me.Controls.Add(Me.txtFloorArea)
        Me.Controls.Add(Me.txtPostRetCons)
        Me.Controls.Add(Me.txtPreRetCons)
        Me.Controls.Add(Me.btnRecalcuate)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.Text = "Landlord/landlady CBA"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents btnRecalcuate As Button
    Friend WithEvents txtPreRetCons As TextBox
    Friend WithEvents txtPostRetCons As TextBox
    Friend WithEvents txtFloorArea As TextBox
    Friend WithEvents txtEnCost As TextBox
    Friend WithEvents txtPreRetRent As TextBox
    Friend WithEvents txtPostRetRent As TextBox
    Friend WithEvents txt3YrRentIncr As TextBox
    Friend WithEvents txtDiscRate As TextBox
    Friend WithEvents txtCO2TaxRate As TextBox
    Friend WithEvents comboPreRet As ComboBox
    Friend WithEvents comboPostRet As ComboBox
    Friend WithEvents txtEnSaved As TextBox
    Friend WithEvents txtEnSav25Y As TextBox
    Friend WithEvents txtPreRetkgCO2 As TextBox
    Friend WithEvents txtPostRetkgCO2 As TextBox
    Friend WithEvents preRetCO2PY As TextBox
    Friend WithEvents postRetCO2PY As TextBox
    Friend WithEvents txtTntPreRetTaxPC As TextBox
    Friend WithEvents txtTntPostRetTaxPC As TextBox
    Friend WithEvents txtPreRetCO2taxPM As TextBox
    Friend WithEvents txtPostRetCO2TaxPM As TextBox
    Friend WithEvents txtCO2Redn25Y As TextBox
    Friend WithEvents txtNPVEnSav As TextBox
    Friend WithEvents txtNPVTaxRedn As TextBox
    Friend WithEvents txtNPVRentInc As TextBox
    Friend WithEvents txtNPVLossGain As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents btnInstructions As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents txtTotCost As TextBox
    Friend WithEvents txtAnyway As TextBox
    Friend WithEvents txtSubsidies As TextBox
    Friend WithEvents txtBorrowed As TextBox
    Friend WithEvents txtLoanTerm As TextBox
    Friend WithEvents txtLoanIntRate As TextBox
    Friend WithEvents txtAltIntRate As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents txtEnEffCosts As TextBox
    Friend WithEvents txtOwnUpFront As TextBox
    Friend WithEvents txtOppCosts As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents txtMortgRepay As TextBox
    Friend WithEvents txtNPVMortg As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents txtMthlyRepay As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents txtNPVTotInv As TextBox
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents Label41 As Label
    Friend WithEvents txtBreakEven As TextBox
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents txtSimpleBreakEven As TextBox
    Friend WithEvents Chart3 As DataVisualization.Charting.Chart
    Friend WithEvents Label44 As Label
    Friend WithEvents btnChart As Button
End Class
