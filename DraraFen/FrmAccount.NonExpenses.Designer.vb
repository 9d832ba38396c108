Partial Class FrmAccount
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtNonExpenseDate12 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseMemo12 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount12 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate11 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseMemo11 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount11 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate10 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseMemo10 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount10 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate9 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseMemo9 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount9 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Public WithEvents Label81 As System.Windows.Forms.Label
    Public WithEvents Label99 As System.Windows.Forms.Label
    Public WithEvents Label100 As System.Windows.Forms.Label
    Public WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents txtNonExpenseMemo1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseMemo2 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalNonExpenses As System.Windows.Forms.Label
    Friend WithEvents txtNonExpenseMemo3 As System.Windows.Forms.TextBox
    Public WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents txtNonExpenseMemo4 As System.Windows.Forms.TextBox
    Public WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents txtNonExpenseMemo5 As System.Windows.Forms.TextBox
    Public WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents txtNonExpenseMemo6 As System.Windows.Forms.TextBox
    Public WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents txtNonExpenseMemo7 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate8 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseMemo8 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate7 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount1 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate6 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate5 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount3 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate4 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount4 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate3 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseAmount5 As System.Windows.Forms.TextBox
    Friend WithEvents txtNonExpenseDate2 As System.Windows.Forms.TextBox
End Class
