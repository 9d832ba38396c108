Partial Class FrmStats
	Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.lblProjectedGross = New System.Windows.Forms.Label()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
		Me.Label578 = New System.Windows.Forms.Label()
		Me.lblAvgExpenses = New System.Windows.Forms.Label()
		Me.lblAvgRecoveredFees = New System.Windows.Forms.Label()
		Me.lblAvgNetExpenses = New System.Windows.Forms.Label()
		Me.lblTotalExpenses = New System.Windows.Forms.Label()
		Me.lblTotalRecoveredFees = New System.Windows.Forms.Label()
		Me.lblTotalNetExpenses = New System.Windows.Forms.Label()
		Me.lblAverageValuesHeader = New System.Windows.Forms.Label()
		Me.lblTotalValuesHeader = New System.Windows.Forms.Label()
		Me.lblAvgCollectionsPer = New System.Windows.Forms.Label()
		Me.lblTotalCollectionsPer = New System.Windows.Forms.Label()
		Me.lblAvgJudgmentPer = New System.Windows.Forms.Label()
		Me.lblTotalJudgmentPer = New System.Windows.Forms.Label()
		Me.lblAvgCollectionsValue = New System.Windows.Forms.Label()
		Me.lblTotalCollectionsValue = New System.Windows.Forms.Label()
		Me.lblAvgJudgmentValue = New System.Windows.Forms.Label()
		Me.lblTotalJudgmentValue = New System.Windows.Forms.Label()
		Me.lblAvgCollection = New System.Windows.Forms.Label()
		Me.lblAvgJudgment = New System.Windows.Forms.Label()
		Me.lblTotalCollection = New System.Windows.Forms.Label()
		Me.lblTotalJudgment = New System.Windows.Forms.Label()
		Me.lblCollectionsPerHeader = New System.Windows.Forms.Label()
		Me.lblCollectionsPer10 = New System.Windows.Forms.Label()
		Me.lblCollectionsPer9 = New System.Windows.Forms.Label()
		Me.lblCollectionsPer8 = New System.Windows.Forms.Label()
		Me.lblCollectionsPer7 = New System.Windows.Forms.Label()
		Me.lblCollectionsPer6 = New System.Windows.Forms.Label()
		Me.lblCollectionsPer5 = New System.Windows.Forms.Label()
		Me.lblCollectionsPer4 = New System.Windows.Forms.Label()
		Me.lblCollectionsPer3 = New System.Windows.Forms.Label()
		Me.lblCollectionsPer2 = New System.Windows.Forms.Label()
		Me.lblCollectionsPer1 = New System.Windows.Forms.Label()
		Me.lblCollectionValueHeader = New System.Windows.Forms.Label()
		Me.lblCollectionsHeader = New System.Windows.Forms.Label()
		Me.lblJudgmentPerHeader = New System.Windows.Forms.Label()
		Me.lblJudgmentPer10 = New System.Windows.Forms.Label()
		Me.lblJudgmentPer9 = New System.Windows.Forms.Label()
		Me.lblJudgmentPer8 = New System.Windows.Forms.Label()
		Me.lblJudgmentPer7 = New System.Windows.Forms.Label()
		Me.lblJudgmentPer6 = New System.Windows.Forms.Label()
		Me.lblJudgmentPer5 = New System.Windows.Forms.Label()
		Me.lblJudgmentPer4 = New System.Windows.Forms.Label()
		Me.lblJudgmentPer3 = New System.Windows.Forms.Label()
		Me.lblJudgmentPer2 = New System.Windows.Forms.Label()
		Me.lblJudgmentPer1 = New System.Windows.Forms.Label()
		Me.lblJudgmentValue1 = New System.Windows.Forms.Label()
		Me.lblCollectionsValue10 = New System.Windows.Forms.Label()
		Me.lblCollectionsValue9 = New System.Windows.Forms.Label()
		Me.lblCollectionsValue8 = New System.Windows.Forms.Label()
		Me.lblCollectionsValue7 = New System.Windows.Forms.Label()
		Me.lblCollectionsValue6 = New System.Windows.Forms.Label()
		Me.lblCollectionsValue5 = New System.Windows.Forms.Label()
		Me.lblCollectionsValue4 = New System.Windows.Forms.Label()
		Me.lblCollectionsValue3 = New System.Windows.Forms.Label()
		Me.lblCollectionsValue2 = New System.Windows.Forms.Label()
		Me.lblCollectionsValue1 = New System.Windows.Forms.Label()
		Me.lblJudgmentRecoveredHeader = New System.Windows.Forms.Label()
		Me.lblJudgmentValue10 = New System.Windows.Forms.Label()
		Me.lblJudgmentValue9 = New System.Windows.Forms.Label()
		Me.lblJudgmentValue8 = New System.Windows.Forms.Label()
		Me.lblJudgmentValue7 = New System.Windows.Forms.Label()
		Me.lblJudgmentValue6 = New System.Windows.Forms.Label()
		Me.lblJudgmentValue5 = New System.Windows.Forms.Label()
		Me.lblJudgmentValue4 = New System.Windows.Forms.Label()
		Me.lblJudgmentValue3 = New System.Windows.Forms.Label()
		Me.lblJudgmentValue2 = New System.Windows.Forms.Label()
		Me.lblExpenses10 = New System.Windows.Forms.Label()
		Me.lblRecoveredFees10 = New System.Windows.Forms.Label()
		Me.lblNetExpenses10 = New System.Windows.Forms.Label()
		Me.lblCollection10 = New System.Windows.Forms.Label()
		Me.lblYear10 = New System.Windows.Forms.Label()
		Me.lblJudgment10 = New System.Windows.Forms.Label()
		Me.lblExpenses9 = New System.Windows.Forms.Label()
		Me.lblRecoveredFees9 = New System.Windows.Forms.Label()
		Me.lblNetExpenses9 = New System.Windows.Forms.Label()
		Me.lblCollection9 = New System.Windows.Forms.Label()
		Me.lblYear9 = New System.Windows.Forms.Label()
		Me.lblJudgment9 = New System.Windows.Forms.Label()
		Me.lblExpenses8 = New System.Windows.Forms.Label()
		Me.lblRecoveredFees8 = New System.Windows.Forms.Label()
		Me.lblNetExpenses8 = New System.Windows.Forms.Label()
		Me.lblCollection8 = New System.Windows.Forms.Label()
		Me.lblYear8 = New System.Windows.Forms.Label()
		Me.lblJudgment8 = New System.Windows.Forms.Label()
		Me.lblExpenses7 = New System.Windows.Forms.Label()
		Me.lblRecoveredFees7 = New System.Windows.Forms.Label()
		Me.lblNetExpenses7 = New System.Windows.Forms.Label()
		Me.lblCollection7 = New System.Windows.Forms.Label()
		Me.lblYear7 = New System.Windows.Forms.Label()
		Me.lblJudgment7 = New System.Windows.Forms.Label()
		Me.lblExpenses6 = New System.Windows.Forms.Label()
		Me.lblRecoveredFees6 = New System.Windows.Forms.Label()
		Me.lblNetExpenses6 = New System.Windows.Forms.Label()
		Me.lblCollection6 = New System.Windows.Forms.Label()
		Me.lblYear6 = New System.Windows.Forms.Label()
		Me.lblJudgment6 = New System.Windows.Forms.Label()
		Me.lblExpenses5 = New System.Windows.Forms.Label()
		Me.lblRecoveredFees5 = New System.Windows.Forms.Label()
		Me.lblNetExpenses5 = New System.Windows.Forms.Label()
		Me.lblCollection5 = New System.Windows.Forms.Label()
		Me.lblYear5 = New System.Windows.Forms.Label()
		Me.lblJudgment5 = New System.Windows.Forms.Label()
		Me.lblExpenses4 = New System.Windows.Forms.Label()
		Me.lblRecoveredFees4 = New System.Windows.Forms.Label()
		Me.lblNetExpenses4 = New System.Windows.Forms.Label()
		Me.lblCollection4 = New System.Windows.Forms.Label()
		Me.lblYear4 = New System.Windows.Forms.Label()
		Me.lblJudgment4 = New System.Windows.Forms.Label()
		Me.lblExpenses3 = New System.Windows.Forms.Label()
		Me.lblRecoveredFees3 = New System.Windows.Forms.Label()
		Me.lblNetExpenses3 = New System.Windows.Forms.Label()
		Me.lblCollection3 = New System.Windows.Forms.Label()
		Me.lblYear3 = New System.Windows.Forms.Label()
		Me.lblJudgment3 = New System.Windows.Forms.Label()
		Me.lblExpenses2 = New System.Windows.Forms.Label()
		Me.lblRecoveredFees2 = New System.Windows.Forms.Label()
		Me.lblNetExpenses2 = New System.Windows.Forms.Label()
		Me.lblCollection2 = New System.Windows.Forms.Label()
		Me.lblYear2 = New System.Windows.Forms.Label()
		Me.lblJudgment2 = New System.Windows.Forms.Label()
		Me.lblExpensesMainHeader = New System.Windows.Forms.Label()
		Me.lblExpenses1 = New System.Windows.Forms.Label()
		Me.lblRecoveredFees1 = New System.Windows.Forms.Label()
		Me.lblNetExpenses1 = New System.Windows.Forms.Label()
		Me.lblCollection1 = New System.Windows.Forms.Label()
		Me.lblJudgmentValueHeader = New System.Windows.Forms.Label()
		Me.lblCollectionsRecoveredHeader = New System.Windows.Forms.Label()
		Me.lblJudgmentHeader = New System.Windows.Forms.Label()
		Me.lblExpensesHeader = New System.Windows.Forms.Label()
		Me.lblRecoveredFeesHeader = New System.Windows.Forms.Label()
		Me.lblNetExpensesHeader = New System.Windows.Forms.Label()
		Me.lblYearHeader = New System.Windows.Forms.Label()
		Me.lblYear1 = New System.Windows.Forms.Label()
		Me.lblJudgment1 = New System.Windows.Forms.Label()
		Me.cmdExit = New System.Windows.Forms.Button()
		Me.Line1 = New System.Windows.Forms.Label()
		Me.Line2 = New System.Windows.Forms.Label()
		Me.Line3 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.lblMonthJL11 = New System.Windows.Forms.Label()
		Me.lblMonthJL21 = New System.Windows.Forms.Label()
		Me.lblLastYear2 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.lblLastYear1 = New System.Windows.Forms.Label()
		Me.lblMonthJL12 = New System.Windows.Forms.Label()
		Me.lblMonthJL22 = New System.Windows.Forms.Label()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.lblMonthJL13 = New System.Windows.Forms.Label()
		Me.lblMonthJL23 = New System.Windows.Forms.Label()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.lblMonthJL14 = New System.Windows.Forms.Label()
		Me.lblMonthJL24 = New System.Windows.Forms.Label()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.lblMonthJL15 = New System.Windows.Forms.Label()
		Me.lblMonthJL25 = New System.Windows.Forms.Label()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.lblMonthJL16 = New System.Windows.Forms.Label()
		Me.lblMonthJL26 = New System.Windows.Forms.Label()
		Me.Label24 = New System.Windows.Forms.Label()
		Me.lblMonthJL17 = New System.Windows.Forms.Label()
		Me.lblMonthJL27 = New System.Windows.Forms.Label()
		Me.Label27 = New System.Windows.Forms.Label()
		Me.lblMonthJL18 = New System.Windows.Forms.Label()
		Me.lblMonthJL28 = New System.Windows.Forms.Label()
		Me.Label30 = New System.Windows.Forms.Label()
		Me.lblMonthJL19 = New System.Windows.Forms.Label()
		Me.lblMonthJL29 = New System.Windows.Forms.Label()
		Me.Label33 = New System.Windows.Forms.Label()
		Me.lblMonthJL110 = New System.Windows.Forms.Label()
		Me.lblMonthJL210 = New System.Windows.Forms.Label()
		Me.Label36 = New System.Windows.Forms.Label()
		Me.lblMonthJL111 = New System.Windows.Forms.Label()
		Me.lblMonthJL112 = New System.Windows.Forms.Label()
		Me.lblMonthJL212 = New System.Windows.Forms.Label()
		Me.lblMonthJL211 = New System.Windows.Forms.Label()
		Me.Label41 = New System.Windows.Forms.Label()
		Me.Label42 = New System.Windows.Forms.Label()
		Me.Label43 = New System.Windows.Forms.Label()
		Me.lblMonthCL212 = New System.Windows.Forms.Label()
		Me.lblMonthCL211 = New System.Windows.Forms.Label()
		Me.lblMonthCL210 = New System.Windows.Forms.Label()
		Me.lblMonthCL29 = New System.Windows.Forms.Label()
		Me.lblMonthCL28 = New System.Windows.Forms.Label()
		Me.lblMonthCL27 = New System.Windows.Forms.Label()
		Me.lblMonthCL26 = New System.Windows.Forms.Label()
		Me.lblMonthCL25 = New System.Windows.Forms.Label()
		Me.lblMonthCL24 = New System.Windows.Forms.Label()
		Me.lblMonthCL23 = New System.Windows.Forms.Label()
		Me.lblMonthCL22 = New System.Windows.Forms.Label()
		Me.lblMonthCL21 = New System.Windows.Forms.Label()
		Me.lblLastYear2C = New System.Windows.Forms.Label()
		Me.lblMonthCL112 = New System.Windows.Forms.Label()
		Me.lblMonthCL111 = New System.Windows.Forms.Label()
		Me.lblMonthCL110 = New System.Windows.Forms.Label()
		Me.lblMonthCL19 = New System.Windows.Forms.Label()
		Me.lblMonthCL18 = New System.Windows.Forms.Label()
		Me.lblMonthCL17 = New System.Windows.Forms.Label()
		Me.lblMonthCL16 = New System.Windows.Forms.Label()
		Me.lblMonthCL15 = New System.Windows.Forms.Label()
		Me.lblMonthCL14 = New System.Windows.Forms.Label()
		Me.lblMonthCL13 = New System.Windows.Forms.Label()
		Me.lblMonthCL12 = New System.Windows.Forms.Label()
		Me.lblMonthCL11 = New System.Windows.Forms.Label()
		Me.lblLastYear1C = New System.Windows.Forms.Label()
		Me.Label44 = New System.Windows.Forms.Label()
		Me.Label45 = New System.Windows.Forms.Label()
		Me.lblProjectedNet = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.lblJudgmentN10 = New System.Windows.Forms.Label()
		Me.lblJudgmentN9 = New System.Windows.Forms.Label()
		Me.lblJudgmentN8 = New System.Windows.Forms.Label()
		Me.lblJudgmentN7 = New System.Windows.Forms.Label()
		Me.lblJudgmentN6 = New System.Windows.Forms.Label()
		Me.lblJudgmentN5 = New System.Windows.Forms.Label()
		Me.lblJudgmentN4 = New System.Windows.Forms.Label()
		Me.lblJudgmentN3 = New System.Windows.Forms.Label()
		Me.lblJudgmentN2 = New System.Windows.Forms.Label()
		Me.lblJudgmentN1 = New System.Windows.Forms.Label()
		Me.lblMonthJL312 = New System.Windows.Forms.Label()
		Me.lblMonthJL311 = New System.Windows.Forms.Label()
		Me.lblMonthJL310 = New System.Windows.Forms.Label()
		Me.lblMonthJL39 = New System.Windows.Forms.Label()
		Me.lblMonthJL38 = New System.Windows.Forms.Label()
		Me.lblMonthJL37 = New System.Windows.Forms.Label()
		Me.lblMonthJL36 = New System.Windows.Forms.Label()
		Me.lblMonthJL35 = New System.Windows.Forms.Label()
		Me.lblMonthJL34 = New System.Windows.Forms.Label()
		Me.lblMonthJL33 = New System.Windows.Forms.Label()
		Me.lblMonthJL32 = New System.Windows.Forms.Label()
		Me.lblMonthJL31 = New System.Windows.Forms.Label()
		Me.lblLastYear3 = New System.Windows.Forms.Label()
		Me.lblTotalBilled = New System.Windows.Forms.Label()
		Me.lblTotalBilledPaid = New System.Windows.Forms.Label()
		Me.lblTotalBilledOwed = New System.Windows.Forms.Label()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.TabControl1 = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.lblMonthJL1012 = New System.Windows.Forms.Label()
		Me.lblMonthJL1011 = New System.Windows.Forms.Label()
		Me.lblMonthJL1010 = New System.Windows.Forms.Label()
		Me.lblMonthJL109 = New System.Windows.Forms.Label()
		Me.lblMonthJL108 = New System.Windows.Forms.Label()
		Me.lblMonthJL107 = New System.Windows.Forms.Label()
		Me.lblMonthJL106 = New System.Windows.Forms.Label()
		Me.lblMonthJL105 = New System.Windows.Forms.Label()
		Me.lblMonthJL104 = New System.Windows.Forms.Label()
		Me.lblMonthJL103 = New System.Windows.Forms.Label()
		Me.lblMonthJL102 = New System.Windows.Forms.Label()
		Me.lblMonthJL101 = New System.Windows.Forms.Label()
		Me.lblLastYear10 = New System.Windows.Forms.Label()
		Me.lblMonthJL912 = New System.Windows.Forms.Label()
		Me.lblMonthJL911 = New System.Windows.Forms.Label()
		Me.lblMonthJL910 = New System.Windows.Forms.Label()
		Me.lblMonthJL99 = New System.Windows.Forms.Label()
		Me.lblMonthJL98 = New System.Windows.Forms.Label()
		Me.lblMonthJL97 = New System.Windows.Forms.Label()
		Me.lblMonthJL96 = New System.Windows.Forms.Label()
		Me.lblMonthJL95 = New System.Windows.Forms.Label()
		Me.lblMonthJL94 = New System.Windows.Forms.Label()
		Me.lblMonthJL93 = New System.Windows.Forms.Label()
		Me.lblMonthJL92 = New System.Windows.Forms.Label()
		Me.lblMonthJL91 = New System.Windows.Forms.Label()
		Me.lblLastYear9 = New System.Windows.Forms.Label()
		Me.lblLastYear7 = New System.Windows.Forms.Label()
		Me.lblMonthJL812 = New System.Windows.Forms.Label()
		Me.lblMonthJL71 = New System.Windows.Forms.Label()
		Me.lblMonthJL811 = New System.Windows.Forms.Label()
		Me.lblMonthJL61 = New System.Windows.Forms.Label()
		Me.lblMonthJL810 = New System.Windows.Forms.Label()
		Me.lblMonthJL89 = New System.Windows.Forms.Label()
		Me.lblMonthJL72 = New System.Windows.Forms.Label()
		Me.lblMonthJL88 = New System.Windows.Forms.Label()
		Me.lblMonthJL62 = New System.Windows.Forms.Label()
		Me.lblMonthJL87 = New System.Windows.Forms.Label()
		Me.lblMonthJL86 = New System.Windows.Forms.Label()
		Me.lblMonthJL73 = New System.Windows.Forms.Label()
		Me.lblMonthJL85 = New System.Windows.Forms.Label()
		Me.lblMonthJL63 = New System.Windows.Forms.Label()
		Me.lblMonthJL84 = New System.Windows.Forms.Label()
		Me.lblMonthJL83 = New System.Windows.Forms.Label()
		Me.lblMonthJL74 = New System.Windows.Forms.Label()
		Me.lblMonthJL82 = New System.Windows.Forms.Label()
		Me.lblMonthJL64 = New System.Windows.Forms.Label()
		Me.lblMonthJL81 = New System.Windows.Forms.Label()
		Me.lblLastYear8 = New System.Windows.Forms.Label()
		Me.lblMonthJL75 = New System.Windows.Forms.Label()
		Me.lblMonthJL65 = New System.Windows.Forms.Label()
		Me.lblMonthJL76 = New System.Windows.Forms.Label()
		Me.lblMonthJL66 = New System.Windows.Forms.Label()
		Me.lblMonthJL77 = New System.Windows.Forms.Label()
		Me.lblMonthJL67 = New System.Windows.Forms.Label()
		Me.lblMonthJL78 = New System.Windows.Forms.Label()
		Me.lblMonthJL68 = New System.Windows.Forms.Label()
		Me.lblMonthJL79 = New System.Windows.Forms.Label()
		Me.lblMonthJL69 = New System.Windows.Forms.Label()
		Me.lblMonthJL710 = New System.Windows.Forms.Label()
		Me.lblMonthJL610 = New System.Windows.Forms.Label()
		Me.lblMonthJL611 = New System.Windows.Forms.Label()
		Me.lblMonthJL612 = New System.Windows.Forms.Label()
		Me.lblMonthJL711 = New System.Windows.Forms.Label()
		Me.lblMonthJL712 = New System.Windows.Forms.Label()
		Me.lblLastYear6 = New System.Windows.Forms.Label()
		Me.lblMonthJL512 = New System.Windows.Forms.Label()
		Me.lblMonthJL511 = New System.Windows.Forms.Label()
		Me.lblMonthJL510 = New System.Windows.Forms.Label()
		Me.lblMonthJL59 = New System.Windows.Forms.Label()
		Me.lblMonthJL58 = New System.Windows.Forms.Label()
		Me.lblMonthJL57 = New System.Windows.Forms.Label()
		Me.lblMonthJL56 = New System.Windows.Forms.Label()
		Me.lblMonthJL55 = New System.Windows.Forms.Label()
		Me.lblMonthJL54 = New System.Windows.Forms.Label()
		Me.lblMonthJL53 = New System.Windows.Forms.Label()
		Me.lblMonthJL52 = New System.Windows.Forms.Label()
		Me.lblMonthJL51 = New System.Windows.Forms.Label()
		Me.lblLastYear5 = New System.Windows.Forms.Label()
		Me.lblMonthJL412 = New System.Windows.Forms.Label()
		Me.lblMonthJL411 = New System.Windows.Forms.Label()
		Me.lblMonthJL410 = New System.Windows.Forms.Label()
		Me.lblMonthJL49 = New System.Windows.Forms.Label()
		Me.lblMonthJL48 = New System.Windows.Forms.Label()
		Me.lblMonthJL47 = New System.Windows.Forms.Label()
		Me.lblMonthJL46 = New System.Windows.Forms.Label()
		Me.lblMonthJL45 = New System.Windows.Forms.Label()
		Me.lblMonthJL44 = New System.Windows.Forms.Label()
		Me.lblMonthJL43 = New System.Windows.Forms.Label()
		Me.lblMonthJL42 = New System.Windows.Forms.Label()
		Me.lblMonthJL41 = New System.Windows.Forms.Label()
		Me.lblLastYear4 = New System.Windows.Forms.Label()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.lblMonthCL1012 = New System.Windows.Forms.Label()
		Me.lblMonthCL1011 = New System.Windows.Forms.Label()
		Me.lblMonthCL1010 = New System.Windows.Forms.Label()
		Me.lblMonthCL109 = New System.Windows.Forms.Label()
		Me.lblMonthCL108 = New System.Windows.Forms.Label()
		Me.lblMonthCL107 = New System.Windows.Forms.Label()
		Me.lblMonthCL106 = New System.Windows.Forms.Label()
		Me.lblMonthCL105 = New System.Windows.Forms.Label()
		Me.lblMonthCL104 = New System.Windows.Forms.Label()
		Me.lblMonthCL103 = New System.Windows.Forms.Label()
		Me.lblMonthCL102 = New System.Windows.Forms.Label()
		Me.lblMonthCL101 = New System.Windows.Forms.Label()
		Me.lblLastYear10C = New System.Windows.Forms.Label()
		Me.lblMonthCL912 = New System.Windows.Forms.Label()
		Me.lblMonthCL911 = New System.Windows.Forms.Label()
		Me.lblMonthCL910 = New System.Windows.Forms.Label()
		Me.lblMonthCL99 = New System.Windows.Forms.Label()
		Me.lblMonthCL98 = New System.Windows.Forms.Label()
		Me.lblMonthCL97 = New System.Windows.Forms.Label()
		Me.lblMonthCL96 = New System.Windows.Forms.Label()
		Me.lblMonthCL95 = New System.Windows.Forms.Label()
		Me.lblMonthCL94 = New System.Windows.Forms.Label()
		Me.lblMonthCL93 = New System.Windows.Forms.Label()
		Me.lblMonthCL92 = New System.Windows.Forms.Label()
		Me.lblMonthCL91 = New System.Windows.Forms.Label()
		Me.lblLastYear9C = New System.Windows.Forms.Label()
		Me.lblLastYear7C = New System.Windows.Forms.Label()
		Me.lblMonthCL812 = New System.Windows.Forms.Label()
		Me.lblMonthCL71 = New System.Windows.Forms.Label()
		Me.lblMonthCL811 = New System.Windows.Forms.Label()
		Me.lblMonthCL61 = New System.Windows.Forms.Label()
		Me.lblMonthCL810 = New System.Windows.Forms.Label()
		Me.lblMonthCL89 = New System.Windows.Forms.Label()
		Me.lblMonthCL72 = New System.Windows.Forms.Label()
		Me.lblMonthCL88 = New System.Windows.Forms.Label()
		Me.lblMonthCL62 = New System.Windows.Forms.Label()
		Me.lblMonthCL87 = New System.Windows.Forms.Label()
		Me.lblMonthCL86 = New System.Windows.Forms.Label()
		Me.lblMonthCL73 = New System.Windows.Forms.Label()
		Me.lblMonthCL85 = New System.Windows.Forms.Label()
		Me.lblMonthCL63 = New System.Windows.Forms.Label()
		Me.lblMonthCL84 = New System.Windows.Forms.Label()
		Me.lblMonthCL83 = New System.Windows.Forms.Label()
		Me.lblMonthCL74 = New System.Windows.Forms.Label()
		Me.lblMonthCL82 = New System.Windows.Forms.Label()
		Me.lblMonthCL64 = New System.Windows.Forms.Label()
		Me.lblMonthCL81 = New System.Windows.Forms.Label()
		Me.lblLastYear8C = New System.Windows.Forms.Label()
		Me.lblMonthCL75 = New System.Windows.Forms.Label()
		Me.lblMonthCL65 = New System.Windows.Forms.Label()
		Me.lblMonthCL76 = New System.Windows.Forms.Label()
		Me.lblMonthCL66 = New System.Windows.Forms.Label()
		Me.lblMonthCL77 = New System.Windows.Forms.Label()
		Me.lblMonthCL67 = New System.Windows.Forms.Label()
		Me.lblMonthCL78 = New System.Windows.Forms.Label()
		Me.lblMonthCL68 = New System.Windows.Forms.Label()
		Me.lblMonthCL79 = New System.Windows.Forms.Label()
		Me.lblMonthCL69 = New System.Windows.Forms.Label()
		Me.lblMonthCL710 = New System.Windows.Forms.Label()
		Me.lblMonthCL610 = New System.Windows.Forms.Label()
		Me.lblMonthCL611 = New System.Windows.Forms.Label()
		Me.lblMonthCL612 = New System.Windows.Forms.Label()
		Me.lblMonthCL711 = New System.Windows.Forms.Label()
		Me.lblMonthCL712 = New System.Windows.Forms.Label()
		Me.lblLastYear6C = New System.Windows.Forms.Label()
		Me.lblMonthCL512 = New System.Windows.Forms.Label()
		Me.lblMonthCL511 = New System.Windows.Forms.Label()
		Me.lblMonthCL510 = New System.Windows.Forms.Label()
		Me.lblMonthCL59 = New System.Windows.Forms.Label()
		Me.lblMonthCL58 = New System.Windows.Forms.Label()
		Me.lblMonthCL57 = New System.Windows.Forms.Label()
		Me.lblMonthCL56 = New System.Windows.Forms.Label()
		Me.lblMonthCL55 = New System.Windows.Forms.Label()
		Me.lblMonthCL54 = New System.Windows.Forms.Label()
		Me.lblMonthCL53 = New System.Windows.Forms.Label()
		Me.lblMonthCL52 = New System.Windows.Forms.Label()
		Me.lblMonthCL51 = New System.Windows.Forms.Label()
		Me.lblLastYear5C = New System.Windows.Forms.Label()
		Me.lblMonthCL412 = New System.Windows.Forms.Label()
		Me.lblMonthCL411 = New System.Windows.Forms.Label()
		Me.lblMonthCL410 = New System.Windows.Forms.Label()
		Me.lblMonthCL49 = New System.Windows.Forms.Label()
		Me.lblMonthCL48 = New System.Windows.Forms.Label()
		Me.lblMonthCL47 = New System.Windows.Forms.Label()
		Me.lblMonthCL46 = New System.Windows.Forms.Label()
		Me.lblMonthCL45 = New System.Windows.Forms.Label()
		Me.lblMonthCL44 = New System.Windows.Forms.Label()
		Me.lblMonthCL43 = New System.Windows.Forms.Label()
		Me.lblMonthCL42 = New System.Windows.Forms.Label()
		Me.lblMonthCL41 = New System.Windows.Forms.Label()
		Me.lblLastYear4C = New System.Windows.Forms.Label()
		Me.lblMonthCL312 = New System.Windows.Forms.Label()
		Me.lblMonthCL311 = New System.Windows.Forms.Label()
		Me.lblMonthCL310 = New System.Windows.Forms.Label()
		Me.lblMonthCL39 = New System.Windows.Forms.Label()
		Me.lblMonthCL38 = New System.Windows.Forms.Label()
		Me.lblMonthCL37 = New System.Windows.Forms.Label()
		Me.lblMonthCL36 = New System.Windows.Forms.Label()
		Me.lblMonthCL35 = New System.Windows.Forms.Label()
		Me.lblMonthCL34 = New System.Windows.Forms.Label()
		Me.lblMonthCL33 = New System.Windows.Forms.Label()
		Me.lblMonthCL32 = New System.Windows.Forms.Label()
		Me.lblMonthCL31 = New System.Windows.Forms.Label()
		Me.lblLastYear3C = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.Label22 = New System.Windows.Forms.Label()
		Me.Label23 = New System.Windows.Forms.Label()
		Me.Label25 = New System.Windows.Forms.Label()
		Me.Label26 = New System.Windows.Forms.Label()
		Me.Label28 = New System.Windows.Forms.Label()
		Me.Panel2.SuspendLayout()
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		Me.SuspendLayout()
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(6, 234)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(267, 13)
		Me.Label4.TabIndex = 1724
		Me.Label4.Text = "Projected Annual Recovery (Judgments Only):"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblProjectedGross
		'
		Me.lblProjectedGross.BackColor = System.Drawing.SystemColors.Info
		Me.lblProjectedGross.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblProjectedGross.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblProjectedGross.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblProjectedGross.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblProjectedGross.Location = New System.Drawing.Point(6, 264)
		Me.lblProjectedGross.Name = "lblProjectedGross"
		Me.lblProjectedGross.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblProjectedGross.Size = New System.Drawing.Size(85, 19)
		Me.lblProjectedGross.TabIndex = 1723
		Me.lblProjectedGross.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Panel2
		'
		Me.Panel2.BackColor = System.Drawing.Color.White
		Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel2.Controls.Add(Me.ProgressBar2)
		Me.Panel2.Controls.Add(Me.Label578)
		Me.Panel2.Location = New System.Drawing.Point(234, 325)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(538, 100)
		Me.Panel2.TabIndex = 1722
		Me.Panel2.Visible = False
		'
		'ProgressBar2
		'
		Me.ProgressBar2.Location = New System.Drawing.Point(3, 61)
		Me.ProgressBar2.MarqueeAnimationSpeed = 1
		Me.ProgressBar2.Maximum = 1
		Me.ProgressBar2.Name = "ProgressBar2"
		Me.ProgressBar2.Size = New System.Drawing.Size(527, 23)
		Me.ProgressBar2.Step = 1
		Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
		Me.ProgressBar2.TabIndex = 79
		'
		'Label578
		'
		Me.Label578.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label578.Location = New System.Drawing.Point(3, 21)
		Me.Label578.Name = "Label578"
		Me.Label578.Size = New System.Drawing.Size(527, 20)
		Me.Label578.TabIndex = 78
		Me.Label578.Text = "This can take a few minutes. Please be patient ..."
		Me.Label578.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblAvgExpenses
		'
		Me.lblAvgExpenses.BackColor = System.Drawing.SystemColors.Info
		Me.lblAvgExpenses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAvgExpenses.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAvgExpenses.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAvgExpenses.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAvgExpenses.Location = New System.Drawing.Point(646, 678)
		Me.lblAvgExpenses.Name = "lblAvgExpenses"
		Me.lblAvgExpenses.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAvgExpenses.Size = New System.Drawing.Size(85, 19)
		Me.lblAvgExpenses.TabIndex = 1719
		Me.lblAvgExpenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblAvgRecoveredFees
		'
		Me.lblAvgRecoveredFees.BackColor = System.Drawing.SystemColors.Info
		Me.lblAvgRecoveredFees.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAvgRecoveredFees.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAvgRecoveredFees.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAvgRecoveredFees.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAvgRecoveredFees.Location = New System.Drawing.Point(737, 678)
		Me.lblAvgRecoveredFees.Name = "lblAvgRecoveredFees"
		Me.lblAvgRecoveredFees.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAvgRecoveredFees.Size = New System.Drawing.Size(85, 19)
		Me.lblAvgRecoveredFees.TabIndex = 1718
		Me.lblAvgRecoveredFees.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblAvgNetExpenses
		'
		Me.lblAvgNetExpenses.BackColor = System.Drawing.SystemColors.Info
		Me.lblAvgNetExpenses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAvgNetExpenses.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAvgNetExpenses.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAvgNetExpenses.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAvgNetExpenses.Location = New System.Drawing.Point(830, 678)
		Me.lblAvgNetExpenses.Name = "lblAvgNetExpenses"
		Me.lblAvgNetExpenses.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAvgNetExpenses.Size = New System.Drawing.Size(85, 19)
		Me.lblAvgNetExpenses.TabIndex = 1717
		Me.lblAvgNetExpenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTotalExpenses
		'
		Me.lblTotalExpenses.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalExpenses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalExpenses.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalExpenses.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalExpenses.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalExpenses.Location = New System.Drawing.Point(646, 638)
		Me.lblTotalExpenses.Name = "lblTotalExpenses"
		Me.lblTotalExpenses.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalExpenses.Size = New System.Drawing.Size(85, 19)
		Me.lblTotalExpenses.TabIndex = 1716
		Me.lblTotalExpenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTotalRecoveredFees
		'
		Me.lblTotalRecoveredFees.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalRecoveredFees.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalRecoveredFees.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalRecoveredFees.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalRecoveredFees.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalRecoveredFees.Location = New System.Drawing.Point(737, 638)
		Me.lblTotalRecoveredFees.Name = "lblTotalRecoveredFees"
		Me.lblTotalRecoveredFees.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalRecoveredFees.Size = New System.Drawing.Size(85, 19)
		Me.lblTotalRecoveredFees.TabIndex = 1715
		Me.lblTotalRecoveredFees.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTotalNetExpenses
		'
		Me.lblTotalNetExpenses.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalNetExpenses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalNetExpenses.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalNetExpenses.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalNetExpenses.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalNetExpenses.Location = New System.Drawing.Point(830, 638)
		Me.lblTotalNetExpenses.Name = "lblTotalNetExpenses"
		Me.lblTotalNetExpenses.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalNetExpenses.Size = New System.Drawing.Size(85, 19)
		Me.lblTotalNetExpenses.TabIndex = 1714
		Me.lblTotalNetExpenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblAverageValuesHeader
		'
		Me.lblAverageValuesHeader.AutoSize = True
		Me.lblAverageValuesHeader.BackColor = System.Drawing.Color.Transparent
		Me.lblAverageValuesHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAverageValuesHeader.Location = New System.Drawing.Point(57, 659)
		Me.lblAverageValuesHeader.Name = "lblAverageValuesHeader"
		Me.lblAverageValuesHeader.Size = New System.Drawing.Size(852, 13)
		Me.lblAverageValuesHeader.TabIndex = 1713
		Me.lblAverageValuesHeader.Text = "Average Values:  Note: Since accumulated interest can not be properly tracked, al" &
	"l of these percent rates are going to be slightly higher than actual."
		Me.lblAverageValuesHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblTotalValuesHeader
		'
		Me.lblTotalValuesHeader.AutoSize = True
		Me.lblTotalValuesHeader.BackColor = System.Drawing.Color.Transparent
		Me.lblTotalValuesHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalValuesHeader.Location = New System.Drawing.Point(57, 619)
		Me.lblTotalValuesHeader.Name = "lblTotalValuesHeader"
		Me.lblTotalValuesHeader.Size = New System.Drawing.Size(834, 13)
		Me.lblTotalValuesHeader.TabIndex = 1712
		Me.lblTotalValuesHeader.Text = "Total Values:  Note: Since accumulated interest can not be properly tracked, all " &
	"of these percent rates are going to be slightly higher than actual."
		Me.lblTotalValuesHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblAvgCollectionsPer
		'
		Me.lblAvgCollectionsPer.BackColor = System.Drawing.SystemColors.Info
		Me.lblAvgCollectionsPer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAvgCollectionsPer.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAvgCollectionsPer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAvgCollectionsPer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAvgCollectionsPer.Location = New System.Drawing.Point(570, 678)
		Me.lblAvgCollectionsPer.Name = "lblAvgCollectionsPer"
		Me.lblAvgCollectionsPer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAvgCollectionsPer.Size = New System.Drawing.Size(35, 19)
		Me.lblAvgCollectionsPer.TabIndex = 1711
		Me.lblAvgCollectionsPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTotalCollectionsPer
		'
		Me.lblTotalCollectionsPer.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalCollectionsPer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalCollectionsPer.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalCollectionsPer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalCollectionsPer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalCollectionsPer.Location = New System.Drawing.Point(570, 638)
		Me.lblTotalCollectionsPer.Name = "lblTotalCollectionsPer"
		Me.lblTotalCollectionsPer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalCollectionsPer.Size = New System.Drawing.Size(35, 19)
		Me.lblTotalCollectionsPer.TabIndex = 1710
		Me.lblTotalCollectionsPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblAvgJudgmentPer
		'
		Me.lblAvgJudgmentPer.BackColor = System.Drawing.SystemColors.Info
		Me.lblAvgJudgmentPer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAvgJudgmentPer.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAvgJudgmentPer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAvgJudgmentPer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAvgJudgmentPer.Location = New System.Drawing.Point(241, 678)
		Me.lblAvgJudgmentPer.Name = "lblAvgJudgmentPer"
		Me.lblAvgJudgmentPer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAvgJudgmentPer.Size = New System.Drawing.Size(35, 19)
		Me.lblAvgJudgmentPer.TabIndex = 1709
		Me.lblAvgJudgmentPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTotalJudgmentPer
		'
		Me.lblTotalJudgmentPer.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalJudgmentPer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalJudgmentPer.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalJudgmentPer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalJudgmentPer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalJudgmentPer.Location = New System.Drawing.Point(241, 638)
		Me.lblTotalJudgmentPer.Name = "lblTotalJudgmentPer"
		Me.lblTotalJudgmentPer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalJudgmentPer.Size = New System.Drawing.Size(35, 19)
		Me.lblTotalJudgmentPer.TabIndex = 1708
		Me.lblTotalJudgmentPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblAvgCollectionsValue
		'
		Me.lblAvgCollectionsValue.BackColor = System.Drawing.SystemColors.Info
		Me.lblAvgCollectionsValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAvgCollectionsValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAvgCollectionsValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAvgCollectionsValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAvgCollectionsValue.Location = New System.Drawing.Point(386, 678)
		Me.lblAvgCollectionsValue.Name = "lblAvgCollectionsValue"
		Me.lblAvgCollectionsValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAvgCollectionsValue.Size = New System.Drawing.Size(85, 19)
		Me.lblAvgCollectionsValue.TabIndex = 1707
		Me.lblAvgCollectionsValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTotalCollectionsValue
		'
		Me.lblTotalCollectionsValue.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalCollectionsValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalCollectionsValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalCollectionsValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalCollectionsValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalCollectionsValue.Location = New System.Drawing.Point(386, 638)
		Me.lblTotalCollectionsValue.Name = "lblTotalCollectionsValue"
		Me.lblTotalCollectionsValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalCollectionsValue.Size = New System.Drawing.Size(85, 19)
		Me.lblTotalCollectionsValue.TabIndex = 1706
		Me.lblTotalCollectionsValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblAvgJudgmentValue
		'
		Me.lblAvgJudgmentValue.BackColor = System.Drawing.SystemColors.Info
		Me.lblAvgJudgmentValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAvgJudgmentValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAvgJudgmentValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAvgJudgmentValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAvgJudgmentValue.Location = New System.Drawing.Point(57, 678)
		Me.lblAvgJudgmentValue.Name = "lblAvgJudgmentValue"
		Me.lblAvgJudgmentValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAvgJudgmentValue.Size = New System.Drawing.Size(85, 19)
		Me.lblAvgJudgmentValue.TabIndex = 1705
		Me.lblAvgJudgmentValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTotalJudgmentValue
		'
		Me.lblTotalJudgmentValue.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalJudgmentValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalJudgmentValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalJudgmentValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalJudgmentValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalJudgmentValue.Location = New System.Drawing.Point(57, 638)
		Me.lblTotalJudgmentValue.Name = "lblTotalJudgmentValue"
		Me.lblTotalJudgmentValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalJudgmentValue.Size = New System.Drawing.Size(85, 19)
		Me.lblTotalJudgmentValue.TabIndex = 1704
		Me.lblTotalJudgmentValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblAvgCollection
		'
		Me.lblAvgCollection.BackColor = System.Drawing.SystemColors.Info
		Me.lblAvgCollection.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAvgCollection.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAvgCollection.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAvgCollection.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAvgCollection.Location = New System.Drawing.Point(477, 678)
		Me.lblAvgCollection.Name = "lblAvgCollection"
		Me.lblAvgCollection.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAvgCollection.Size = New System.Drawing.Size(85, 19)
		Me.lblAvgCollection.TabIndex = 1703
		Me.lblAvgCollection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblAvgJudgment
		'
		Me.lblAvgJudgment.BackColor = System.Drawing.SystemColors.Info
		Me.lblAvgJudgment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAvgJudgment.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAvgJudgment.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAvgJudgment.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblAvgJudgment.Location = New System.Drawing.Point(150, 678)
		Me.lblAvgJudgment.Name = "lblAvgJudgment"
		Me.lblAvgJudgment.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAvgJudgment.Size = New System.Drawing.Size(85, 19)
		Me.lblAvgJudgment.TabIndex = 1702
		Me.lblAvgJudgment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTotalCollection
		'
		Me.lblTotalCollection.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalCollection.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalCollection.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalCollection.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalCollection.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalCollection.Location = New System.Drawing.Point(477, 638)
		Me.lblTotalCollection.Name = "lblTotalCollection"
		Me.lblTotalCollection.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalCollection.Size = New System.Drawing.Size(85, 19)
		Me.lblTotalCollection.TabIndex = 1701
		Me.lblTotalCollection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblTotalJudgment
		'
		Me.lblTotalJudgment.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalJudgment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalJudgment.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalJudgment.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalJudgment.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalJudgment.Location = New System.Drawing.Point(150, 638)
		Me.lblTotalJudgment.Name = "lblTotalJudgment"
		Me.lblTotalJudgment.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalJudgment.Size = New System.Drawing.Size(85, 19)
		Me.lblTotalJudgment.TabIndex = 1700
		Me.lblTotalJudgment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionsPerHeader
		'
		Me.lblCollectionsPerHeader.BackColor = System.Drawing.Color.Transparent
		Me.lblCollectionsPerHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPerHeader.Location = New System.Drawing.Point(570, 314)
		Me.lblCollectionsPerHeader.Name = "lblCollectionsPerHeader"
		Me.lblCollectionsPerHeader.Size = New System.Drawing.Size(35, 13)
		Me.lblCollectionsPerHeader.TabIndex = 1697
		Me.lblCollectionsPerHeader.Text = "%"
		Me.lblCollectionsPerHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblCollectionsPer10
		'
		Me.lblCollectionsPer10.BackColor = System.Drawing.SystemColors.Info
		Me.lblCollectionsPer10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCollectionsPer10.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCollectionsPer10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPer10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCollectionsPer10.Location = New System.Drawing.Point(570, 591)
		Me.lblCollectionsPer10.Name = "lblCollectionsPer10"
		Me.lblCollectionsPer10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCollectionsPer10.Size = New System.Drawing.Size(35, 19)
		Me.lblCollectionsPer10.TabIndex = 1691
		Me.lblCollectionsPer10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionsPer9
		'
		Me.lblCollectionsPer9.BackColor = System.Drawing.SystemColors.Info
		Me.lblCollectionsPer9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCollectionsPer9.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCollectionsPer9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPer9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCollectionsPer9.Location = New System.Drawing.Point(570, 562)
		Me.lblCollectionsPer9.Name = "lblCollectionsPer9"
		Me.lblCollectionsPer9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCollectionsPer9.Size = New System.Drawing.Size(35, 19)
		Me.lblCollectionsPer9.TabIndex = 1690
		Me.lblCollectionsPer9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionsPer8
		'
		Me.lblCollectionsPer8.BackColor = System.Drawing.SystemColors.Info
		Me.lblCollectionsPer8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCollectionsPer8.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCollectionsPer8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPer8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCollectionsPer8.Location = New System.Drawing.Point(570, 534)
		Me.lblCollectionsPer8.Name = "lblCollectionsPer8"
		Me.lblCollectionsPer8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCollectionsPer8.Size = New System.Drawing.Size(35, 19)
		Me.lblCollectionsPer8.TabIndex = 1689
		Me.lblCollectionsPer8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionsPer7
		'
		Me.lblCollectionsPer7.BackColor = System.Drawing.SystemColors.Info
		Me.lblCollectionsPer7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCollectionsPer7.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCollectionsPer7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPer7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCollectionsPer7.Location = New System.Drawing.Point(570, 505)
		Me.lblCollectionsPer7.Name = "lblCollectionsPer7"
		Me.lblCollectionsPer7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCollectionsPer7.Size = New System.Drawing.Size(35, 19)
		Me.lblCollectionsPer7.TabIndex = 1688
		Me.lblCollectionsPer7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionsPer6
		'
		Me.lblCollectionsPer6.BackColor = System.Drawing.SystemColors.Info
		Me.lblCollectionsPer6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCollectionsPer6.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCollectionsPer6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPer6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCollectionsPer6.Location = New System.Drawing.Point(570, 475)
		Me.lblCollectionsPer6.Name = "lblCollectionsPer6"
		Me.lblCollectionsPer6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCollectionsPer6.Size = New System.Drawing.Size(35, 19)
		Me.lblCollectionsPer6.TabIndex = 1687
		Me.lblCollectionsPer6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionsPer5
		'
		Me.lblCollectionsPer5.BackColor = System.Drawing.SystemColors.Info
		Me.lblCollectionsPer5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCollectionsPer5.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCollectionsPer5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPer5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCollectionsPer5.Location = New System.Drawing.Point(570, 446)
		Me.lblCollectionsPer5.Name = "lblCollectionsPer5"
		Me.lblCollectionsPer5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCollectionsPer5.Size = New System.Drawing.Size(35, 19)
		Me.lblCollectionsPer5.TabIndex = 1686
		Me.lblCollectionsPer5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionsPer4
		'
		Me.lblCollectionsPer4.BackColor = System.Drawing.SystemColors.Info
		Me.lblCollectionsPer4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCollectionsPer4.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCollectionsPer4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPer4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCollectionsPer4.Location = New System.Drawing.Point(570, 418)
		Me.lblCollectionsPer4.Name = "lblCollectionsPer4"
		Me.lblCollectionsPer4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCollectionsPer4.Size = New System.Drawing.Size(35, 19)
		Me.lblCollectionsPer4.TabIndex = 1685
		Me.lblCollectionsPer4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionsPer3
		'
		Me.lblCollectionsPer3.BackColor = System.Drawing.SystemColors.Info
		Me.lblCollectionsPer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCollectionsPer3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCollectionsPer3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPer3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCollectionsPer3.Location = New System.Drawing.Point(570, 388)
		Me.lblCollectionsPer3.Name = "lblCollectionsPer3"
		Me.lblCollectionsPer3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCollectionsPer3.Size = New System.Drawing.Size(35, 19)
		Me.lblCollectionsPer3.TabIndex = 1684
		Me.lblCollectionsPer3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionsPer2
		'
		Me.lblCollectionsPer2.BackColor = System.Drawing.SystemColors.Info
		Me.lblCollectionsPer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCollectionsPer2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCollectionsPer2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPer2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCollectionsPer2.Location = New System.Drawing.Point(570, 359)
		Me.lblCollectionsPer2.Name = "lblCollectionsPer2"
		Me.lblCollectionsPer2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCollectionsPer2.Size = New System.Drawing.Size(35, 19)
		Me.lblCollectionsPer2.TabIndex = 1683
		Me.lblCollectionsPer2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionsPer1
		'
		Me.lblCollectionsPer1.BackColor = System.Drawing.SystemColors.Info
		Me.lblCollectionsPer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCollectionsPer1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCollectionsPer1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsPer1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCollectionsPer1.Location = New System.Drawing.Point(570, 330)
		Me.lblCollectionsPer1.Name = "lblCollectionsPer1"
		Me.lblCollectionsPer1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCollectionsPer1.Size = New System.Drawing.Size(35, 19)
		Me.lblCollectionsPer1.TabIndex = 1682
		Me.lblCollectionsPer1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblCollectionValueHeader
		'
		Me.lblCollectionValueHeader.BackColor = System.Drawing.Color.Transparent
		Me.lblCollectionValueHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionValueHeader.Location = New System.Drawing.Point(386, 314)
		Me.lblCollectionValueHeader.Name = "lblCollectionValueHeader"
		Me.lblCollectionValueHeader.Size = New System.Drawing.Size(85, 13)
		Me.lblCollectionValueHeader.TabIndex = 1681
		Me.lblCollectionValueHeader.Text = "Value"
		Me.lblCollectionValueHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblCollectionsHeader
		'
		Me.lblCollectionsHeader.BackColor = System.Drawing.Color.Transparent
		Me.lblCollectionsHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCollectionsHeader.Location = New System.Drawing.Point(386, 290)
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
		InitializeComponentPart6()
		InitializeComponentPart7()
		InitializeComponentPart8()
	End Sub

End Class
