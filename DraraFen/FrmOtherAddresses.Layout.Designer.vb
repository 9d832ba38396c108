Partial Class FrmOtherAddresses
    Inherits System.Windows.Forms.Form


    'Lays out every control that the form's pieces declare: each is created, named and
    'added to its tab page, panel or group box on a plain grid.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMailName1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMailName2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCell = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPhone2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPhone1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtOther1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtOther2 = New System.Windows.Forms.TextBox()
        Me.lstOtherNames = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdNumber = New System.Windows.Forms.TextBox()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtWebSite = New System.Windows.Forms.TextBox()
        Me.lblLetterName = New System.Windows.Forms.Label()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.lblPathName = New System.Windows.Forms.Label()
        Me.Label562 = New System.Windows.Forms.Label()
        Me.lstLetters = New System.Windows.Forms.ListBox()
        Me.cmdOpenLetter3 = New System.Windows.Forms.Button()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.chkUpLow = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        Me.cmdClose.Location = New System.Drawing.Point(4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(150, 23)
        Me.cmdClose.Text = "Close"
        Me.cmdSave.Location = New System.Drawing.Point(160, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(150, 23)
        Me.cmdSave.Text = "Save"
        Me.Label34.Location = New System.Drawing.Point(316, 4)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Text = "Fax"
        Me.txtFax.Location = New System.Drawing.Point(472, 4)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(150, 20)
        Me.lblLastName.Location = New System.Drawing.Point(628, 4)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(150, 20)
        Me.lblLastName.Text = "Last Name"
        Me.txtLastName.Location = New System.Drawing.Point(784, 4)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(150, 20)
        Me.lblFirstName.Location = New System.Drawing.Point(4, 32)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(150, 20)
        Me.lblFirstName.Text = "First Name"
        Me.txtFirstName.Location = New System.Drawing.Point(160, 32)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Location = New System.Drawing.Point(316, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "Mail Name 1"
        Me.txtMailName1.Location = New System.Drawing.Point(472, 32)
        Me.txtMailName1.Name = "txtMailName1"
        Me.txtMailName1.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Location = New System.Drawing.Point(628, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Text = "Mail Name 2"
        Me.txtMailName2.Location = New System.Drawing.Point(784, 32)
        Me.txtMailName2.Name = "txtMailName2"
        Me.txtMailName2.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Location = New System.Drawing.Point(4, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "Address 1"
        Me.txtAddress1.Location = New System.Drawing.Point(160, 57)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Location = New System.Drawing.Point(316, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "Address 2"
        Me.txtAddress2.Location = New System.Drawing.Point(472, 57)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Location = New System.Drawing.Point(628, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "City"
        Me.txtCity.Location = New System.Drawing.Point(784, 57)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Location = New System.Drawing.Point(4, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "State"
        Me.txtState.Location = New System.Drawing.Point(160, 82)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Location = New System.Drawing.Point(316, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Text = "Zip"
        Me.txtZip.Location = New System.Drawing.Point(472, 82)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Location = New System.Drawing.Point(628, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "Cell"
        Me.txtCell.Location = New System.Drawing.Point(784, 82)
        Me.txtCell.Name = "txtCell"
        Me.txtCell.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Location = New System.Drawing.Point(4, 107)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "Phone 2"
        Me.txtPhone2.Location = New System.Drawing.Point(160, 107)
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Location = New System.Drawing.Point(316, 107)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Phone 1"
        Me.txtPhone1.Location = New System.Drawing.Point(472, 107)
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Location = New System.Drawing.Point(628, 107)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Text = "Other 1"
        Me.txtOther1.Location = New System.Drawing.Point(784, 107)
        Me.txtOther1.Name = "txtOther1"
        Me.txtOther1.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Location = New System.Drawing.Point(4, 132)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Text = "Other 2"
        Me.txtOther2.Location = New System.Drawing.Point(160, 132)
        Me.txtOther2.Name = "txtOther2"
        Me.txtOther2.Size = New System.Drawing.Size(150, 20)
        Me.lstOtherNames.Location = New System.Drawing.Point(316, 132)
        Me.lstOtherNames.Name = "lstOtherNames"
        Me.lstOtherNames.Size = New System.Drawing.Size(310, 95)
        Me.Label1.Location = New System.Drawing.Point(632, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Id Number"
        Me.txtIdNumber.Location = New System.Drawing.Point(788, 132)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Size = New System.Drawing.Size(150, 20)
        Me.lblHeader.Location = New System.Drawing.Point(4, 232)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(150, 20)
        Me.lblHeader.Text = "Header"
        Me.cmdNew.Location = New System.Drawing.Point(160, 232)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(150, 23)
        Me.cmdNew.Text = "New"
        Me.cmdDelete.Location = New System.Drawing.Point(316, 232)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(150, 23)
        Me.cmdDelete.Text = "Delete"
        Me.Label2.Location = New System.Drawing.Point(472, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "Email"
        Me.txtEmail.Location = New System.Drawing.Point(628, 232)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Location = New System.Drawing.Point(4, 260)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Text = "Web Site"
        Me.txtWebSite.Location = New System.Drawing.Point(160, 260)
        Me.txtWebSite.Name = "txtWebSite"
        Me.txtWebSite.Size = New System.Drawing.Size(150, 20)
        Me.lblLetterName.Location = New System.Drawing.Point(316, 260)
        Me.lblLetterName.Name = "lblLetterName"
        Me.lblLetterName.Size = New System.Drawing.Size(150, 20)
        Me.lblLetterName.Text = "Letter Name"
        Me.Label565.Location = New System.Drawing.Point(472, 260)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(150, 20)
        Me.lblPathName.Location = New System.Drawing.Point(628, 260)
        Me.lblPathName.Name = "lblPathName"
        Me.lblPathName.Size = New System.Drawing.Size(150, 20)
        Me.lblPathName.Text = "Path Name"
        Me.Label562.Location = New System.Drawing.Point(4, 285)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(150, 20)
        Me.Label562.Text = "Letters"
        Me.lstLetters.Location = New System.Drawing.Point(160, 285)
        Me.lstLetters.Name = "lstLetters"
        Me.lstLetters.Size = New System.Drawing.Size(310, 95)
        Me.cmdOpenLetter3.Location = New System.Drawing.Point(476, 285)
        Me.cmdOpenLetter3.Name = "cmdOpenLetter3"
        Me.cmdOpenLetter3.Size = New System.Drawing.Size(150, 23)
        Me.cmdOpenLetter3.Text = "Open Letter 3"
        Me.LinkLabel3.Location = New System.Drawing.Point(632, 285)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel3.Text = "Web site"
        Me.LinkLabel1.Location = New System.Drawing.Point(788, 285)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel1.Text = "Send e-mail"
        Me.chkUpLow.Location = New System.Drawing.Point(4, 385)
        Me.chkUpLow.Name = "chkUpLow"
        Me.chkUpLow.Size = New System.Drawing.Size(150, 20)
        Me.chkUpLow.Text = "Upper/Lower Case"
        Me.Panel3.Location = New System.Drawing.Point(120, 120)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(541, 128)
        Me.Panel3.Visible = False
        Me.Panel3.AutoScroll = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.BackColor = System.Drawing.SystemColors.Info
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.lstDB)
        Me.Panel3.Controls.Add(Me.LinkLabel2)
        Me.Label32.Location = New System.Drawing.Point(4, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(213, 20)
        Me.Label32.Text = "Select the company database"
        Me.lstDB.Location = New System.Drawing.Point(223, 4)
        Me.lstDB.Name = "lstDB"
        Me.lstDB.Size = New System.Drawing.Size(310, 95)
        Me.LinkLabel2.Location = New System.Drawing.Point(4, 104)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel2.Text = "Cancel"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtMailName1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtMailName2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtZip)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtCell)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtPhone2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtPhone1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtOther1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtOther2)
        Me.Controls.Add(Me.lstOtherNames)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtIdNumber)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtWebSite)
        Me.Controls.Add(Me.lblLetterName)
        Me.Controls.Add(Me.Label565)
        Me.Controls.Add(Me.lblPathName)
        Me.Controls.Add(Me.Label562)
        Me.Controls.Add(Me.lstLetters)
        Me.Controls.Add(Me.cmdOpenLetter3)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.chkUpLow)
        Me.Name = "FrmOtherAddresses"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Other Addresses"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
