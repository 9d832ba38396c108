Partial Class FrmCourtSheriff
    Inherits System.Windows.Forms.Form


    'Lays out every control that the form's pieces declare: each is created, named and
    'added to its tab page, panel or group box on a plain grid.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.lstCountyNames = New System.Windows.Forms.ListBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCourtOther1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPrefix = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCourtPhone2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCourtFax = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCourtPhone1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCourtZip = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCourtCity = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCourtAddress2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCourtAddress1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCourtName2 = New System.Windows.Forms.TextBox()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.txtCourtName1 = New System.Windows.Forms.TextBox()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.txtCounty = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtDistrictNumber = New System.Windows.Forms.TextBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdNumber = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCourtOther2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSheriffOther2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtSheriffOther1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSheriffPhone2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSheriffFax = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtSheriffPhone1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtSheriffZip = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.Label562 = New System.Windows.Forms.Label()
        Me.lstLetters = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.chkUpLow = New System.Windows.Forms.CheckBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.txtSheriffCity = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtSheriffAddress2 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtSheriffAddress1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtSheriffName2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtSheriffName1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPrepayAmount = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSheriffWebSite = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtSheriffEmail = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtCourtEmail = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblLetterName = New System.Windows.Forms.Label()
        Me.lblPathName = New System.Windows.Forms.Label()
        Me.cmdOpenLetter3 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtListName = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPostfix = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtCourtType3 = New System.Windows.Forms.TextBox()
        Me.txtCourtType2 = New System.Windows.Forms.TextBox()
        Me.txtCourtType1 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.cmdClose.Location = New System.Drawing.Point(4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(150, 23)
        Me.cmdClose.Text = "Close"
        Me.cmdNew.Location = New System.Drawing.Point(160, 4)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(150, 23)
        Me.cmdNew.Text = "New"
        Me.lblHeader.Location = New System.Drawing.Point(316, 4)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(150, 20)
        Me.lblHeader.Text = "Header"
        Me.cmdDelete.Location = New System.Drawing.Point(472, 4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(150, 23)
        Me.cmdDelete.Text = "Delete"
        Me.lstCountyNames.Location = New System.Drawing.Point(628, 4)
        Me.lstCountyNames.Name = "lstCountyNames"
        Me.lstCountyNames.Size = New System.Drawing.Size(310, 95)
        Me.Label14.Location = New System.Drawing.Point(4, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "Court Other 1"
        Me.txtCourtOther1.Location = New System.Drawing.Point(160, 104)
        Me.txtCourtOther1.Name = "txtCourtOther1"
        Me.txtCourtOther1.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Location = New System.Drawing.Point(316, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "Prefix"
        Me.txtPrefix.Location = New System.Drawing.Point(472, 104)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Location = New System.Drawing.Point(628, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Court Phone 2"
        Me.txtCourtPhone2.Location = New System.Drawing.Point(784, 104)
        Me.txtCourtPhone2.Name = "txtCourtPhone2"
        Me.txtCourtPhone2.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Location = New System.Drawing.Point(4, 129)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "Court Fax"
        Me.txtCourtFax.Location = New System.Drawing.Point(160, 129)
        Me.txtCourtFax.Name = "txtCourtFax"
        Me.txtCourtFax.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Location = New System.Drawing.Point(316, 129)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Text = "Court Phone 1"
        Me.txtCourtPhone1.Location = New System.Drawing.Point(472, 129)
        Me.txtCourtPhone1.Name = "txtCourtPhone1"
        Me.txtCourtPhone1.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Location = New System.Drawing.Point(628, 129)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "Court Zip"
        Me.txtCourtZip.Location = New System.Drawing.Point(784, 129)
        Me.txtCourtZip.Name = "txtCourtZip"
        Me.txtCourtZip.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Location = New System.Drawing.Point(4, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "State"
        Me.txtState.Location = New System.Drawing.Point(160, 154)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Location = New System.Drawing.Point(316, 154)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "Court City"
        Me.txtCourtCity.Location = New System.Drawing.Point(472, 154)
        Me.txtCourtCity.Name = "txtCourtCity"
        Me.txtCourtCity.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Location = New System.Drawing.Point(628, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "Court Address 2"
        Me.txtCourtAddress2.Location = New System.Drawing.Point(784, 154)
        Me.txtCourtAddress2.Name = "txtCourtAddress2"
        Me.txtCourtAddress2.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Location = New System.Drawing.Point(4, 179)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "Court Address 1"
        Me.txtCourtAddress1.Location = New System.Drawing.Point(160, 179)
        Me.txtCourtAddress1.Name = "txtCourtAddress1"
        Me.txtCourtAddress1.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Location = New System.Drawing.Point(316, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "Court Name 2"
        Me.txtCourtName2.Location = New System.Drawing.Point(472, 179)
        Me.txtCourtName2.Name = "txtCourtName2"
        Me.txtCourtName2.Size = New System.Drawing.Size(150, 20)
        Me.lblFirstName.Location = New System.Drawing.Point(628, 179)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(150, 20)
        Me.lblFirstName.Text = "First Name"
        Me.txtCourtName1.Location = New System.Drawing.Point(784, 179)
        Me.txtCourtName1.Name = "txtCourtName1"
        Me.txtCourtName1.Size = New System.Drawing.Size(150, 20)
        Me.lblLastName.Location = New System.Drawing.Point(4, 204)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(150, 20)
        Me.lblLastName.Text = "Last Name"
        Me.txtCounty.Location = New System.Drawing.Point(160, 204)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Location = New System.Drawing.Point(316, 204)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Text = "District Number"
        Me.txtDistrictNumber.Location = New System.Drawing.Point(472, 204)
        Me.txtDistrictNumber.Name = "txtDistrictNumber"
        Me.txtDistrictNumber.Size = New System.Drawing.Size(150, 20)
        Me.cmdSave.Location = New System.Drawing.Point(628, 204)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(150, 23)
        Me.cmdSave.Text = "Save"
        Me.Label1.Location = New System.Drawing.Point(4, 232)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Id Number"
        Me.txtIdNumber.Location = New System.Drawing.Point(160, 232)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Location = New System.Drawing.Point(316, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "Court Other 2"
        Me.txtCourtOther2.Location = New System.Drawing.Point(472, 232)
        Me.txtCourtOther2.Name = "txtCourtOther2"
        Me.txtCourtOther2.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Location = New System.Drawing.Point(628, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "Sheriff Other 2"
        Me.txtSheriffOther2.Location = New System.Drawing.Point(784, 232)
        Me.txtSheriffOther2.Name = "txtSheriffOther2"
        Me.txtSheriffOther2.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Location = New System.Drawing.Point(4, 257)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Text = "Sheriff Other 1"
        Me.txtSheriffOther1.Location = New System.Drawing.Point(160, 257)
        Me.txtSheriffOther1.Name = "txtSheriffOther1"
        Me.txtSheriffOther1.Size = New System.Drawing.Size(150, 20)
        Me.Label17.Location = New System.Drawing.Point(316, 257)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.Text = "Sheriff Phone 2"
        Me.txtSheriffPhone2.Location = New System.Drawing.Point(472, 257)
        Me.txtSheriffPhone2.Name = "txtSheriffPhone2"
        Me.txtSheriffPhone2.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Location = New System.Drawing.Point(628, 257)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Text = "Sheriff Fax"
        Me.txtSheriffFax.Location = New System.Drawing.Point(784, 257)
        Me.txtSheriffFax.Name = "txtSheriffFax"
        Me.txtSheriffFax.Size = New System.Drawing.Size(150, 20)
        Me.Label19.Location = New System.Drawing.Point(4, 282)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.Text = "Sheriff Phone 1"
        Me.txtSheriffPhone1.Location = New System.Drawing.Point(160, 282)
        Me.txtSheriffPhone1.Name = "txtSheriffPhone1"
        Me.txtSheriffPhone1.Size = New System.Drawing.Size(150, 20)
        Me.Label20.Location = New System.Drawing.Point(316, 282)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.Text = "Sheriff Zip"
        Me.txtSheriffZip.Location = New System.Drawing.Point(472, 282)
        Me.txtSheriffZip.Name = "txtSheriffZip"
        Me.txtSheriffZip.Size = New System.Drawing.Size(150, 20)
        Me.Label21.Location = New System.Drawing.Point(628, 282)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label565.Location = New System.Drawing.Point(784, 282)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(150, 20)
        Me.Label562.Location = New System.Drawing.Point(4, 307)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(150, 20)
        Me.Label562.Text = "Letters"
        Me.lstLetters.Location = New System.Drawing.Point(160, 307)
        Me.lstLetters.Name = "lstLetters"
        Me.lstLetters.Size = New System.Drawing.Size(310, 95)
        Me.Panel1.Location = New System.Drawing.Point(120, 120)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(541, 128)
        Me.Panel1.Visible = False
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Controls.Add(Me.LinkLabel4)
        Me.Label32.Location = New System.Drawing.Point(4, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(213, 20)
        Me.Label32.Text = "Select the company database"
        Me.lstDB.Location = New System.Drawing.Point(223, 4)
        Me.lstDB.Name = "lstDB"
        Me.lstDB.Size = New System.Drawing.Size(310, 95)
        Me.LinkLabel1.Location = New System.Drawing.Point(476, 307)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel1.Text = "E-mail the sheriff"
        Me.LinkLabel3.Location = New System.Drawing.Point(632, 307)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel3.Text = "Sheriff web site"
        Me.LinkLabel2.Location = New System.Drawing.Point(788, 307)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel2.Text = "E-mail the court"
        Me.chkUpLow.Location = New System.Drawing.Point(4, 407)
        Me.chkUpLow.Name = "chkUpLow"
        Me.chkUpLow.Size = New System.Drawing.Size(150, 20)
        Me.chkUpLow.Text = "Upper/Lower Case"
        Me.LinkLabel4.Location = New System.Drawing.Point(4, 104)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel4.Text = "Cancel"
        Me.txtSheriffCity.Location = New System.Drawing.Point(160, 407)
        Me.txtSheriffCity.Name = "txtSheriffCity"
        Me.txtSheriffCity.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Location = New System.Drawing.Point(316, 407)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Text = "Sheriff Address 2"
        Me.txtSheriffAddress2.Location = New System.Drawing.Point(472, 407)
        Me.txtSheriffAddress2.Name = "txtSheriffAddress2"
        Me.txtSheriffAddress2.Size = New System.Drawing.Size(150, 20)
        Me.Label23.Location = New System.Drawing.Point(628, 407)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.Text = "Sheriff Address 1"
        Me.txtSheriffAddress1.Location = New System.Drawing.Point(784, 407)
        Me.txtSheriffAddress1.Name = "txtSheriffAddress1"
        Me.txtSheriffAddress1.Size = New System.Drawing.Size(150, 20)
        Me.Label24.Location = New System.Drawing.Point(4, 432)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.Text = "Sheriff Name 2"
        Me.txtSheriffName2.Location = New System.Drawing.Point(160, 432)
        Me.txtSheriffName2.Name = "txtSheriffName2"
        Me.txtSheriffName2.Size = New System.Drawing.Size(150, 20)
        Me.Label25.Location = New System.Drawing.Point(316, 432)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.Text = "Sheriff Name 1"
        Me.txtSheriffName1.Location = New System.Drawing.Point(472, 432)
        Me.txtSheriffName1.Name = "txtSheriffName1"
        Me.txtSheriffName1.Size = New System.Drawing.Size(150, 20)
        Me.Label26.Location = New System.Drawing.Point(628, 432)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.Text = "Prepay Amount"
        Me.txtPrepayAmount.Location = New System.Drawing.Point(784, 432)
        Me.txtPrepayAmount.Name = "txtPrepayAmount"
        Me.txtPrepayAmount.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Location = New System.Drawing.Point(4, 457)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Text = "Sheriff Web Site"
        Me.txtSheriffWebSite.Location = New System.Drawing.Point(160, 457)
        Me.txtSheriffWebSite.Name = "txtSheriffWebSite"
        Me.txtSheriffWebSite.Size = New System.Drawing.Size(150, 20)
        Me.Label27.Location = New System.Drawing.Point(316, 457)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.Text = "Sheriff Email"
        Me.txtSheriffEmail.Location = New System.Drawing.Point(472, 457)
        Me.txtSheriffEmail.Name = "txtSheriffEmail"
        Me.txtSheriffEmail.Size = New System.Drawing.Size(150, 20)
        Me.Label28.Location = New System.Drawing.Point(628, 457)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.Text = "Court Email"
        Me.txtCourtEmail.Location = New System.Drawing.Point(784, 457)
        Me.txtCourtEmail.Name = "txtCourtEmail"
        Me.txtCourtEmail.Size = New System.Drawing.Size(150, 20)
        Me.Label29.Location = New System.Drawing.Point(4, 482)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.lblLetterName.Location = New System.Drawing.Point(160, 482)
        Me.lblLetterName.Name = "lblLetterName"
        Me.lblLetterName.Size = New System.Drawing.Size(150, 20)
        Me.lblLetterName.Text = "Letter Name"
        Me.lblPathName.Location = New System.Drawing.Point(316, 482)
        Me.lblPathName.Name = "lblPathName"
        Me.lblPathName.Size = New System.Drawing.Size(150, 20)
        Me.lblPathName.Text = "Path Name"
        Me.cmdOpenLetter3.Location = New System.Drawing.Point(472, 482)
        Me.cmdOpenLetter3.Name = "cmdOpenLetter3"
        Me.cmdOpenLetter3.Size = New System.Drawing.Size(150, 23)
        Me.cmdOpenLetter3.Text = "Open Letter 3"
        Me.Label30.Location = New System.Drawing.Point(628, 482)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label30.Text = "List Name"
        Me.txtListName.Location = New System.Drawing.Point(784, 482)
        Me.txtListName.Name = "txtListName"
        Me.txtListName.Size = New System.Drawing.Size(150, 20)
        Me.Label31.Location = New System.Drawing.Point(4, 510)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label31.Text = "Postfix"
        Me.txtPostfix.Location = New System.Drawing.Point(160, 510)
        Me.txtPostfix.Name = "txtPostfix"
        Me.txtPostfix.Size = New System.Drawing.Size(150, 20)
        Me.Label37.Location = New System.Drawing.Point(316, 510)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 20)
        Me.Label36.Location = New System.Drawing.Point(472, 510)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 20)
        Me.Label35.Location = New System.Drawing.Point(628, 510)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(150, 20)
        Me.Label33.Location = New System.Drawing.Point(4, 535)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label33.Text = "Court Type 3"
        Me.txtCourtType3.Location = New System.Drawing.Point(160, 535)
        Me.txtCourtType3.Name = "txtCourtType3"
        Me.txtCourtType3.Size = New System.Drawing.Size(150, 20)
        Me.txtCourtType2.Location = New System.Drawing.Point(316, 535)
        Me.txtCourtType2.Name = "txtCourtType2"
        Me.txtCourtType2.Size = New System.Drawing.Size(150, 20)
        Me.txtCourtType1.Location = New System.Drawing.Point(472, 535)
        Me.txtCourtType1.Name = "txtCourtType1"
        Me.txtCourtType1.Size = New System.Drawing.Size(150, 20)
        Me.Label38.Location = New System.Drawing.Point(628, 535)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(150, 20)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.lstCountyNames)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtCourtOther1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtCourtPhone2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtCourtFax)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtCourtPhone1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtCourtZip)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtCourtCity)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCourtAddress2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCourtAddress1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCourtName2)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.txtCourtName1)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.txtCounty)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtDistrictNumber)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtIdNumber)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCourtOther2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtSheriffOther2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtSheriffOther1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtSheriffPhone2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtSheriffFax)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtSheriffPhone1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtSheriffZip)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label565)
        Me.Controls.Add(Me.Label562)
        Me.Controls.Add(Me.lstLetters)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.chkUpLow)
        Me.Controls.Add(Me.txtSheriffCity)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtSheriffAddress2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtSheriffAddress1)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtSheriffName2)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtSheriffName1)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtPrepayAmount)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtSheriffWebSite)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtSheriffEmail)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txtCourtEmail)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.lblLetterName)
        Me.Controls.Add(Me.lblPathName)
        Me.Controls.Add(Me.cmdOpenLetter3)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtListName)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtPostfix)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.txtCourtType3)
        Me.Controls.Add(Me.txtCourtType2)
        Me.Controls.Add(Me.txtCourtType1)
        Me.Controls.Add(Me.Label38)
        Me.Name = "FrmCourtSheriff"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Courts and Sheriffs"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
