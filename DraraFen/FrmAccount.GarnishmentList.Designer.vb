Partial Class FrmAccount
    Inherits System.Windows.Forms.Form

    Friend WithEvents CmdAddGarnishment As Button
    Friend WithEvents txtGarnishmentID As TextBox
    Friend WithEvents chkActiveGarnishment As CheckBox
    Friend WithEvents CmdDeleteGarn As Button
    Public WithEvents lstGarnishmentList As ListBox
    Friend WithEvents PickerImportant5 As DateTimePicker
    Friend WithEvents PickerImportant2 As DateTimePicker
    Friend WithEvents PickerImportant3 As DateTimePicker
    Friend WithEvents PickerImportant4 As DateTimePicker
    Friend WithEvents PickerImportant6 As DateTimePicker
    Friend WithEvents PickerImportant7 As DateTimePicker
    Friend WithEvents PickerImportant1 As DateTimePicker
    Public WithEvents txtAttorneyFees As TextBox
    Friend WithEvents Label74 As Label
    Public WithEvents txtCreditorFees As TextBox
    Friend WithEvents Label72 As Label
    Public WithEvents txtPreJudgmentInterest As TextBox
    Friend WithEvents Label75 As Label
    Friend WithEvents txtDebtorAddress1 As TextBox
    Friend WithEvents txtDebtorAddress3 As TextBox
    Friend WithEvents txtDebtorAddress2 As TextBox
    Friend WithEvents txtDebtorAddress4 As TextBox
    Friend WithEvents chkSaveOnNext As CheckBox
    Friend WithEvents cboReviewAssigned1 As ComboBox
    Friend WithEvents cboReviewAssigned3 As ComboBox
    Friend WithEvents cboReviewAssigned2 As ComboBox
    Friend WithEvents cboReviewAssigned4 As ComboBox
    Friend WithEvents cboReviewAssigned5 As ComboBox
    Friend WithEvents cboReviewAssigned9 As ComboBox
    Friend WithEvents cboReviewAssigned8 As ComboBox
    Friend WithEvents cboReviewAssigned7 As ComboBox
    Friend WithEvents cboReviewAssigned6 As ComboBox
    Friend WithEvents cboReviewAssigned10 As ComboBox
    Friend WithEvents Label76 As Label
    Friend WithEvents Panel14 As Panel
    Friend WithEvents txtNonExpenseDate14 As TextBox
    Friend WithEvents txtNonExpenseMemo14 As TextBox
    Friend WithEvents txtNonExpenseAmount14 As TextBox
    Friend WithEvents txtNonExpenseDate13 As TextBox
    Friend WithEvents txtNonExpenseMemo13 As TextBox
    Friend WithEvents txtNonExpenseAmount13 As TextBox
End Class
