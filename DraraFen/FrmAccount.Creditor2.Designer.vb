Partial Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public WithEvents txtSOLStartDate As System.Windows.Forms.TextBox
    Public WithEvents lblWhoAssigned As System.Windows.Forms.Label
    Friend WithEvents lbl574 As System.Windows.Forms.Label
    Friend WithEvents Label575 As System.Windows.Forms.Label
    Friend WithEvents cboCollectionType As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents lblSettle As System.Windows.Forms.Label
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label578 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Public WithEvents cmdLockUnlockCreditor2 As System.Windows.Forms.Button
    Friend WithEvents cboInActiveCreditor2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboActiveCreditor2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Public WithEvents Line586 As System.Windows.Forms.Label
    Public WithEvents Label587 As System.Windows.Forms.Label
    Public WithEvents Label588 As System.Windows.Forms.Label
    Friend WithEvents txtCreditorOther1 As System.Windows.Forms.TextBox
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Public WithEvents lblOwedCreditor2 As System.Windows.Forms.Label
    Public WithEvents Label197 As System.Windows.Forms.Label
    Public WithEvents Label196 As System.Windows.Forms.Label
    Public WithEvents cmdRemoveCreditor1 As System.Windows.Forms.Button
    Public WithEvents lblOwedCreditor3 As System.Windows.Forms.Label
    Public WithEvents cmdOpenLetter3 As System.Windows.Forms.Button
    Public WithEvents cmdOpenLetter1 As System.Windows.Forms.Button
    Friend WithEvents chkDoNotCall1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDoNotCall2 As System.Windows.Forms.CheckBox
    Public WithEvents Label585 As System.Windows.Forms.Label
    Public WithEvents txtSavedInterest As System.Windows.Forms.TextBox
    Public WithEvents txtSavedRebates As System.Windows.Forms.TextBox
    Public WithEvents Label589 As System.Windows.Forms.Label
    Friend WithEvents lblSettleHeader1 As System.Windows.Forms.Label
    Friend WithEvents cboStateName As System.Windows.Forms.ComboBox
    Friend WithEvents Label591 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents lblAmountC As System.Windows.Forms.Label
    Friend WithEvents lblDateC As System.Windows.Forms.Label
    Public WithEvents lblYourPercent1 As System.Windows.Forms.Label
    Friend WithEvents lblClientNotesHeader As System.Windows.Forms.Label
    Friend WithEvents Label593 As System.Windows.Forms.Label
    Friend WithEvents txtBackColor As System.Windows.Forms.TextBox
    Friend WithEvents lblUserDefinedG2 As System.Windows.Forms.Label
    Friend WithEvents txtGarnOther2 As System.Windows.Forms.TextBox
    Friend WithEvents lblUserDefinedG1 As System.Windows.Forms.Label
    Friend WithEvents txtGarnOther1 As System.Windows.Forms.TextBox
    Friend WithEvents lblUserDefinedG4 As System.Windows.Forms.Label
#End Region 
End Class
