Partial Class FrmAccount
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtNonExpenseAmount6 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount7 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount8 As System.Windows.Forms.TextBox
    Friend WithEvents rdoClosed As System.Windows.Forms.RadioButton
    Public WithEvents cmdSend1 As System.Windows.Forms.Button
    Public WithEvents cmdSend2 As System.Windows.Forms.Button
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Public WithEvents lstGarnisheeIdNumbers As System.Windows.Forms.ListBox
    Friend WithEvents txtDebtorID1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDebtorID4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDebtorID3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDebtorID2 As System.Windows.Forms.TextBox
    Friend WithEvents PickExpenseDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate14 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate17 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate15 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate14 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickNonExpenseDate7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PickExpenseDate3 As System.Windows.Forms.DateTimePicker
End Class
