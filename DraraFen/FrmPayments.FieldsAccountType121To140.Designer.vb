Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtPaidBy127 As TextBox
    Friend WithEvents txtPaidBy126 As TextBox
    Friend WithEvents txtPaidBy125 As TextBox
    Friend WithEvents txtPaidBy124 As TextBox
    Friend WithEvents txtPaidBy123 As TextBox
    Friend WithEvents txtPaidBy122 As TextBox
    Friend WithEvents txtPaidBy121 As TextBox
    Public WithEvents txtAccountType140 As TextBox
    Public WithEvents txtAccountType139 As TextBox
    Public WithEvents txtAccountType138 As TextBox
    Public WithEvents txtAccountType137 As TextBox
    Public WithEvents txtAccountType136 As TextBox
    Public WithEvents txtAccountType135 As TextBox
    Public WithEvents txtAccountType134 As TextBox
    Public WithEvents txtAccountType133 As TextBox
    Public WithEvents txtAccountType132 As TextBox
    Public WithEvents txtAccountType131 As TextBox
    Public WithEvents txtAccountType130 As TextBox
    Public WithEvents txtAccountType129 As TextBox
    Public WithEvents txtAccountType128 As TextBox
    Public WithEvents txtAccountType127 As TextBox
    Public WithEvents txtAccountType126 As TextBox
    Public WithEvents txtAccountType125 As TextBox
    Public WithEvents txtAccountType124 As TextBox
    Public WithEvents txtAccountType123 As TextBox
    Public WithEvents txtAccountType122 As TextBox
    Public WithEvents Label137 As Label
    Public WithEvents txtAccountType121 As TextBox
    Friend WithEvents cboDebtorPay140 As ComboBox
    Friend WithEvents cboDebtorPay139 As ComboBox
    Friend WithEvents cboDebtorPay138 As ComboBox
    Friend WithEvents cboDebtorPay137 As ComboBox
    Friend WithEvents cboDebtorPay136 As ComboBox
    Friend WithEvents cboDebtorPay135 As ComboBox
    Friend WithEvents cboDebtorPay134 As ComboBox
    Friend WithEvents cboDebtorPay133 As ComboBox
    Friend WithEvents cboDebtorPay132 As ComboBox
    Friend WithEvents cboDebtorPay131 As ComboBox
    Friend WithEvents cboDebtorPay130 As ComboBox
    Friend WithEvents cboDebtorPay129 As ComboBox
    Friend WithEvents cboDebtorPay128 As ComboBox
    Friend WithEvents cboDebtorPay127 As ComboBox
    Friend WithEvents cboDebtorPay126 As ComboBox
    Friend WithEvents cboDebtorPay125 As ComboBox
End Class
