Partial Class FrmGarnishees
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private components As System.ComponentModel.IContainer

    'Lays out every control that the form's pieces declare: each is created, named and
    'added to its tab page, panel or group box on a plain grid.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtWebSite = New System.Windows.Forms.TextBox()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtIdNumber = New System.Windows.Forms.TextBox()
        Me.lstOtherNames = New System.Windows.Forms.ListBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPhone1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPhone2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCell = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.txtFullName = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtListName = New System.Windows.Forms.TextBox()
        Me.TimerDelay = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.lblLetterName = New System.Windows.Forms.Label()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.lblPathName = New System.Windows.Forms.Label()
        Me.Label562 = New System.Windows.Forms.Label()
        Me.lstLetters = New System.Windows.Forms.ListBox()
        Me.cmdOpenLetter3 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.chkUpLow = New System.Windows.Forms.CheckBox()
        Me.chkGroup6 = New System.Windows.Forms.CheckBox()
        Me.chkGroup5 = New System.Windows.Forms.CheckBox()
        Me.chkGroup2 = New System.Windows.Forms.CheckBox()
        Me.chkGroup3 = New System.Windows.Forms.CheckBox()
        Me.chkGroup4 = New System.Windows.Forms.CheckBox()
        Me.chkGroup1 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.RichTextBox()
        Me.lstGarnishments = New System.Windows.Forms.ListBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.txtEmail.Location = New System.Drawing.Point(4, 4)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(150, 20)
        Me.txtWebSite.Location = New System.Drawing.Point(160, 4)
        Me.txtWebSite.Name = "txtWebSite"
        Me.txtWebSite.Size = New System.Drawing.Size(150, 20)
        Me.cmdNew.Location = New System.Drawing.Point(316, 4)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(150, 23)
        Me.cmdNew.Text = "New"
        Me.lblHeader.Location = New System.Drawing.Point(472, 4)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(150, 20)
        Me.lblHeader.Text = "Header"
        Me.Label1.Location = New System.Drawing.Point(628, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.Text = "Id Number"
        Me.txtIdNumber.Location = New System.Drawing.Point(784, 4)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Size = New System.Drawing.Size(150, 20)
        Me.lstOtherNames.Location = New System.Drawing.Point(4, 32)
        Me.lstOtherNames.Name = "lstOtherNames"
        Me.lstOtherNames.Size = New System.Drawing.Size(310, 95)
        Me.Label14.Location = New System.Drawing.Point(320, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Location = New System.Drawing.Point(476, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Location = New System.Drawing.Point(632, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Text = "Phone 1"
        Me.txtPhone1.Location = New System.Drawing.Point(788, 32)
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Location = New System.Drawing.Point(4, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Text = "Phone 2"
        Me.txtPhone2.Location = New System.Drawing.Point(160, 132)
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Location = New System.Drawing.Point(316, 132)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "Cell"
        Me.txtCell.Location = New System.Drawing.Point(472, 132)
        Me.txtCell.Name = "txtCell"
        Me.txtCell.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Location = New System.Drawing.Point(628, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Text = "Contact"
        Me.txtContact.Location = New System.Drawing.Point(784, 132)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Location = New System.Drawing.Point(4, 157)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Text = "Address 2"
        Me.txtAddress2.Location = New System.Drawing.Point(160, 157)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Location = New System.Drawing.Point(316, 157)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label5.Text = "Address 1"
        Me.txtAddress1.Location = New System.Drawing.Point(472, 157)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(150, 20)
        Me.lblLastName.Location = New System.Drawing.Point(628, 157)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(150, 20)
        Me.lblLastName.Text = "Last Name"
        Me.txtFullName.Location = New System.Drawing.Point(784, 157)
        Me.txtFullName.Name = "txtFullName"
        Me.txtFullName.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Location = New System.Drawing.Point(4, 182)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Text = "Fax"
        Me.txtFax.Location = New System.Drawing.Point(160, 182)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(150, 20)
        Me.cmdSave.Location = New System.Drawing.Point(316, 182)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(150, 23)
        Me.cmdSave.Text = "Save"
        Me.cmdClose.Location = New System.Drawing.Point(472, 182)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(150, 23)
        Me.cmdClose.Text = "Close"
        Me.cmdDelete.Location = New System.Drawing.Point(628, 182)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(150, 23)
        Me.cmdDelete.Text = "Delete"
        Me.Label3.Location = New System.Drawing.Point(4, 210)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.Text = "List Name"
        Me.txtListName.Location = New System.Drawing.Point(160, 210)
        Me.txtListName.Name = "txtListName"
        Me.txtListName.Size = New System.Drawing.Size(150, 20)
        Me.Panel1.Location = New System.Drawing.Point(120, 120)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(541, 128)
        Me.Panel1.Visible = False
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Controls.Add(Me.LinkLabel2)
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(213, 20)
        Me.Label4.Text = "Select the company database"
        Me.lstDB.Location = New System.Drawing.Point(223, 4)
        Me.lstDB.Name = "lstDB"
        Me.lstDB.Size = New System.Drawing.Size(310, 95)
        Me.lblLetterName.Location = New System.Drawing.Point(316, 210)
        Me.lblLetterName.Name = "lblLetterName"
        Me.lblLetterName.Size = New System.Drawing.Size(150, 20)
        Me.lblLetterName.Text = "Letter Name"
        Me.Label565.Location = New System.Drawing.Point(472, 210)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(150, 20)
        Me.lblPathName.Location = New System.Drawing.Point(628, 210)
        Me.lblPathName.Name = "lblPathName"
        Me.lblPathName.Size = New System.Drawing.Size(150, 20)
        Me.lblPathName.Text = "Path Name"
        Me.Label562.Location = New System.Drawing.Point(4, 235)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(150, 20)
        Me.Label562.Text = "Letters"
        Me.lstLetters.Location = New System.Drawing.Point(160, 235)
        Me.lstLetters.Name = "lstLetters"
        Me.lstLetters.Size = New System.Drawing.Size(310, 95)
        Me.cmdOpenLetter3.Location = New System.Drawing.Point(476, 235)
        Me.cmdOpenLetter3.Name = "cmdOpenLetter3"
        Me.cmdOpenLetter3.Size = New System.Drawing.Size(150, 23)
        Me.cmdOpenLetter3.Text = "Open Letter 3"
        Me.LinkLabel1.Location = New System.Drawing.Point(632, 235)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel1.Text = "Send e-mail"
        Me.LinkLabel3.Location = New System.Drawing.Point(788, 235)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel3.Text = "Web site"
        Me.chkUpLow.Location = New System.Drawing.Point(4, 335)
        Me.chkUpLow.Name = "chkUpLow"
        Me.chkUpLow.Size = New System.Drawing.Size(150, 20)
        Me.chkUpLow.Text = "Upper/Lower Case"
        Me.chkGroup6.Location = New System.Drawing.Point(160, 335)
        Me.chkGroup6.Name = "chkGroup6"
        Me.chkGroup6.Size = New System.Drawing.Size(150, 20)
        Me.chkGroup6.Text = "Group 6"
        Me.chkGroup5.Location = New System.Drawing.Point(316, 335)
        Me.chkGroup5.Name = "chkGroup5"
        Me.chkGroup5.Size = New System.Drawing.Size(150, 20)
        Me.chkGroup5.Text = "Group 5"
        Me.chkGroup2.Location = New System.Drawing.Point(472, 335)
        Me.chkGroup2.Name = "chkGroup2"
        Me.chkGroup2.Size = New System.Drawing.Size(150, 20)
        Me.chkGroup2.Text = "Group 2"
        Me.chkGroup3.Location = New System.Drawing.Point(628, 335)
        Me.chkGroup3.Name = "chkGroup3"
        Me.chkGroup3.Size = New System.Drawing.Size(150, 20)
        Me.chkGroup3.Text = "Group 3"
        Me.chkGroup4.Location = New System.Drawing.Point(784, 335)
        Me.chkGroup4.Name = "chkGroup4"
        Me.chkGroup4.Size = New System.Drawing.Size(150, 20)
        Me.chkGroup4.Text = "Group 4"
        Me.chkGroup1.Location = New System.Drawing.Point(4, 360)
        Me.chkGroup1.Name = "chkGroup1"
        Me.chkGroup1.Size = New System.Drawing.Size(150, 20)
        Me.chkGroup1.Text = "Group 1"
        Me.Label8.Location = New System.Drawing.Point(160, 360)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Text = "Notes"
        Me.txtNotes.Location = New System.Drawing.Point(316, 360)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(310, 95)
        Me.lstGarnishments.Location = New System.Drawing.Point(632, 360)
        Me.lstGarnishments.Name = "lstGarnishments"
        Me.lstGarnishments.Size = New System.Drawing.Size(310, 95)
        Me.LinkLabel2.Location = New System.Drawing.Point(4, 104)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel2.Text = "Cancel"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtWebSite)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtIdNumber)
        Me.Controls.Add(Me.lstOtherNames)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtPhone1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtPhone2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtCell)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.txtFullName)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtListName)
        Me.Controls.Add(Me.lblLetterName)
        Me.Controls.Add(Me.Label565)
        Me.Controls.Add(Me.lblPathName)
        Me.Controls.Add(Me.Label562)
        Me.Controls.Add(Me.lstLetters)
        Me.Controls.Add(Me.cmdOpenLetter3)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.chkUpLow)
        Me.Controls.Add(Me.chkGroup6)
        Me.Controls.Add(Me.chkGroup5)
        Me.Controls.Add(Me.chkGroup2)
        Me.Controls.Add(Me.chkGroup3)
        Me.Controls.Add(Me.chkGroup4)
        Me.Controls.Add(Me.chkGroup1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.lstGarnishments)
        Me.Name = "FrmGarnishees"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Garnishees"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
