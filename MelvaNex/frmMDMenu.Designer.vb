<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMDMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMDMenu))
        Me.chkProcessed = New System.Windows.Forms.CheckBox()
        Me.chkFutureScrub = New System.Windows.Forms.CheckBox()
        Me.chkContractSent = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBatchNumber = New System.Windows.Forms.TextBox()
        Me.txtNotes = New System.Windows.Forms.RichTextBox()
        Me.cmdCreate = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSearchCase = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblJCIdNumber = New System.Windows.Forms.Label()
        Me.txtJCIdNumber = New System.Windows.Forms.TextBox()
        Me.lblJDIdNumber = New System.Windows.Forms.Label()
        Me.txtJDIdNumber = New System.Windows.Forms.TextBox()
        Me.lblRenewalLienDate = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.lblRenewalDate = New System.Windows.Forms.Label()
        Me.lblLienDate = New System.Windows.Forms.Label()
        Me.lblAwardAmount = New System.Windows.Forms.Label()
        Me.lblJCName = New System.Windows.Forms.Label()
        Me.lblJCAddress = New System.Windows.Forms.Label()
        Me.lblJCCity = New System.Windows.Forms.Label()
        Me.lblJCState = New System.Windows.Forms.Label()
        Me.lblJDNameLine2Notes = New System.Windows.Forms.Label()
        Me.lblJDState = New System.Windows.Forms.Label()
        Me.lblJDCity = New System.Windows.Forms.Label()
        Me.lblJCPhone = New System.Windows.Forms.Label()
        Me.lblCaseNumber = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblJCZip = New System.Windows.Forms.Label()
        Me.lblJDZip = New System.Windows.Forms.Label()
        Me.lblJDAddress = New System.Windows.Forms.Label()
        Me.lblJDName = New System.Windows.Forms.Label()
        Me.lblJDPhone = New System.Windows.Forms.Label()
        Me.lblAwardDate = New System.Windows.Forms.Label()
        Me.lblAutoNumber = New System.Windows.Forms.Label()
        Me.lblJCNameLine2Notes = New System.Windows.Forms.Label()
        Me.txtJCName = New System.Windows.Forms.TextBox()
        Me.txtJCAddress = New System.Windows.Forms.TextBox()
        Me.txtJCCity = New System.Windows.Forms.TextBox()
        Me.txtJCState = New System.Windows.Forms.TextBox()
        Me.txtJCZip = New System.Windows.Forms.TextBox()
        Me.txtJCNameLine2Notes = New System.Windows.Forms.TextBox()
        Me.txtJDState = New System.Windows.Forms.TextBox()
        Me.txtJDCity = New System.Windows.Forms.TextBox()
        Me.txtJDAddress = New System.Windows.Forms.TextBox()
        Me.txtJDName = New System.Windows.Forms.TextBox()
        Me.txtJDPhone = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber = New System.Windows.Forms.TextBox()
        Me.txtJCPhone = New System.Windows.Forms.TextBox()
        Me.txtJDNameLine2Notes = New System.Windows.Forms.TextBox()
        Me.txtJDZip = New System.Windows.Forms.TextBox()
        Me.txtRenewalDate = New System.Windows.Forms.TextBox()
        Me.txtLienDate = New System.Windows.Forms.TextBox()
        Me.txtAwardAmount = New System.Windows.Forms.TextBox()
        Me.txtAwardDate = New System.Windows.Forms.TextBox()
        Me.txtAutoNumber = New System.Windows.Forms.TextBox()
        Me.txtRenewalLienDate = New System.Windows.Forms.TextBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSolicitation = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lstMain = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'chkProcessed
        '
        Me.chkProcessed.AutoSize = True
        Me.chkProcessed.BackColor = System.Drawing.Color.Transparent
        Me.chkProcessed.Enabled = False
        Me.chkProcessed.Location = New System.Drawing.Point(597, 602)
        Me.chkProcessed.Name = "chkProcessed"
        Me.chkProcessed.Size = New System.Drawing.Size(119, 17)
        Me.chkProcessed.TabIndex = 776
        Me.chkProcessed.Text = "Processed Account"
        Me.chkProcessed.UseVisualStyleBackColor = False
        '
        'chkFutureScrub
        '
        Me.chkFutureScrub.AutoSize = True
        Me.chkFutureScrub.BackColor = System.Drawing.Color.Transparent
        Me.chkFutureScrub.Enabled = False
        Me.chkFutureScrub.Location = New System.Drawing.Point(282, 602)
        Me.chkFutureScrub.Name = "chkFutureScrub"
        Me.chkFutureScrub.Size = New System.Drawing.Size(98, 17)
        Me.chkFutureScrub.TabIndex = 774
        Me.chkFutureScrub.Text = "Scrub in Future"
        Me.chkFutureScrub.UseVisualStyleBackColor = False
        '
        'chkContractSent
        '
        Me.chkContractSent.AutoSize = True
        Me.chkContractSent.BackColor = System.Drawing.Color.Transparent
        Me.chkContractSent.Enabled = False
        Me.chkContractSent.Location = New System.Drawing.Point(282, 626)
        Me.chkContractSent.Name = "chkContractSent"
        Me.chkContractSent.Size = New System.Drawing.Size(91, 17)
        Me.chkContractSent.TabIndex = 773
        Me.chkContractSent.Text = "Contract Sent"
        Me.chkContractSent.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(250, 434)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 772
        Me.Label7.Text = "Batch"
        '
        'txtBatchNumber
        '
        Me.txtBatchNumber.Enabled = False
        Me.txtBatchNumber.Location = New System.Drawing.Point(250, 450)
        Me.txtBatchNumber.MaxLength = 5
        Me.txtBatchNumber.Name = "txtBatchNumber"
        Me.txtBatchNumber.Size = New System.Drawing.Size(59, 20)
        Me.txtBatchNumber.TabIndex = 771
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsTab = True
        Me.txtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(232, 646)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtNotes.Size = New System.Drawing.Size(349, 52)
        Me.txtNotes.TabIndex = 770
        Me.txtNotes.TabStop = False
        Me.txtNotes.Text = ""
        '
        'cmdCreate
        '
        Me.cmdCreate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCreate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCreate.Enabled = False
        Me.cmdCreate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCreate.Location = New System.Drawing.Point(410, 610)
        Me.cmdCreate.Name = "cmdCreate"
        Me.cmdCreate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCreate.Size = New System.Drawing.Size(170, 31)
        Me.cmdCreate.TabIndex = 769
        Me.cmdCreate.TabStop = False
        Me.cmdCreate.Text = "Create Account"
        Me.cmdCreate.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(274, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 13)
        Me.Label4.TabIndex = 768
        Me.Label4.Text = "Case Number with dashes ( - )"
        '
        'txtSearchCase
        '
        Me.txtSearchCase.Location = New System.Drawing.Point(274, 38)
        Me.txtSearchCase.Name = "txtSearchCase"
        Me.txtSearchCase.Size = New System.Drawing.Size(205, 20)
        Me.txtSearchCase.TabIndex = 767
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(13, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 13)
        Me.Label3.TabIndex = 766
        Me.Label3.Text = "First Name of Creditor"
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(574, 418)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(103, 31)
        Me.cmdDelete.TabIndex = 765
        Me.cmdDelete.TabStop = False
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Enabled = False
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(381, 418)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(103, 31)
        Me.cmdSave.TabIndex = 764
        Me.cmdSave.TabStop = False
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblJCIdNumber
        '
        Me.lblJCIdNumber.AutoSize = True
        Me.lblJCIdNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblJCIdNumber.Location = New System.Drawing.Point(596, 610)
        Me.lblJCIdNumber.Name = "lblJCIdNumber"
        Me.lblJCIdNumber.Size = New System.Drawing.Size(65, 13)
        Me.lblJCIdNumber.TabIndex = 763
        Me.lblJCIdNumber.Text = "JCIdNumber"
        Me.lblJCIdNumber.Visible = False
        '
        'txtJCIdNumber
        '
        Me.txtJCIdNumber.Location = New System.Drawing.Point(599, 626)
        Me.txtJCIdNumber.Name = "txtJCIdNumber"
        Me.txtJCIdNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtJCIdNumber.TabIndex = 762
        Me.txtJCIdNumber.TabStop = False
        Me.txtJCIdNumber.Visible = False
        '
        'lblJDIdNumber
        '
        Me.lblJDIdNumber.AutoSize = True
        Me.lblJDIdNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblJDIdNumber.Location = New System.Drawing.Point(596, 551)
        Me.lblJDIdNumber.Name = "lblJDIdNumber"
        Me.lblJDIdNumber.Size = New System.Drawing.Size(66, 13)
        Me.lblJDIdNumber.TabIndex = 761
        Me.lblJDIdNumber.Text = "JDIdNumber"
        Me.lblJDIdNumber.Visible = False
        '
        'txtJDIdNumber
        '
        Me.txtJDIdNumber.Location = New System.Drawing.Point(599, 567)
        Me.txtJDIdNumber.Name = "txtJDIdNumber"
        Me.txtJDIdNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtJDIdNumber.TabIndex = 760
        Me.txtJDIdNumber.TabStop = False
        Me.txtJDIdNumber.Visible = False
        '
        'lblRenewalLienDate
        '
        Me.lblRenewalLienDate.AutoSize = True
        Me.lblRenewalLienDate.BackColor = System.Drawing.Color.Transparent
        Me.lblRenewalLienDate.Location = New System.Drawing.Point(481, 551)
        Me.lblRenewalLienDate.Name = "lblRenewalLienDate"
        Me.lblRenewalLienDate.Size = New System.Drawing.Size(98, 13)
        Me.lblRenewalLienDate.TabIndex = 759
        Me.lblRenewalLienDate.Text = "Renewal Lien Date"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(730, 433)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(270, 20)
        Me.Label5.TabIndex = 758
        Me.Label5.Text = "Debtor Information"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(730, 518)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(270, 3)
        Me.Label2.TabIndex = 757
        Me.Label2.Text = "a"
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label62.Location = New System.Drawing.Point(7, 518)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(270, 3)
        Me.Label62.TabIndex = 756
        Me.Label62.Text = "a"
        '
        'lblRenewalDate
        '
        Me.lblRenewalDate.AutoSize = True
        Me.lblRenewalDate.BackColor = System.Drawing.Color.Transparent
        Me.lblRenewalDate.Location = New System.Drawing.Point(481, 510)
        Me.lblRenewalDate.Name = "lblRenewalDate"
        Me.lblRenewalDate.Size = New System.Drawing.Size(75, 13)
        Me.lblRenewalDate.TabIndex = 755
        Me.lblRenewalDate.Text = "Renewal Date"
        '
        'lblLienDate
        '
        Me.lblLienDate.AutoSize = True
        Me.lblLienDate.BackColor = System.Drawing.Color.Transparent
        Me.lblLienDate.Location = New System.Drawing.Point(341, 551)
        Me.lblLienDate.Name = "lblLienDate"
        Me.lblLienDate.Size = New System.Drawing.Size(53, 13)
        Me.lblLienDate.TabIndex = 754
        Me.lblLienDate.Text = "Lien Date"
        '
        'lblAwardAmount
        '
        Me.lblAwardAmount.AutoSize = True
        Me.lblAwardAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblAwardAmount.Location = New System.Drawing.Point(577, 474)
        Me.lblAwardAmount.Name = "lblAwardAmount"
        Me.lblAwardAmount.Size = New System.Drawing.Size(76, 13)
        Me.lblAwardAmount.TabIndex = 753
        Me.lblAwardAmount.Text = "Award Amount"
        '
        'lblJCName
        '
        Me.lblJCName.AutoSize = True
        Me.lblJCName.BackColor = System.Drawing.Color.Transparent
        Me.lblJCName.Location = New System.Drawing.Point(7, 526)
        Me.lblJCName.Name = "lblJCName"
        Me.lblJCName.Size = New System.Drawing.Size(50, 13)
        Me.lblJCName.TabIndex = 752
        Me.lblJCName.Text = "JC Name"
        '
        'lblJCAddress
        '
        Me.lblJCAddress.AutoSize = True
        Me.lblJCAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblJCAddress.Location = New System.Drawing.Point(7, 567)
        Me.lblJCAddress.Name = "lblJCAddress"
        Me.lblJCAddress.Size = New System.Drawing.Size(60, 13)
        Me.lblJCAddress.TabIndex = 751
        Me.lblJCAddress.Text = "JC Address"
        '
        'lblJCCity
        '
        Me.lblJCCity.AutoSize = True
        Me.lblJCCity.BackColor = System.Drawing.Color.Transparent
        Me.lblJCCity.Location = New System.Drawing.Point(7, 610)
        Me.lblJCCity.Name = "lblJCCity"
        Me.lblJCCity.Size = New System.Drawing.Size(39, 13)
        Me.lblJCCity.TabIndex = 750
        Me.lblJCCity.Text = "JC City"
        '
        'lblJCState
        '
        Me.lblJCState.AutoSize = True
        Me.lblJCState.BackColor = System.Drawing.Color.Transparent
        Me.lblJCState.Location = New System.Drawing.Point(204, 610)
        Me.lblJCState.Name = "lblJCState"
        Me.lblJCState.Size = New System.Drawing.Size(47, 13)
        Me.lblJCState.TabIndex = 749
        Me.lblJCState.Text = "JC State"
        '
        'lblJDNameLine2Notes
        '
        Me.lblJDNameLine2Notes.AutoSize = True
        Me.lblJDNameLine2Notes.BackColor = System.Drawing.Color.Transparent
        Me.lblJDNameLine2Notes.Location = New System.Drawing.Point(730, 474)
        Me.lblJDNameLine2Notes.Name = "lblJDNameLine2Notes"
        Me.lblJDNameLine2Notes.Size = New System.Drawing.Size(247, 13)
        Me.lblJDNameLine2Notes.TabIndex = 748
        Me.lblJDNameLine2Notes.Text = "Extra Address or Name Info / Add Below if Needed"
        '
        'lblJDState
        '
        Me.lblJDState.AutoSize = True
        Me.lblJDState.BackColor = System.Drawing.Color.Transparent
        Me.lblJDState.Location = New System.Drawing.Point(928, 610)
        Me.lblJDState.Name = "lblJDState"
        Me.lblJDState.Size = New System.Drawing.Size(48, 13)
        Me.lblJDState.TabIndex = 747
        Me.lblJDState.Text = "JD State"
        '
        'lblJDCity
        '
        Me.lblJDCity.AutoSize = True
        Me.lblJDCity.BackColor = System.Drawing.Color.Transparent
        Me.lblJDCity.Location = New System.Drawing.Point(730, 610)
        Me.lblJDCity.Name = "lblJDCity"
        Me.lblJDCity.Size = New System.Drawing.Size(40, 13)
        Me.lblJDCity.TabIndex = 746
        Me.lblJDCity.Text = "JD City"
        '
        'lblJCPhone
        '
        Me.lblJCPhone.AutoSize = True
        Me.lblJCPhone.BackColor = System.Drawing.Color.Transparent
        Me.lblJCPhone.Location = New System.Drawing.Point(94, 651)
        Me.lblJCPhone.Name = "lblJCPhone"
        Me.lblJCPhone.Size = New System.Drawing.Size(53, 13)
        Me.lblJCPhone.TabIndex = 745
        Me.lblJCPhone.Text = "JC Phone"
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.AutoSize = True
        Me.lblCaseNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblCaseNumber.Location = New System.Drawing.Point(341, 470)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(71, 13)
        Me.lblCaseNumber.TabIndex = 744
        Me.lblCaseNumber.Text = "Case Number"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(7, 433)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(270, 20)
        Me.Label10.TabIndex = 743
        Me.Label10.Text = "Creditor Information"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJCZip
        '
        Me.lblJCZip.AutoSize = True
        Me.lblJCZip.BackColor = System.Drawing.Color.Transparent
        Me.lblJCZip.Location = New System.Drawing.Point(7, 651)
        Me.lblJCZip.Name = "lblJCZip"
        Me.lblJCZip.Size = New System.Drawing.Size(37, 13)
        Me.lblJCZip.TabIndex = 742
        Me.lblJCZip.Text = "JC Zip"
        '
        'lblJDZip
        '
        Me.lblJDZip.AutoSize = True
        Me.lblJDZip.BackColor = System.Drawing.Color.Transparent
        Me.lblJDZip.Location = New System.Drawing.Point(730, 651)
        Me.lblJDZip.Name = "lblJDZip"
        Me.lblJDZip.Size = New System.Drawing.Size(38, 13)
        Me.lblJDZip.TabIndex = 741
        Me.lblJDZip.Text = "JD Zip"
        '
        'lblJDAddress
        '
        Me.lblJDAddress.AutoSize = True
        Me.lblJDAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblJDAddress.Location = New System.Drawing.Point(730, 567)
        Me.lblJDAddress.Name = "lblJDAddress"
        Me.lblJDAddress.Size = New System.Drawing.Size(61, 13)
        Me.lblJDAddress.TabIndex = 740
        Me.lblJDAddress.Text = "JD Address"
        '
        'lblJDName
        '
        Me.lblJDName.AutoSize = True
        Me.lblJDName.BackColor = System.Drawing.Color.Transparent
        Me.lblJDName.Location = New System.Drawing.Point(730, 526)
        Me.lblJDName.Name = "lblJDName"
        Me.lblJDName.Size = New System.Drawing.Size(51, 13)
        Me.lblJDName.TabIndex = 739
        Me.lblJDName.Text = "JD Name"
        '
        'lblJDPhone
        '
        Me.lblJDPhone.AutoSize = True
        Me.lblJDPhone.BackColor = System.Drawing.Color.Transparent
        Me.lblJDPhone.Location = New System.Drawing.Point(818, 651)
        Me.lblJDPhone.Name = "lblJDPhone"
        Me.lblJDPhone.Size = New System.Drawing.Size(54, 13)
        Me.lblJDPhone.TabIndex = 738
        Me.lblJDPhone.Text = "JD Phone"
        '
        'lblAwardDate
        '
        Me.lblAwardDate.AutoSize = True
        Me.lblAwardDate.BackColor = System.Drawing.Color.Transparent
        Me.lblAwardDate.Location = New System.Drawing.Point(341, 510)
        Me.lblAwardDate.Name = "lblAwardDate"
        Me.lblAwardDate.Size = New System.Drawing.Size(63, 13)
        Me.lblAwardDate.TabIndex = 737
        Me.lblAwardDate.Text = "Award Date"
        '
        'lblAutoNumber
        '
        Me.lblAutoNumber.AutoSize = True
        Me.lblAutoNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblAutoNumber.Location = New System.Drawing.Point(596, 658)
        Me.lblAutoNumber.Name = "lblAutoNumber"
        Me.lblAutoNumber.Size = New System.Drawing.Size(66, 13)
        Me.lblAutoNumber.TabIndex = 736
        Me.lblAutoNumber.Text = "AutoNumber"
        Me.lblAutoNumber.Visible = False
        '
        'lblJCNameLine2Notes
        '
        Me.lblJCNameLine2Notes.AutoSize = True
        Me.lblJCNameLine2Notes.BackColor = System.Drawing.Color.Transparent
        Me.lblJCNameLine2Notes.Location = New System.Drawing.Point(7, 474)
        Me.lblJCNameLine2Notes.Name = "lblJCNameLine2Notes"
        Me.lblJCNameLine2Notes.Size = New System.Drawing.Size(247, 13)
        Me.lblJCNameLine2Notes.TabIndex = 735
        Me.lblJCNameLine2Notes.Text = "Extra Address or Name Info / Add Below if Needed"
        '
        'txtJCName
        '
        Me.txtJCName.Enabled = False
        Me.txtJCName.Location = New System.Drawing.Point(7, 542)
        Me.txtJCName.MaxLength = 102
        Me.txtJCName.Name = "txtJCName"
        Me.txtJCName.Size = New System.Drawing.Size(250, 20)
        Me.txtJCName.TabIndex = 709
        '
        'txtJCAddress
        '
        Me.txtJCAddress.Enabled = False
        Me.txtJCAddress.Location = New System.Drawing.Point(7, 583)
        Me.txtJCAddress.MaxLength = 60
        Me.txtJCAddress.Name = "txtJCAddress"
        Me.txtJCAddress.Size = New System.Drawing.Size(270, 20)
        Me.txtJCAddress.TabIndex = 710
        '
        'txtJCCity
        '
        Me.txtJCCity.Enabled = False
        Me.txtJCCity.Location = New System.Drawing.Point(7, 626)
        Me.txtJCCity.MaxLength = 40
        Me.txtJCCity.Name = "txtJCCity"
        Me.txtJCCity.Size = New System.Drawing.Size(175, 20)
        Me.txtJCCity.TabIndex = 711
        '
        'txtJCState
        '
        Me.txtJCState.Enabled = False
        Me.txtJCState.Location = New System.Drawing.Point(204, 626)
        Me.txtJCState.MaxLength = 2
        Me.txtJCState.Name = "txtJCState"
        Me.txtJCState.Size = New System.Drawing.Size(27, 20)
        Me.txtJCState.TabIndex = 712
        '
        'txtJCZip
        '
        Me.txtJCZip.Enabled = False
        Me.txtJCZip.Location = New System.Drawing.Point(7, 667)
        Me.txtJCZip.MaxLength = 10
        Me.txtJCZip.Name = "txtJCZip"
        Me.txtJCZip.Size = New System.Drawing.Size(65, 20)
        Me.txtJCZip.TabIndex = 713
        '
        'txtJCNameLine2Notes
        '
        Me.txtJCNameLine2Notes.Enabled = False
        Me.txtJCNameLine2Notes.Location = New System.Drawing.Point(7, 490)
        Me.txtJCNameLine2Notes.MaxLength = 102
        Me.txtJCNameLine2Notes.Name = "txtJCNameLine2Notes"
        Me.txtJCNameLine2Notes.Size = New System.Drawing.Size(250, 20)
        Me.txtJCNameLine2Notes.TabIndex = 708
        '
        'txtJDState
        '
        Me.txtJDState.Enabled = False
        Me.txtJDState.Location = New System.Drawing.Point(928, 626)
        Me.txtJDState.MaxLength = 2
        Me.txtJDState.Name = "txtJDState"
        Me.txtJDState.Size = New System.Drawing.Size(27, 20)
        Me.txtJDState.TabIndex = 725
        '
        'txtJDCity
        '
        Me.txtJDCity.Enabled = False
        Me.txtJDCity.Location = New System.Drawing.Point(730, 626)
        Me.txtJDCity.MaxLength = 40
        Me.txtJDCity.Name = "txtJDCity"
        Me.txtJDCity.Size = New System.Drawing.Size(175, 20)
        Me.txtJDCity.TabIndex = 724
        '
        'txtJDAddress
        '
        Me.txtJDAddress.Enabled = False
        Me.txtJDAddress.Location = New System.Drawing.Point(730, 583)
        Me.txtJDAddress.MaxLength = 60
        Me.txtJDAddress.Name = "txtJDAddress"
        Me.txtJDAddress.Size = New System.Drawing.Size(270, 20)
        Me.txtJDAddress.TabIndex = 723
        '
        'txtJDName
        '
        Me.txtJDName.Enabled = False
        Me.txtJDName.Location = New System.Drawing.Point(730, 542)
        Me.txtJDName.MaxLength = 102
        Me.txtJDName.Name = "txtJDName"
        Me.txtJDName.Size = New System.Drawing.Size(250, 20)
        Me.txtJDName.TabIndex = 722
        '
        'txtJDPhone
        '
        Me.txtJDPhone.Enabled = False
        Me.txtJDPhone.Location = New System.Drawing.Point(818, 667)
        Me.txtJDPhone.MaxLength = 17
        Me.txtJDPhone.Name = "txtJDPhone"
        Me.txtJDPhone.Size = New System.Drawing.Size(120, 20)
        Me.txtJDPhone.TabIndex = 727
        '
        'txtCaseNumber
        '
        Me.txtCaseNumber.Enabled = False
        Me.txtCaseNumber.Location = New System.Drawing.Point(341, 486)
        Me.txtCaseNumber.MaxLength = 30
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.ReadOnly = True
        Me.txtCaseNumber.Size = New System.Drawing.Size(170, 20)
        Me.txtCaseNumber.TabIndex = 715
        '
        'txtJCPhone
        '
        Me.txtJCPhone.Enabled = False
        Me.txtJCPhone.Location = New System.Drawing.Point(94, 667)
        Me.txtJCPhone.MaxLength = 17
        Me.txtJCPhone.Name = "txtJCPhone"
        Me.txtJCPhone.Size = New System.Drawing.Size(120, 20)
        Me.txtJCPhone.TabIndex = 714
        '
        'txtJDNameLine2Notes
        '
        Me.txtJDNameLine2Notes.Enabled = False
        Me.txtJDNameLine2Notes.Location = New System.Drawing.Point(730, 490)
        Me.txtJDNameLine2Notes.MaxLength = 102
        Me.txtJDNameLine2Notes.Name = "txtJDNameLine2Notes"
        Me.txtJDNameLine2Notes.Size = New System.Drawing.Size(250, 20)
        Me.txtJDNameLine2Notes.TabIndex = 721
        '
        'txtJDZip
        '
        Me.txtJDZip.Enabled = False
        Me.txtJDZip.Location = New System.Drawing.Point(730, 667)
        Me.txtJDZip.MaxLength = 10
        Me.txtJDZip.Name = "txtJDZip"
        Me.txtJDZip.Size = New System.Drawing.Size(65, 20)
        Me.txtJDZip.TabIndex = 726
        '
        'txtRenewalDate
        '
        Me.txtRenewalDate.Enabled = False
        Me.txtRenewalDate.Location = New System.Drawing.Point(481, 526)
        Me.txtRenewalDate.Name = "txtRenewalDate"
        Me.txtRenewalDate.ReadOnly = True
        Me.txtRenewalDate.Size = New System.Drawing.Size(100, 20)
        Me.txtRenewalDate.TabIndex = 718
        '
        'txtLienDate
        '
        Me.txtLienDate.Enabled = False
        Me.txtLienDate.Location = New System.Drawing.Point(341, 567)
        Me.txtLienDate.Name = "txtLienDate"
        Me.txtLienDate.ReadOnly = True
        Me.txtLienDate.Size = New System.Drawing.Size(100, 20)
        Me.txtLienDate.TabIndex = 719
        '
        'txtAwardAmount
        '
        Me.txtAwardAmount.Enabled = False
        Me.txtAwardAmount.Location = New System.Drawing.Point(577, 490)
        Me.txtAwardAmount.Name = "txtAwardAmount"
        Me.txtAwardAmount.ReadOnly = True
        Me.txtAwardAmount.Size = New System.Drawing.Size(100, 20)
        Me.txtAwardAmount.TabIndex = 716
        '
        'txtAwardDate
        '
        Me.txtAwardDate.Enabled = False
        Me.txtAwardDate.Location = New System.Drawing.Point(341, 526)
        Me.txtAwardDate.MaxLength = 10
        Me.txtAwardDate.Name = "txtAwardDate"
        Me.txtAwardDate.ReadOnly = True
        Me.txtAwardDate.Size = New System.Drawing.Size(100, 20)
        Me.txtAwardDate.TabIndex = 717
        '
        'txtAutoNumber
        '
        Me.txtAutoNumber.Location = New System.Drawing.Point(599, 674)
        Me.txtAutoNumber.Name = "txtAutoNumber"
        Me.txtAutoNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtAutoNumber.TabIndex = 734
        Me.txtAutoNumber.TabStop = False
        Me.txtAutoNumber.Visible = False
        '
        'txtRenewalLienDate
        '
        Me.txtRenewalLienDate.Enabled = False
        Me.txtRenewalLienDate.Location = New System.Drawing.Point(481, 567)
        Me.txtRenewalLienDate.Name = "txtRenewalLienDate"
        Me.txtRenewalLienDate.ReadOnly = True
        Me.txtRenewalLienDate.Size = New System.Drawing.Size(100, 20)
        Me.txtRenewalLienDate.TabIndex = 720
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(13, 38)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(169, 20)
        Me.txtSearch.TabIndex = 733
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(191, 38)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(75, 23)
        Me.cmdSearch.TabIndex = 732
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 731
        Me.Label1.Text = "Label1"
        '
        'cmdSolicitation
        '
        Me.cmdSolicitation.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSolicitation.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSolicitation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSolicitation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSolicitation.Location = New System.Drawing.Point(706, 25)
        Me.cmdSolicitation.Name = "cmdSolicitation"
        Me.cmdSolicitation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSolicitation.Size = New System.Drawing.Size(150, 49)
        Me.cmdSolicitation.TabIndex = 730
        Me.cmdSolicitation.Text = "Solicitation Screen"
        Me.cmdSolicitation.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(871, 25)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(109, 49)
        Me.cmdExit.TabIndex = 729
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lstMain
        '
        Me.lstMain.BackColor = System.Drawing.SystemColors.Window
        Me.lstMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstMain.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMain.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstMain.ItemHeight = 16
        Me.lstMain.Location = New System.Drawing.Point(13, 86)
        Me.lstMain.Name = "lstMain"
        Me.lstMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstMain.Size = New System.Drawing.Size(977, 308)
        Me.lstMain.Sorted = True
        Me.lstMain.TabIndex = 728
        Me.lstMain.TabStop = False
        '
        'FrmMDMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.chkProcessed)
        Me.Controls.Add(Me.chkFutureScrub)
        Me.Controls.Add(Me.chkContractSent)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtBatchNumber)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.cmdCreate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSearchCase)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.lblJCIdNumber)
        Me.Controls.Add(Me.txtJCIdNumber)
        Me.Controls.Add(Me.lblJDIdNumber)
        Me.Controls.Add(Me.txtJDIdNumber)
        Me.Controls.Add(Me.lblRenewalLienDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.lblRenewalDate)
        Me.Controls.Add(Me.lblLienDate)
        Me.Controls.Add(Me.lblAwardAmount)
        Me.Controls.Add(Me.lblJCName)
        Me.Controls.Add(Me.lblJCAddress)
        Me.Controls.Add(Me.lblJCCity)
        Me.Controls.Add(Me.lblJCState)
        Me.Controls.Add(Me.lblJDNameLine2Notes)
        Me.Controls.Add(Me.lblJDState)
        Me.Controls.Add(Me.lblJDCity)
        Me.Controls.Add(Me.lblJCPhone)
        Me.Controls.Add(Me.lblCaseNumber)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblJCZip)
        Me.Controls.Add(Me.lblJDZip)
        Me.Controls.Add(Me.lblJDAddress)
        Me.Controls.Add(Me.lblJDName)
        Me.Controls.Add(Me.lblJDPhone)
        Me.Controls.Add(Me.lblAwardDate)
        Me.Controls.Add(Me.lblAutoNumber)
        Me.Controls.Add(Me.lblJCNameLine2Notes)
        Me.Controls.Add(Me.txtJCName)
        Me.Controls.Add(Me.txtJCAddress)
        Me.Controls.Add(Me.txtJCCity)
        Me.Controls.Add(Me.txtJCState)
        Me.Controls.Add(Me.txtJCZip)
        Me.Controls.Add(Me.txtJCNameLine2Notes)
        Me.Controls.Add(Me.txtJDState)
        Me.Controls.Add(Me.txtJDCity)
        Me.Controls.Add(Me.txtJDAddress)
        Me.Controls.Add(Me.txtJDName)
        Me.Controls.Add(Me.txtJDPhone)
        Me.Controls.Add(Me.txtCaseNumber)
        Me.Controls.Add(Me.txtJCPhone)
        Me.Controls.Add(Me.txtJDNameLine2Notes)
        Me.Controls.Add(Me.txtJDZip)
        Me.Controls.Add(Me.txtRenewalDate)
        Me.Controls.Add(Me.txtLienDate)
        Me.Controls.Add(Me.txtAwardAmount)
        Me.Controls.Add(Me.txtAwardDate)
        Me.Controls.Add(Me.txtAutoNumber)
        Me.Controls.Add(Me.txtRenewalLienDate)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdSolicitation)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lstMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmMDMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Maryland Data Menu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkProcessed As System.Windows.Forms.CheckBox
    Friend WithEvents chkFutureScrub As System.Windows.Forms.CheckBox
    Friend WithEvents chkContractSent As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBatchNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.RichTextBox
    Public WithEvents cmdCreate As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSearchCase As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents lblJCIdNumber As System.Windows.Forms.Label
    Friend WithEvents txtJCIdNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblJDIdNumber As System.Windows.Forms.Label
    Friend WithEvents txtJDIdNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblRenewalLienDate As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lblRenewalDate As System.Windows.Forms.Label
    Friend WithEvents lblLienDate As System.Windows.Forms.Label
    Friend WithEvents lblAwardAmount As System.Windows.Forms.Label
    Friend WithEvents lblJCName As System.Windows.Forms.Label
    Friend WithEvents lblJCAddress As System.Windows.Forms.Label
    Friend WithEvents lblJCCity As System.Windows.Forms.Label
    Friend WithEvents lblJCState As System.Windows.Forms.Label
    Friend WithEvents lblJDNameLine2Notes As System.Windows.Forms.Label
    Friend WithEvents lblJDState As System.Windows.Forms.Label
    Friend WithEvents lblJDCity As System.Windows.Forms.Label
    Friend WithEvents lblJCPhone As System.Windows.Forms.Label
    Friend WithEvents lblCaseNumber As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblJCZip As System.Windows.Forms.Label
    Friend WithEvents lblJDZip As System.Windows.Forms.Label
    Friend WithEvents lblJDAddress As System.Windows.Forms.Label
    Friend WithEvents lblJDName As System.Windows.Forms.Label
    Friend WithEvents lblJDPhone As System.Windows.Forms.Label
    Friend WithEvents lblAwardDate As System.Windows.Forms.Label
    Friend WithEvents lblAutoNumber As System.Windows.Forms.Label
    Friend WithEvents lblJCNameLine2Notes As System.Windows.Forms.Label
    Friend WithEvents txtJCName As System.Windows.Forms.TextBox
    Friend WithEvents txtJCAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtJCCity As System.Windows.Forms.TextBox
    Friend WithEvents txtJCState As System.Windows.Forms.TextBox
    Friend WithEvents txtJCZip As System.Windows.Forms.TextBox
    Friend WithEvents txtJCNameLine2Notes As System.Windows.Forms.TextBox
    Friend WithEvents txtJDState As System.Windows.Forms.TextBox
    Friend WithEvents txtJDCity As System.Windows.Forms.TextBox
    Friend WithEvents txtJDAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtJDName As System.Windows.Forms.TextBox
    Friend WithEvents txtJDPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtCaseNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtJCPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtJDNameLine2Notes As System.Windows.Forms.TextBox
    Friend WithEvents txtJDZip As System.Windows.Forms.TextBox
    Friend WithEvents txtRenewalDate As System.Windows.Forms.TextBox
    Friend WithEvents txtLienDate As System.Windows.Forms.TextBox
    Friend WithEvents txtAwardAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtAwardDate As System.Windows.Forms.TextBox
    Friend WithEvents txtAutoNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtRenewalLienDate As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmdSolicitation As System.Windows.Forms.Button
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents lstMain As System.Windows.Forms.ListBox
End Class
