Partial Class FrmScore
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents chkPaid21 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaid22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaid23 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaid24 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaid25 As System.Windows.Forms.CheckBox
    Friend WithEvents lblOnlineID As System.Windows.Forms.Label
    Friend WithEvents lblIDNumber As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDOB As System.Windows.Forms.Label

    'Lays out every control that the form's pieces declare: each is created, named and
    'added to its tab page, panel or group box on a plain grid.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.txtCaseNumber1 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber2 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber13 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber12 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber11 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber10 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber9 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber8 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber7 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber6 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber5 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber4 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber3 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber22 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber21 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber20 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber19 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber18 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber17 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber16 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber15 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber14 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.txtCaseNumber25 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber24 = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber23 = New System.Windows.Forms.TextBox()
        Me.txtDate23 = New System.Windows.Forms.TextBox()
        Me.txtDate24 = New System.Windows.Forms.TextBox()
        Me.txtDate25 = New System.Windows.Forms.TextBox()
        Me.txtDate14 = New System.Windows.Forms.TextBox()
        Me.txtDate15 = New System.Windows.Forms.TextBox()
        Me.txtDate16 = New System.Windows.Forms.TextBox()
        Me.txtDate17 = New System.Windows.Forms.TextBox()
        Me.txtDate18 = New System.Windows.Forms.TextBox()
        Me.txtDate19 = New System.Windows.Forms.TextBox()
        Me.txtDate20 = New System.Windows.Forms.TextBox()
        Me.txtDate21 = New System.Windows.Forms.TextBox()
        Me.txtDate22 = New System.Windows.Forms.TextBox()
        Me.txtDate3 = New System.Windows.Forms.TextBox()
        Me.txtDate4 = New System.Windows.Forms.TextBox()
        Me.txtDate5 = New System.Windows.Forms.TextBox()
        Me.txtDate6 = New System.Windows.Forms.TextBox()
        Me.txtDate7 = New System.Windows.Forms.TextBox()
        Me.txtDate8 = New System.Windows.Forms.TextBox()
        Me.txtDate9 = New System.Windows.Forms.TextBox()
        Me.txtDate10 = New System.Windows.Forms.TextBox()
        Me.txtDate11 = New System.Windows.Forms.TextBox()
        Me.txtDate12 = New System.Windows.Forms.TextBox()
        Me.txtDate13 = New System.Windows.Forms.TextBox()
        Me.txtDate2 = New System.Windows.Forms.TextBox()
        Me.txtDate1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboType1 = New System.Windows.Forms.ComboBox()
        Me.cboType2 = New System.Windows.Forms.ComboBox()
        Me.cboType4 = New System.Windows.Forms.ComboBox()
        Me.cboType3 = New System.Windows.Forms.ComboBox()
        Me.cboType5 = New System.Windows.Forms.ComboBox()
        Me.cboType7 = New System.Windows.Forms.ComboBox()
        Me.cboType6 = New System.Windows.Forms.ComboBox()
        Me.cboType13 = New System.Windows.Forms.ComboBox()
        Me.cboType11 = New System.Windows.Forms.ComboBox()
        Me.cboType8 = New System.Windows.Forms.ComboBox()
        Me.cboType14 = New System.Windows.Forms.ComboBox()
        Me.cboType10 = New System.Windows.Forms.ComboBox()
        Me.cboType15 = New System.Windows.Forms.ComboBox()
        Me.cboType16 = New System.Windows.Forms.ComboBox()
        Me.cboType17 = New System.Windows.Forms.ComboBox()
        Me.cboType9 = New System.Windows.Forms.ComboBox()
        Me.cboType18 = New System.Windows.Forms.ComboBox()
        Me.cboType19 = New System.Windows.Forms.ComboBox()
        Me.cboType25 = New System.Windows.Forms.ComboBox()
        Me.cboType24 = New System.Windows.Forms.ComboBox()
        Me.cboType23 = New System.Windows.Forms.ComboBox()
        Me.cboType22 = New System.Windows.Forms.ComboBox()
        Me.cboType21 = New System.Windows.Forms.ComboBox()
        Me.cboType20 = New System.Windows.Forms.ComboBox()
        Me.cboType12 = New System.Windows.Forms.ComboBox()
        Me.chkDrugs1 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkPaid1 = New System.Windows.Forms.CheckBox()
        Me.lblDollarScore1 = New System.Windows.Forms.Label()
        Me.lblCriminalScore1 = New System.Windows.Forms.Label()
        Me.lblCriminalTotal = New System.Windows.Forms.Label()
        Me.lblDollarTotal = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkDrugs2 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs4 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs3 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs5 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs7 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs6 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs8 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs10 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs9 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs12 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs11 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs13 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs14 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs15 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs16 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs17 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs18 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs20 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs19 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs25 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs24 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs23 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs22 = New System.Windows.Forms.CheckBox()
        Me.chkDrugs21 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore2 = New System.Windows.Forms.Label()
        Me.lblDollarScore2 = New System.Windows.Forms.Label()
        Me.chkPaid2 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore3 = New System.Windows.Forms.Label()
        Me.lblDollarScore3 = New System.Windows.Forms.Label()
        Me.chkPaid3 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore4 = New System.Windows.Forms.Label()
        Me.lblDollarScore4 = New System.Windows.Forms.Label()
        Me.chkPaid4 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore5 = New System.Windows.Forms.Label()
        Me.lblDollarScore5 = New System.Windows.Forms.Label()
        Me.chkPaid5 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore6 = New System.Windows.Forms.Label()
        Me.lblDollarScore6 = New System.Windows.Forms.Label()
        Me.chkPaid6 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore7 = New System.Windows.Forms.Label()
        Me.lblDollarScore7 = New System.Windows.Forms.Label()
        Me.chkPaid7 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore8 = New System.Windows.Forms.Label()
        Me.lblDollarScore8 = New System.Windows.Forms.Label()
        Me.chkPaid8 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore9 = New System.Windows.Forms.Label()
        Me.lblDollarScore9 = New System.Windows.Forms.Label()
        Me.chkPaid9 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore10 = New System.Windows.Forms.Label()
        Me.lblDollarScore10 = New System.Windows.Forms.Label()
        Me.chkPaid10 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore11 = New System.Windows.Forms.Label()
        Me.lblDollarScore11 = New System.Windows.Forms.Label()
        Me.chkPaid11 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore12 = New System.Windows.Forms.Label()
        Me.lblDollarScore12 = New System.Windows.Forms.Label()
        Me.chkPaid12 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore13 = New System.Windows.Forms.Label()
        Me.lblDollarScore13 = New System.Windows.Forms.Label()
        Me.chkPaid13 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore14 = New System.Windows.Forms.Label()
        Me.lblDollarScore14 = New System.Windows.Forms.Label()
        Me.chkPaid14 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore15 = New System.Windows.Forms.Label()
        Me.lblDollarScore15 = New System.Windows.Forms.Label()
        Me.chkPaid15 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore16 = New System.Windows.Forms.Label()
        Me.lblDollarScore16 = New System.Windows.Forms.Label()
        Me.chkPaid16 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore17 = New System.Windows.Forms.Label()
        Me.lblDollarScore17 = New System.Windows.Forms.Label()
        Me.chkPaid17 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore18 = New System.Windows.Forms.Label()
        Me.lblDollarScore18 = New System.Windows.Forms.Label()
        Me.chkPaid18 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore19 = New System.Windows.Forms.Label()
        Me.lblDollarScore19 = New System.Windows.Forms.Label()
        Me.chkPaid19 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore20 = New System.Windows.Forms.Label()
        Me.lblDollarScore20 = New System.Windows.Forms.Label()
        Me.chkPaid20 = New System.Windows.Forms.CheckBox()
        Me.lblCriminalScore21 = New System.Windows.Forms.Label()
        Me.lblDollarScore21 = New System.Windows.Forms.Label()
        Me.lblCriminalScore22 = New System.Windows.Forms.Label()
        Me.lblDollarScore22 = New System.Windows.Forms.Label()
        Me.lblCriminalScore23 = New System.Windows.Forms.Label()
        Me.lblDollarScore23 = New System.Windows.Forms.Label()
        Me.lblCriminalScore24 = New System.Windows.Forms.Label()
        Me.lblDollarScore24 = New System.Windows.Forms.Label()
        Me.lblCriminalScore25 = New System.Windows.Forms.Label()
        Me.lblDollarScore25 = New System.Windows.Forms.Label()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.chkPaid21 = New System.Windows.Forms.CheckBox()
        Me.chkPaid22 = New System.Windows.Forms.CheckBox()
        Me.chkPaid23 = New System.Windows.Forms.CheckBox()
        Me.chkPaid24 = New System.Windows.Forms.CheckBox()
        Me.chkPaid25 = New System.Windows.Forms.CheckBox()
        Me.lblOnlineID = New System.Windows.Forms.Label()
        Me.lblIDNumber = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblDOB = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.Label223.Location = New System.Drawing.Point(8, 60)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(120, 20)
        Me.Label223.Text = "Case Number"
        Me.txtCaseNumber1.Location = New System.Drawing.Point(8, 84)
        Me.txtCaseNumber1.Name = "txtCaseNumber1"
        Me.txtCaseNumber1.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber2.Location = New System.Drawing.Point(8, 109)
        Me.txtCaseNumber2.Name = "txtCaseNumber2"
        Me.txtCaseNumber2.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber13.Location = New System.Drawing.Point(8, 384)
        Me.txtCaseNumber13.Name = "txtCaseNumber13"
        Me.txtCaseNumber13.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber12.Location = New System.Drawing.Point(8, 359)
        Me.txtCaseNumber12.Name = "txtCaseNumber12"
        Me.txtCaseNumber12.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber11.Location = New System.Drawing.Point(8, 334)
        Me.txtCaseNumber11.Name = "txtCaseNumber11"
        Me.txtCaseNumber11.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber10.Location = New System.Drawing.Point(8, 309)
        Me.txtCaseNumber10.Name = "txtCaseNumber10"
        Me.txtCaseNumber10.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber9.Location = New System.Drawing.Point(8, 284)
        Me.txtCaseNumber9.Name = "txtCaseNumber9"
        Me.txtCaseNumber9.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber8.Location = New System.Drawing.Point(8, 259)
        Me.txtCaseNumber8.Name = "txtCaseNumber8"
        Me.txtCaseNumber8.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber7.Location = New System.Drawing.Point(8, 234)
        Me.txtCaseNumber7.Name = "txtCaseNumber7"
        Me.txtCaseNumber7.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber6.Location = New System.Drawing.Point(8, 209)
        Me.txtCaseNumber6.Name = "txtCaseNumber6"
        Me.txtCaseNumber6.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber5.Location = New System.Drawing.Point(8, 184)
        Me.txtCaseNumber5.Name = "txtCaseNumber5"
        Me.txtCaseNumber5.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber4.Location = New System.Drawing.Point(8, 159)
        Me.txtCaseNumber4.Name = "txtCaseNumber4"
        Me.txtCaseNumber4.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber3.Location = New System.Drawing.Point(8, 134)
        Me.txtCaseNumber3.Name = "txtCaseNumber3"
        Me.txtCaseNumber3.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber22.Location = New System.Drawing.Point(8, 609)
        Me.txtCaseNumber22.Name = "txtCaseNumber22"
        Me.txtCaseNumber22.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber21.Location = New System.Drawing.Point(8, 584)
        Me.txtCaseNumber21.Name = "txtCaseNumber21"
        Me.txtCaseNumber21.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber20.Location = New System.Drawing.Point(8, 559)
        Me.txtCaseNumber20.Name = "txtCaseNumber20"
        Me.txtCaseNumber20.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber19.Location = New System.Drawing.Point(8, 534)
        Me.txtCaseNumber19.Name = "txtCaseNumber19"
        Me.txtCaseNumber19.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber18.Location = New System.Drawing.Point(8, 509)
        Me.txtCaseNumber18.Name = "txtCaseNumber18"
        Me.txtCaseNumber18.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber17.Location = New System.Drawing.Point(8, 484)
        Me.txtCaseNumber17.Name = "txtCaseNumber17"
        Me.txtCaseNumber17.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber16.Location = New System.Drawing.Point(8, 459)
        Me.txtCaseNumber16.Name = "txtCaseNumber16"
        Me.txtCaseNumber16.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber15.Location = New System.Drawing.Point(8, 434)
        Me.txtCaseNumber15.Name = "txtCaseNumber15"
        Me.txtCaseNumber15.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber14.Location = New System.Drawing.Point(8, 409)
        Me.txtCaseNumber14.Name = "txtCaseNumber14"
        Me.txtCaseNumber14.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Location = New System.Drawing.Point(134, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "Date"
        Me.Label2.Location = New System.Drawing.Point(376, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.Text = "Drugs"
        Me.cmdClose.Location = New System.Drawing.Point(482, 739)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(100, 25)
        Me.cmdClose.Text = "Close"
        Me.txtCaseNumber25.Location = New System.Drawing.Point(8, 684)
        Me.txtCaseNumber25.Name = "txtCaseNumber25"
        Me.txtCaseNumber25.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber24.Location = New System.Drawing.Point(8, 659)
        Me.txtCaseNumber24.Name = "txtCaseNumber24"
        Me.txtCaseNumber24.Size = New System.Drawing.Size(120, 20)
        Me.txtCaseNumber23.Location = New System.Drawing.Point(8, 634)
        Me.txtCaseNumber23.Name = "txtCaseNumber23"
        Me.txtCaseNumber23.Size = New System.Drawing.Size(120, 20)
        Me.txtDate23.Location = New System.Drawing.Point(134, 634)
        Me.txtDate23.Name = "txtDate23"
        Me.txtDate23.Size = New System.Drawing.Size(90, 20)
        Me.txtDate24.Location = New System.Drawing.Point(134, 659)
        Me.txtDate24.Name = "txtDate24"
        Me.txtDate24.Size = New System.Drawing.Size(90, 20)
        Me.txtDate25.Location = New System.Drawing.Point(134, 684)
        Me.txtDate25.Name = "txtDate25"
        Me.txtDate25.Size = New System.Drawing.Size(90, 20)
        Me.txtDate14.Location = New System.Drawing.Point(134, 409)
        Me.txtDate14.Name = "txtDate14"
        Me.txtDate14.Size = New System.Drawing.Size(90, 20)
        Me.txtDate15.Location = New System.Drawing.Point(134, 434)
        Me.txtDate15.Name = "txtDate15"
        Me.txtDate15.Size = New System.Drawing.Size(90, 20)
        Me.txtDate16.Location = New System.Drawing.Point(134, 459)
        Me.txtDate16.Name = "txtDate16"
        Me.txtDate16.Size = New System.Drawing.Size(90, 20)
        Me.txtDate17.Location = New System.Drawing.Point(134, 484)
        Me.txtDate17.Name = "txtDate17"
        Me.txtDate17.Size = New System.Drawing.Size(90, 20)
        Me.txtDate18.Location = New System.Drawing.Point(134, 509)
        Me.txtDate18.Name = "txtDate18"
        Me.txtDate18.Size = New System.Drawing.Size(90, 20)
        Me.txtDate19.Location = New System.Drawing.Point(134, 534)
        Me.txtDate19.Name = "txtDate19"
        Me.txtDate19.Size = New System.Drawing.Size(90, 20)
        Me.txtDate20.Location = New System.Drawing.Point(134, 559)
        Me.txtDate20.Name = "txtDate20"
        Me.txtDate20.Size = New System.Drawing.Size(90, 20)
        Me.txtDate21.Location = New System.Drawing.Point(134, 584)
        Me.txtDate21.Name = "txtDate21"
        Me.txtDate21.Size = New System.Drawing.Size(90, 20)
        Me.txtDate22.Location = New System.Drawing.Point(134, 609)
        Me.txtDate22.Name = "txtDate22"
        Me.txtDate22.Size = New System.Drawing.Size(90, 20)
        Me.txtDate3.Location = New System.Drawing.Point(134, 134)
        Me.txtDate3.Name = "txtDate3"
        Me.txtDate3.Size = New System.Drawing.Size(90, 20)
        Me.txtDate4.Location = New System.Drawing.Point(134, 159)
        Me.txtDate4.Name = "txtDate4"
        Me.txtDate4.Size = New System.Drawing.Size(90, 20)
        Me.txtDate5.Location = New System.Drawing.Point(134, 184)
        Me.txtDate5.Name = "txtDate5"
        Me.txtDate5.Size = New System.Drawing.Size(90, 20)
        Me.txtDate6.Location = New System.Drawing.Point(134, 209)
        Me.txtDate6.Name = "txtDate6"
        Me.txtDate6.Size = New System.Drawing.Size(90, 20)
        Me.txtDate7.Location = New System.Drawing.Point(134, 234)
        Me.txtDate7.Name = "txtDate7"
        Me.txtDate7.Size = New System.Drawing.Size(90, 20)
        Me.txtDate8.Location = New System.Drawing.Point(134, 259)
        Me.txtDate8.Name = "txtDate8"
        Me.txtDate8.Size = New System.Drawing.Size(90, 20)
        Me.txtDate9.Location = New System.Drawing.Point(134, 284)
        Me.txtDate9.Name = "txtDate9"
        Me.txtDate9.Size = New System.Drawing.Size(90, 20)
        Me.txtDate10.Location = New System.Drawing.Point(134, 309)
        Me.txtDate10.Name = "txtDate10"
        Me.txtDate10.Size = New System.Drawing.Size(90, 20)
        Me.txtDate11.Location = New System.Drawing.Point(134, 334)
        Me.txtDate11.Name = "txtDate11"
        Me.txtDate11.Size = New System.Drawing.Size(90, 20)
        Me.txtDate12.Location = New System.Drawing.Point(134, 359)
        Me.txtDate12.Name = "txtDate12"
        Me.txtDate12.Size = New System.Drawing.Size(90, 20)
        Me.txtDate13.Location = New System.Drawing.Point(134, 384)
        Me.txtDate13.Name = "txtDate13"
        Me.txtDate13.Size = New System.Drawing.Size(90, 20)
        Me.txtDate2.Location = New System.Drawing.Point(134, 109)
        Me.txtDate2.Name = "txtDate2"
        Me.txtDate2.Size = New System.Drawing.Size(90, 20)
        Me.txtDate1.Location = New System.Drawing.Point(134, 84)
        Me.txtDate1.Name = "txtDate1"
        Me.txtDate1.Size = New System.Drawing.Size(90, 20)
        Me.Label3.Location = New System.Drawing.Point(230, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 20)
        Me.Label3.Text = "Type"
        Me.cboType1.Location = New System.Drawing.Point(230, 84)
        Me.cboType1.Name = "cboType1"
        Me.cboType1.Size = New System.Drawing.Size(140, 21)
        Me.cboType1.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType2.Location = New System.Drawing.Point(230, 109)
        Me.cboType2.Name = "cboType2"
        Me.cboType2.Size = New System.Drawing.Size(140, 21)
        Me.cboType2.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType4.Location = New System.Drawing.Point(230, 159)
        Me.cboType4.Name = "cboType4"
        Me.cboType4.Size = New System.Drawing.Size(140, 21)
        Me.cboType4.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType3.Location = New System.Drawing.Point(230, 134)
        Me.cboType3.Name = "cboType3"
        Me.cboType3.Size = New System.Drawing.Size(140, 21)
        Me.cboType3.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType5.Location = New System.Drawing.Point(230, 184)
        Me.cboType5.Name = "cboType5"
        Me.cboType5.Size = New System.Drawing.Size(140, 21)
        Me.cboType5.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType7.Location = New System.Drawing.Point(230, 234)
        Me.cboType7.Name = "cboType7"
        Me.cboType7.Size = New System.Drawing.Size(140, 21)
        Me.cboType7.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType6.Location = New System.Drawing.Point(230, 209)
        Me.cboType6.Name = "cboType6"
        Me.cboType6.Size = New System.Drawing.Size(140, 21)
        Me.cboType6.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType13.Location = New System.Drawing.Point(230, 384)
        Me.cboType13.Name = "cboType13"
        Me.cboType13.Size = New System.Drawing.Size(140, 21)
        Me.cboType13.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType11.Location = New System.Drawing.Point(230, 334)
        Me.cboType11.Name = "cboType11"
        Me.cboType11.Size = New System.Drawing.Size(140, 21)
        Me.cboType11.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType8.Location = New System.Drawing.Point(230, 259)
        Me.cboType8.Name = "cboType8"
        Me.cboType8.Size = New System.Drawing.Size(140, 21)
        Me.cboType8.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType14.Location = New System.Drawing.Point(230, 409)
        Me.cboType14.Name = "cboType14"
        Me.cboType14.Size = New System.Drawing.Size(140, 21)
        Me.cboType14.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType10.Location = New System.Drawing.Point(230, 309)
        Me.cboType10.Name = "cboType10"
        Me.cboType10.Size = New System.Drawing.Size(140, 21)
        Me.cboType10.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType15.Location = New System.Drawing.Point(230, 434)
        Me.cboType15.Name = "cboType15"
        Me.cboType15.Size = New System.Drawing.Size(140, 21)
        Me.cboType15.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType16.Location = New System.Drawing.Point(230, 459)
        Me.cboType16.Name = "cboType16"
        Me.cboType16.Size = New System.Drawing.Size(140, 21)
        Me.cboType16.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType17.Location = New System.Drawing.Point(230, 484)
        Me.cboType17.Name = "cboType17"
        Me.cboType17.Size = New System.Drawing.Size(140, 21)
        Me.cboType17.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType9.Location = New System.Drawing.Point(230, 284)
        Me.cboType9.Name = "cboType9"
        Me.cboType9.Size = New System.Drawing.Size(140, 21)
        Me.cboType9.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType18.Location = New System.Drawing.Point(230, 509)
        Me.cboType18.Name = "cboType18"
        Me.cboType18.Size = New System.Drawing.Size(140, 21)
        Me.cboType18.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType19.Location = New System.Drawing.Point(230, 534)
        Me.cboType19.Name = "cboType19"
        Me.cboType19.Size = New System.Drawing.Size(140, 21)
        Me.cboType19.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType25.Location = New System.Drawing.Point(230, 684)
        Me.cboType25.Name = "cboType25"
        Me.cboType25.Size = New System.Drawing.Size(140, 21)
        Me.cboType25.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType24.Location = New System.Drawing.Point(230, 659)
        Me.cboType24.Name = "cboType24"
        Me.cboType24.Size = New System.Drawing.Size(140, 21)
        Me.cboType24.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType23.Location = New System.Drawing.Point(230, 634)
        Me.cboType23.Name = "cboType23"
        Me.cboType23.Size = New System.Drawing.Size(140, 21)
        Me.cboType23.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType22.Location = New System.Drawing.Point(230, 609)
        Me.cboType22.Name = "cboType22"
        Me.cboType22.Size = New System.Drawing.Size(140, 21)
        Me.cboType22.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType21.Location = New System.Drawing.Point(230, 584)
        Me.cboType21.Name = "cboType21"
        Me.cboType21.Size = New System.Drawing.Size(140, 21)
        Me.cboType21.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType20.Location = New System.Drawing.Point(230, 559)
        Me.cboType20.Name = "cboType20"
        Me.cboType20.Size = New System.Drawing.Size(140, 21)
        Me.cboType20.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.cboType12.Location = New System.Drawing.Point(230, 359)
        Me.cboType12.Name = "cboType12"
        Me.cboType12.Size = New System.Drawing.Size(140, 21)
        Me.cboType12.Items.AddRange(New Object() {"Level 1 (Traffic)", "Level 2", "Level 3", "Level 4", "Level 5 (Felony)", "Law Suit"})
        Me.chkDrugs1.Location = New System.Drawing.Point(376, 84)
        Me.chkDrugs1.Name = "chkDrugs1"
        Me.chkDrugs1.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs1.Text = "Drugs"
        Me.Label4.Location = New System.Drawing.Point(442, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 20)
        Me.Label4.Text = "Paid"
        Me.chkPaid1.Location = New System.Drawing.Point(442, 84)
        Me.chkPaid1.Name = "chkPaid1"
        Me.chkPaid1.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid1.Text = "Paid"
        Me.lblDollarScore1.Location = New System.Drawing.Point(503, 84)
        Me.lblDollarScore1.Name = "lblDollarScore1"
        Me.lblDollarScore1.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore1.Text = "0"
        Me.lblCriminalScore1.Location = New System.Drawing.Point(589, 84)
        Me.lblCriminalScore1.Name = "lblCriminalScore1"
        Me.lblCriminalScore1.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore1.Text = "0"
        Me.lblCriminalTotal.Location = New System.Drawing.Point(589, 709)
        Me.lblCriminalTotal.Name = "lblCriminalTotal"
        Me.lblCriminalTotal.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalTotal.Text = "0"
        Me.lblDollarTotal.Location = New System.Drawing.Point(503, 709)
        Me.lblDollarTotal.Name = "lblDollarTotal"
        Me.lblDollarTotal.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarTotal.Text = "0"
        Me.Label7.Location = New System.Drawing.Point(503, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(166, 20)
        Me.Label7.Text = "Dollar / Criminal"
        Me.chkDrugs2.Location = New System.Drawing.Point(376, 109)
        Me.chkDrugs2.Name = "chkDrugs2"
        Me.chkDrugs2.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs2.Text = "Drugs"
        Me.chkDrugs4.Location = New System.Drawing.Point(376, 159)
        Me.chkDrugs4.Name = "chkDrugs4"
        Me.chkDrugs4.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs4.Text = "Drugs"
        Me.chkDrugs3.Location = New System.Drawing.Point(376, 134)
        Me.chkDrugs3.Name = "chkDrugs3"
        Me.chkDrugs3.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs3.Text = "Drugs"
        Me.chkDrugs5.Location = New System.Drawing.Point(376, 184)
        Me.chkDrugs5.Name = "chkDrugs5"
        Me.chkDrugs5.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs5.Text = "Drugs"
        Me.chkDrugs7.Location = New System.Drawing.Point(376, 234)
        Me.chkDrugs7.Name = "chkDrugs7"
        Me.chkDrugs7.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs7.Text = "Drugs"
        Me.chkDrugs6.Location = New System.Drawing.Point(376, 209)
        Me.chkDrugs6.Name = "chkDrugs6"
        Me.chkDrugs6.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs6.Text = "Drugs"
        Me.chkDrugs8.Location = New System.Drawing.Point(376, 259)
        Me.chkDrugs8.Name = "chkDrugs8"
        Me.chkDrugs8.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs8.Text = "Drugs"
        Me.chkDrugs10.Location = New System.Drawing.Point(376, 309)
        Me.chkDrugs10.Name = "chkDrugs10"
        Me.chkDrugs10.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs10.Text = "Drugs"
        Me.chkDrugs9.Location = New System.Drawing.Point(376, 284)
        Me.chkDrugs9.Name = "chkDrugs9"
        Me.chkDrugs9.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs9.Text = "Drugs"
        Me.chkDrugs12.Location = New System.Drawing.Point(376, 359)
        Me.chkDrugs12.Name = "chkDrugs12"
        Me.chkDrugs12.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs12.Text = "Drugs"
        Me.chkDrugs11.Location = New System.Drawing.Point(376, 334)
        Me.chkDrugs11.Name = "chkDrugs11"
        Me.chkDrugs11.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs11.Text = "Drugs"
        Me.chkDrugs13.Location = New System.Drawing.Point(376, 384)
        Me.chkDrugs13.Name = "chkDrugs13"
        Me.chkDrugs13.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs13.Text = "Drugs"
        Me.chkDrugs14.Location = New System.Drawing.Point(376, 409)
        Me.chkDrugs14.Name = "chkDrugs14"
        Me.chkDrugs14.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs14.Text = "Drugs"
        Me.chkDrugs15.Location = New System.Drawing.Point(376, 434)
        Me.chkDrugs15.Name = "chkDrugs15"
        Me.chkDrugs15.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs15.Text = "Drugs"
        Me.chkDrugs16.Location = New System.Drawing.Point(376, 459)
        Me.chkDrugs16.Name = "chkDrugs16"
        Me.chkDrugs16.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs16.Text = "Drugs"
        Me.chkDrugs17.Location = New System.Drawing.Point(376, 484)
        Me.chkDrugs17.Name = "chkDrugs17"
        Me.chkDrugs17.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs17.Text = "Drugs"
        Me.chkDrugs18.Location = New System.Drawing.Point(376, 509)
        Me.chkDrugs18.Name = "chkDrugs18"
        Me.chkDrugs18.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs18.Text = "Drugs"
        Me.chkDrugs20.Location = New System.Drawing.Point(376, 559)
        Me.chkDrugs20.Name = "chkDrugs20"
        Me.chkDrugs20.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs20.Text = "Drugs"
        Me.chkDrugs19.Location = New System.Drawing.Point(376, 534)
        Me.chkDrugs19.Name = "chkDrugs19"
        Me.chkDrugs19.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs19.Text = "Drugs"
        Me.chkDrugs25.Location = New System.Drawing.Point(376, 684)
        Me.chkDrugs25.Name = "chkDrugs25"
        Me.chkDrugs25.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs25.Text = "Drugs"
        Me.chkDrugs24.Location = New System.Drawing.Point(376, 659)
        Me.chkDrugs24.Name = "chkDrugs24"
        Me.chkDrugs24.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs24.Text = "Drugs"
        Me.chkDrugs23.Location = New System.Drawing.Point(376, 634)
        Me.chkDrugs23.Name = "chkDrugs23"
        Me.chkDrugs23.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs23.Text = "Drugs"
        Me.chkDrugs22.Location = New System.Drawing.Point(376, 609)
        Me.chkDrugs22.Name = "chkDrugs22"
        Me.chkDrugs22.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs22.Text = "Drugs"
        Me.chkDrugs21.Location = New System.Drawing.Point(376, 584)
        Me.chkDrugs21.Name = "chkDrugs21"
        Me.chkDrugs21.Size = New System.Drawing.Size(60, 20)
        Me.chkDrugs21.Text = "Drugs"
        Me.lblCriminalScore2.Location = New System.Drawing.Point(589, 109)
        Me.lblCriminalScore2.Name = "lblCriminalScore2"
        Me.lblCriminalScore2.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore2.Text = "0"
        Me.lblDollarScore2.Location = New System.Drawing.Point(503, 109)
        Me.lblDollarScore2.Name = "lblDollarScore2"
        Me.lblDollarScore2.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore2.Text = "0"
        Me.chkPaid2.Location = New System.Drawing.Point(442, 109)
        Me.chkPaid2.Name = "chkPaid2"
        Me.chkPaid2.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid2.Text = "Paid"
        Me.lblCriminalScore3.Location = New System.Drawing.Point(589, 134)
        Me.lblCriminalScore3.Name = "lblCriminalScore3"
        Me.lblCriminalScore3.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore3.Text = "0"
        Me.lblDollarScore3.Location = New System.Drawing.Point(503, 134)
        Me.lblDollarScore3.Name = "lblDollarScore3"
        Me.lblDollarScore3.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore3.Text = "0"
        Me.chkPaid3.Location = New System.Drawing.Point(442, 134)
        Me.chkPaid3.Name = "chkPaid3"
        Me.chkPaid3.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid3.Text = "Paid"
        Me.lblCriminalScore4.Location = New System.Drawing.Point(589, 159)
        Me.lblCriminalScore4.Name = "lblCriminalScore4"
        Me.lblCriminalScore4.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore4.Text = "0"
        Me.lblDollarScore4.Location = New System.Drawing.Point(503, 159)
        Me.lblDollarScore4.Name = "lblDollarScore4"
        Me.lblDollarScore4.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore4.Text = "0"
        Me.chkPaid4.Location = New System.Drawing.Point(442, 159)
        Me.chkPaid4.Name = "chkPaid4"
        Me.chkPaid4.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid4.Text = "Paid"
        Me.lblCriminalScore5.Location = New System.Drawing.Point(589, 184)
        Me.lblCriminalScore5.Name = "lblCriminalScore5"
        Me.lblCriminalScore5.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore5.Text = "0"
        Me.lblDollarScore5.Location = New System.Drawing.Point(503, 184)
        Me.lblDollarScore5.Name = "lblDollarScore5"
        Me.lblDollarScore5.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore5.Text = "0"
        Me.chkPaid5.Location = New System.Drawing.Point(442, 184)
        Me.chkPaid5.Name = "chkPaid5"
        Me.chkPaid5.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid5.Text = "Paid"
        Me.lblCriminalScore6.Location = New System.Drawing.Point(589, 209)
        Me.lblCriminalScore6.Name = "lblCriminalScore6"
        Me.lblCriminalScore6.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore6.Text = "0"
        Me.lblDollarScore6.Location = New System.Drawing.Point(503, 209)
        Me.lblDollarScore6.Name = "lblDollarScore6"
        Me.lblDollarScore6.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore6.Text = "0"
        Me.chkPaid6.Location = New System.Drawing.Point(442, 209)
        Me.chkPaid6.Name = "chkPaid6"
        Me.chkPaid6.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid6.Text = "Paid"
        Me.lblCriminalScore7.Location = New System.Drawing.Point(589, 234)
        Me.lblCriminalScore7.Name = "lblCriminalScore7"
        Me.lblCriminalScore7.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore7.Text = "0"
        Me.lblDollarScore7.Location = New System.Drawing.Point(503, 234)
        Me.lblDollarScore7.Name = "lblDollarScore7"
        Me.lblDollarScore7.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore7.Text = "0"
        Me.chkPaid7.Location = New System.Drawing.Point(442, 234)
        Me.chkPaid7.Name = "chkPaid7"
        Me.chkPaid7.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid7.Text = "Paid"
        Me.lblCriminalScore8.Location = New System.Drawing.Point(589, 259)
        Me.lblCriminalScore8.Name = "lblCriminalScore8"
        Me.lblCriminalScore8.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore8.Text = "0"
        Me.lblDollarScore8.Location = New System.Drawing.Point(503, 259)
        Me.lblDollarScore8.Name = "lblDollarScore8"
        Me.lblDollarScore8.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore8.Text = "0"
        Me.chkPaid8.Location = New System.Drawing.Point(442, 259)
        Me.chkPaid8.Name = "chkPaid8"
        Me.chkPaid8.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid8.Text = "Paid"
        Me.lblCriminalScore9.Location = New System.Drawing.Point(589, 284)
        Me.lblCriminalScore9.Name = "lblCriminalScore9"
        Me.lblCriminalScore9.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore9.Text = "0"
        Me.lblDollarScore9.Location = New System.Drawing.Point(503, 284)
        Me.lblDollarScore9.Name = "lblDollarScore9"
        Me.lblDollarScore9.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore9.Text = "0"
        Me.chkPaid9.Location = New System.Drawing.Point(442, 284)
        Me.chkPaid9.Name = "chkPaid9"
        Me.chkPaid9.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid9.Text = "Paid"
        Me.lblCriminalScore10.Location = New System.Drawing.Point(589, 309)
        Me.lblCriminalScore10.Name = "lblCriminalScore10"
        Me.lblCriminalScore10.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore10.Text = "0"
        Me.lblDollarScore10.Location = New System.Drawing.Point(503, 309)
        Me.lblDollarScore10.Name = "lblDollarScore10"
        Me.lblDollarScore10.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore10.Text = "0"
        Me.chkPaid10.Location = New System.Drawing.Point(442, 309)
        Me.chkPaid10.Name = "chkPaid10"
        Me.chkPaid10.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid10.Text = "Paid"
        Me.lblCriminalScore11.Location = New System.Drawing.Point(589, 334)
        Me.lblCriminalScore11.Name = "lblCriminalScore11"
        Me.lblCriminalScore11.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore11.Text = "0"
        Me.lblDollarScore11.Location = New System.Drawing.Point(503, 334)
        Me.lblDollarScore11.Name = "lblDollarScore11"
        Me.lblDollarScore11.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore11.Text = "0"
        Me.chkPaid11.Location = New System.Drawing.Point(442, 334)
        Me.chkPaid11.Name = "chkPaid11"
        Me.chkPaid11.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid11.Text = "Paid"
        Me.lblCriminalScore12.Location = New System.Drawing.Point(589, 359)
        Me.lblCriminalScore12.Name = "lblCriminalScore12"
        Me.lblCriminalScore12.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore12.Text = "0"
        Me.lblDollarScore12.Location = New System.Drawing.Point(503, 359)
        Me.lblDollarScore12.Name = "lblDollarScore12"
        Me.lblDollarScore12.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore12.Text = "0"
        Me.chkPaid12.Location = New System.Drawing.Point(442, 359)
        Me.chkPaid12.Name = "chkPaid12"
        Me.chkPaid12.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid12.Text = "Paid"
        Me.lblCriminalScore13.Location = New System.Drawing.Point(589, 384)
        Me.lblCriminalScore13.Name = "lblCriminalScore13"
        Me.lblCriminalScore13.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore13.Text = "0"
        Me.lblDollarScore13.Location = New System.Drawing.Point(503, 384)
        Me.lblDollarScore13.Name = "lblDollarScore13"
        Me.lblDollarScore13.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore13.Text = "0"
        Me.chkPaid13.Location = New System.Drawing.Point(442, 384)
        Me.chkPaid13.Name = "chkPaid13"
        Me.chkPaid13.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid13.Text = "Paid"
        Me.lblCriminalScore14.Location = New System.Drawing.Point(589, 409)
        Me.lblCriminalScore14.Name = "lblCriminalScore14"
        Me.lblCriminalScore14.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore14.Text = "0"
        Me.lblDollarScore14.Location = New System.Drawing.Point(503, 409)
        Me.lblDollarScore14.Name = "lblDollarScore14"
        Me.lblDollarScore14.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore14.Text = "0"
        Me.chkPaid14.Location = New System.Drawing.Point(442, 409)
        Me.chkPaid14.Name = "chkPaid14"
        Me.chkPaid14.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid14.Text = "Paid"
        Me.lblCriminalScore15.Location = New System.Drawing.Point(589, 434)
        Me.lblCriminalScore15.Name = "lblCriminalScore15"
        Me.lblCriminalScore15.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore15.Text = "0"
        Me.lblDollarScore15.Location = New System.Drawing.Point(503, 434)
        Me.lblDollarScore15.Name = "lblDollarScore15"
        Me.lblDollarScore15.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore15.Text = "0"
        Me.chkPaid15.Location = New System.Drawing.Point(442, 434)
        Me.chkPaid15.Name = "chkPaid15"
        Me.chkPaid15.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid15.Text = "Paid"
        Me.lblCriminalScore16.Location = New System.Drawing.Point(589, 459)
        Me.lblCriminalScore16.Name = "lblCriminalScore16"
        Me.lblCriminalScore16.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore16.Text = "0"
        Me.lblDollarScore16.Location = New System.Drawing.Point(503, 459)
        Me.lblDollarScore16.Name = "lblDollarScore16"
        Me.lblDollarScore16.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore16.Text = "0"
        Me.chkPaid16.Location = New System.Drawing.Point(442, 459)
        Me.chkPaid16.Name = "chkPaid16"
        Me.chkPaid16.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid16.Text = "Paid"
        Me.lblCriminalScore17.Location = New System.Drawing.Point(589, 484)
        Me.lblCriminalScore17.Name = "lblCriminalScore17"
        Me.lblCriminalScore17.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore17.Text = "0"
        Me.lblDollarScore17.Location = New System.Drawing.Point(503, 484)
        Me.lblDollarScore17.Name = "lblDollarScore17"
        Me.lblDollarScore17.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore17.Text = "0"
        Me.chkPaid17.Location = New System.Drawing.Point(442, 484)
        Me.chkPaid17.Name = "chkPaid17"
        Me.chkPaid17.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid17.Text = "Paid"
        Me.lblCriminalScore18.Location = New System.Drawing.Point(589, 509)
        Me.lblCriminalScore18.Name = "lblCriminalScore18"
        Me.lblCriminalScore18.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore18.Text = "0"
        Me.lblDollarScore18.Location = New System.Drawing.Point(503, 509)
        Me.lblDollarScore18.Name = "lblDollarScore18"
        Me.lblDollarScore18.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore18.Text = "0"
        Me.chkPaid18.Location = New System.Drawing.Point(442, 509)
        Me.chkPaid18.Name = "chkPaid18"
        Me.chkPaid18.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid18.Text = "Paid"
        Me.lblCriminalScore19.Location = New System.Drawing.Point(589, 534)
        Me.lblCriminalScore19.Name = "lblCriminalScore19"
        Me.lblCriminalScore19.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore19.Text = "0"
        Me.lblDollarScore19.Location = New System.Drawing.Point(503, 534)
        Me.lblDollarScore19.Name = "lblDollarScore19"
        Me.lblDollarScore19.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore19.Text = "0"
        Me.chkPaid19.Location = New System.Drawing.Point(442, 534)
        Me.chkPaid19.Name = "chkPaid19"
        Me.chkPaid19.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid19.Text = "Paid"
        Me.lblCriminalScore20.Location = New System.Drawing.Point(589, 559)
        Me.lblCriminalScore20.Name = "lblCriminalScore20"
        Me.lblCriminalScore20.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore20.Text = "0"
        Me.lblDollarScore20.Location = New System.Drawing.Point(503, 559)
        Me.lblDollarScore20.Name = "lblDollarScore20"
        Me.lblDollarScore20.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore20.Text = "0"
        Me.chkPaid20.Location = New System.Drawing.Point(442, 559)
        Me.chkPaid20.Name = "chkPaid20"
        Me.chkPaid20.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid20.Text = "Paid"
        Me.lblCriminalScore21.Location = New System.Drawing.Point(589, 584)
        Me.lblCriminalScore21.Name = "lblCriminalScore21"
        Me.lblCriminalScore21.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore21.Text = "0"
        Me.lblDollarScore21.Location = New System.Drawing.Point(503, 584)
        Me.lblDollarScore21.Name = "lblDollarScore21"
        Me.lblDollarScore21.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore21.Text = "0"
        Me.lblCriminalScore22.Location = New System.Drawing.Point(589, 609)
        Me.lblCriminalScore22.Name = "lblCriminalScore22"
        Me.lblCriminalScore22.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore22.Text = "0"
        Me.lblDollarScore22.Location = New System.Drawing.Point(503, 609)
        Me.lblDollarScore22.Name = "lblDollarScore22"
        Me.lblDollarScore22.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore22.Text = "0"
        Me.lblCriminalScore23.Location = New System.Drawing.Point(589, 634)
        Me.lblCriminalScore23.Name = "lblCriminalScore23"
        Me.lblCriminalScore23.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore23.Text = "0"
        Me.lblDollarScore23.Location = New System.Drawing.Point(503, 634)
        Me.lblDollarScore23.Name = "lblDollarScore23"
        Me.lblDollarScore23.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore23.Text = "0"
        Me.lblCriminalScore24.Location = New System.Drawing.Point(589, 659)
        Me.lblCriminalScore24.Name = "lblCriminalScore24"
        Me.lblCriminalScore24.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore24.Text = "0"
        Me.lblDollarScore24.Location = New System.Drawing.Point(503, 659)
        Me.lblDollarScore24.Name = "lblDollarScore24"
        Me.lblDollarScore24.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore24.Text = "0"
        Me.lblCriminalScore25.Location = New System.Drawing.Point(589, 684)
        Me.lblCriminalScore25.Name = "lblCriminalScore25"
        Me.lblCriminalScore25.Size = New System.Drawing.Size(80, 20)
        Me.lblCriminalScore25.Text = "0"
        Me.lblDollarScore25.Location = New System.Drawing.Point(503, 684)
        Me.lblDollarScore25.Name = "lblDollarScore25"
        Me.lblDollarScore25.Size = New System.Drawing.Size(80, 20)
        Me.lblDollarScore25.Text = "0"
        Me.cmdUpdate.Location = New System.Drawing.Point(376, 739)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(100, 25)
        Me.cmdUpdate.Text = "Update"
        Me.chkPaid21.Location = New System.Drawing.Point(442, 584)
        Me.chkPaid21.Name = "chkPaid21"
        Me.chkPaid21.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid21.Text = "Paid"
        Me.chkPaid22.Location = New System.Drawing.Point(442, 609)
        Me.chkPaid22.Name = "chkPaid22"
        Me.chkPaid22.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid22.Text = "Paid"
        Me.chkPaid23.Location = New System.Drawing.Point(442, 634)
        Me.chkPaid23.Name = "chkPaid23"
        Me.chkPaid23.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid23.Text = "Paid"
        Me.chkPaid24.Location = New System.Drawing.Point(442, 659)
        Me.chkPaid24.Name = "chkPaid24"
        Me.chkPaid24.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid24.Text = "Paid"
        Me.chkPaid25.Location = New System.Drawing.Point(442, 684)
        Me.chkPaid25.Name = "chkPaid25"
        Me.chkPaid25.Size = New System.Drawing.Size(55, 20)
        Me.chkPaid25.Text = "Paid"
        Me.lblOnlineID.Location = New System.Drawing.Point(164, 8)
        Me.lblOnlineID.Name = "lblOnlineID"
        Me.lblOnlineID.Size = New System.Drawing.Size(150, 20)
        Me.lblOnlineID.Text = "Online ID"
        Me.lblIDNumber.Location = New System.Drawing.Point(8, 8)
        Me.lblIDNumber.Name = "lblIDNumber"
        Me.lblIDNumber.Size = New System.Drawing.Size(150, 20)
        Me.lblIDNumber.Text = "IDNumber"
        Me.lblName.Location = New System.Drawing.Point(8, 32)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(306, 20)
        Me.lblName.Text = "Name"
        Me.lblDOB.Location = New System.Drawing.Point(320, 32)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(200, 20)
        Me.lblDOB.Text = "DOB"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(700, 760)
        Me.Controls.Add(Me.Label223)
        Me.Controls.Add(Me.txtCaseNumber1)
        Me.Controls.Add(Me.txtCaseNumber2)
        Me.Controls.Add(Me.txtCaseNumber13)
        Me.Controls.Add(Me.txtCaseNumber12)
        Me.Controls.Add(Me.txtCaseNumber11)
        Me.Controls.Add(Me.txtCaseNumber10)
        Me.Controls.Add(Me.txtCaseNumber9)
        Me.Controls.Add(Me.txtCaseNumber8)
        Me.Controls.Add(Me.txtCaseNumber7)
        Me.Controls.Add(Me.txtCaseNumber6)
        Me.Controls.Add(Me.txtCaseNumber5)
        Me.Controls.Add(Me.txtCaseNumber4)
        Me.Controls.Add(Me.txtCaseNumber3)
        Me.Controls.Add(Me.txtCaseNumber22)
        Me.Controls.Add(Me.txtCaseNumber21)
        Me.Controls.Add(Me.txtCaseNumber20)
        Me.Controls.Add(Me.txtCaseNumber19)
        Me.Controls.Add(Me.txtCaseNumber18)
        Me.Controls.Add(Me.txtCaseNumber17)
        Me.Controls.Add(Me.txtCaseNumber16)
        Me.Controls.Add(Me.txtCaseNumber15)
        Me.Controls.Add(Me.txtCaseNumber14)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtCaseNumber25)
        Me.Controls.Add(Me.txtCaseNumber24)
        Me.Controls.Add(Me.txtCaseNumber23)
        Me.Controls.Add(Me.txtDate23)
        Me.Controls.Add(Me.txtDate24)
        Me.Controls.Add(Me.txtDate25)
        Me.Controls.Add(Me.txtDate14)
        Me.Controls.Add(Me.txtDate15)
        Me.Controls.Add(Me.txtDate16)
        Me.Controls.Add(Me.txtDate17)
        Me.Controls.Add(Me.txtDate18)
        Me.Controls.Add(Me.txtDate19)
        Me.Controls.Add(Me.txtDate20)
        Me.Controls.Add(Me.txtDate21)
        Me.Controls.Add(Me.txtDate22)
        Me.Controls.Add(Me.txtDate3)
        Me.Controls.Add(Me.txtDate4)
        Me.Controls.Add(Me.txtDate5)
        Me.Controls.Add(Me.txtDate6)
        Me.Controls.Add(Me.txtDate7)
        Me.Controls.Add(Me.txtDate8)
        Me.Controls.Add(Me.txtDate9)
        Me.Controls.Add(Me.txtDate10)
        Me.Controls.Add(Me.txtDate11)
        Me.Controls.Add(Me.txtDate12)
        Me.Controls.Add(Me.txtDate13)
        Me.Controls.Add(Me.txtDate2)
        Me.Controls.Add(Me.txtDate1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboType1)
        Me.Controls.Add(Me.cboType2)
        Me.Controls.Add(Me.cboType4)
        Me.Controls.Add(Me.cboType3)
        Me.Controls.Add(Me.cboType5)
        Me.Controls.Add(Me.cboType7)
        Me.Controls.Add(Me.cboType6)
        Me.Controls.Add(Me.cboType13)
        Me.Controls.Add(Me.cboType11)
        Me.Controls.Add(Me.cboType8)
        Me.Controls.Add(Me.cboType14)
        Me.Controls.Add(Me.cboType10)
        Me.Controls.Add(Me.cboType15)
        Me.Controls.Add(Me.cboType16)
        Me.Controls.Add(Me.cboType17)
        Me.Controls.Add(Me.cboType9)
        Me.Controls.Add(Me.cboType18)
        Me.Controls.Add(Me.cboType19)
        Me.Controls.Add(Me.cboType25)
        Me.Controls.Add(Me.cboType24)
        Me.Controls.Add(Me.cboType23)
        Me.Controls.Add(Me.cboType22)
        Me.Controls.Add(Me.cboType21)
        Me.Controls.Add(Me.cboType20)
        Me.Controls.Add(Me.cboType12)
        Me.Controls.Add(Me.chkDrugs1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkPaid1)
        Me.Controls.Add(Me.lblDollarScore1)
        Me.Controls.Add(Me.lblCriminalScore1)
        Me.Controls.Add(Me.lblCriminalTotal)
        Me.Controls.Add(Me.lblDollarTotal)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chkDrugs2)
        Me.Controls.Add(Me.chkDrugs4)
        Me.Controls.Add(Me.chkDrugs3)
        Me.Controls.Add(Me.chkDrugs5)
        Me.Controls.Add(Me.chkDrugs7)
        Me.Controls.Add(Me.chkDrugs6)
        Me.Controls.Add(Me.chkDrugs8)
        Me.Controls.Add(Me.chkDrugs10)
        Me.Controls.Add(Me.chkDrugs9)
        Me.Controls.Add(Me.chkDrugs12)
        Me.Controls.Add(Me.chkDrugs11)
        Me.Controls.Add(Me.chkDrugs13)
        Me.Controls.Add(Me.chkDrugs14)
        Me.Controls.Add(Me.chkDrugs15)
        Me.Controls.Add(Me.chkDrugs16)
        Me.Controls.Add(Me.chkDrugs17)
        Me.Controls.Add(Me.chkDrugs18)
        Me.Controls.Add(Me.chkDrugs20)
        Me.Controls.Add(Me.chkDrugs19)
        Me.Controls.Add(Me.chkDrugs25)
        Me.Controls.Add(Me.chkDrugs24)
        Me.Controls.Add(Me.chkDrugs23)
        Me.Controls.Add(Me.chkDrugs22)
        Me.Controls.Add(Me.chkDrugs21)
        Me.Controls.Add(Me.lblCriminalScore2)
        Me.Controls.Add(Me.lblDollarScore2)
        Me.Controls.Add(Me.chkPaid2)
        Me.Controls.Add(Me.lblCriminalScore3)
        Me.Controls.Add(Me.lblDollarScore3)
        Me.Controls.Add(Me.chkPaid3)
        Me.Controls.Add(Me.lblCriminalScore4)
        Me.Controls.Add(Me.lblDollarScore4)
        Me.Controls.Add(Me.chkPaid4)
        Me.Controls.Add(Me.lblCriminalScore5)
        Me.Controls.Add(Me.lblDollarScore5)
        Me.Controls.Add(Me.chkPaid5)
        Me.Controls.Add(Me.lblCriminalScore6)
        Me.Controls.Add(Me.lblDollarScore6)
        Me.Controls.Add(Me.chkPaid6)
        Me.Controls.Add(Me.lblCriminalScore7)
        Me.Controls.Add(Me.lblDollarScore7)
        Me.Controls.Add(Me.chkPaid7)
        Me.Controls.Add(Me.lblCriminalScore8)
        Me.Controls.Add(Me.lblDollarScore8)
        Me.Controls.Add(Me.chkPaid8)
        Me.Controls.Add(Me.lblCriminalScore9)
        Me.Controls.Add(Me.lblDollarScore9)
        Me.Controls.Add(Me.chkPaid9)
        Me.Controls.Add(Me.lblCriminalScore10)
        Me.Controls.Add(Me.lblDollarScore10)
        Me.Controls.Add(Me.chkPaid10)
        Me.Controls.Add(Me.lblCriminalScore11)
        Me.Controls.Add(Me.lblDollarScore11)
        Me.Controls.Add(Me.chkPaid11)
        Me.Controls.Add(Me.lblCriminalScore12)
        Me.Controls.Add(Me.lblDollarScore12)
        Me.Controls.Add(Me.chkPaid12)
        Me.Controls.Add(Me.lblCriminalScore13)
        Me.Controls.Add(Me.lblDollarScore13)
        Me.Controls.Add(Me.chkPaid13)
        Me.Controls.Add(Me.lblCriminalScore14)
        Me.Controls.Add(Me.lblDollarScore14)
        Me.Controls.Add(Me.chkPaid14)
        Me.Controls.Add(Me.lblCriminalScore15)
        Me.Controls.Add(Me.lblDollarScore15)
        Me.Controls.Add(Me.chkPaid15)
        Me.Controls.Add(Me.lblCriminalScore16)
        Me.Controls.Add(Me.lblDollarScore16)
        Me.Controls.Add(Me.chkPaid16)
        Me.Controls.Add(Me.lblCriminalScore17)
        Me.Controls.Add(Me.lblDollarScore17)
        Me.Controls.Add(Me.chkPaid17)
        Me.Controls.Add(Me.lblCriminalScore18)
        Me.Controls.Add(Me.lblDollarScore18)
        Me.Controls.Add(Me.chkPaid18)
        Me.Controls.Add(Me.lblCriminalScore19)
        Me.Controls.Add(Me.lblDollarScore19)
        Me.Controls.Add(Me.chkPaid19)
        Me.Controls.Add(Me.lblCriminalScore20)
        Me.Controls.Add(Me.lblDollarScore20)
        Me.Controls.Add(Me.chkPaid20)
        Me.Controls.Add(Me.lblCriminalScore21)
        Me.Controls.Add(Me.lblDollarScore21)
        Me.Controls.Add(Me.lblCriminalScore22)
        Me.Controls.Add(Me.lblDollarScore22)
        Me.Controls.Add(Me.lblCriminalScore23)
        Me.Controls.Add(Me.lblDollarScore23)
        Me.Controls.Add(Me.lblCriminalScore24)
        Me.Controls.Add(Me.lblDollarScore24)
        Me.Controls.Add(Me.lblCriminalScore25)
        Me.Controls.Add(Me.lblDollarScore25)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.chkPaid21)
        Me.Controls.Add(Me.chkPaid22)
        Me.Controls.Add(Me.chkPaid23)
        Me.Controls.Add(Me.chkPaid24)
        Me.Controls.Add(Me.chkPaid25)
        Me.Controls.Add(Me.lblOnlineID)
        Me.Controls.Add(Me.lblIDNumber)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblDOB)
        Me.Name = "FrmScore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Debtor Score"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
