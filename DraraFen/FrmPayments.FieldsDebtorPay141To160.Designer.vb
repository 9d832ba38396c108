Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    Public WithEvents txtAccountType150 As TextBox
    Public WithEvents txtAccountType149 As TextBox
    Public WithEvents txtAccountType148 As TextBox
    Public WithEvents txtAccountType147 As TextBox
    Public WithEvents txtAccountType146 As TextBox
    Public WithEvents txtAccountType145 As TextBox
    Public WithEvents txtAccountType144 As TextBox
    Public WithEvents txtAccountType143 As TextBox
    Public WithEvents txtAccountType142 As TextBox
    Public WithEvents Label209 As Label
    Public WithEvents txtAccountType141 As TextBox
    Friend WithEvents cboDebtorPay160 As ComboBox
    Friend WithEvents cboDebtorPay159 As ComboBox
    Friend WithEvents cboDebtorPay158 As ComboBox
    Friend WithEvents cboDebtorPay157 As ComboBox
    Friend WithEvents cboDebtorPay156 As ComboBox
    Friend WithEvents cboDebtorPay155 As ComboBox
    Friend WithEvents cboDebtorPay154 As ComboBox
    Friend WithEvents cboDebtorPay153 As ComboBox
    Friend WithEvents cboDebtorPay152 As ComboBox
    Friend WithEvents cboDebtorPay151 As ComboBox
    Friend WithEvents cboDebtorPay150 As ComboBox
    Friend WithEvents cboDebtorPay149 As ComboBox
    Friend WithEvents cboDebtorPay148 As ComboBox
    Friend WithEvents cboDebtorPay147 As ComboBox
    Friend WithEvents cboDebtorPay146 As ComboBox
    Friend WithEvents cboDebtorPay145 As ComboBox
    Friend WithEvents cboDebtorPay144 As ComboBox
    Friend WithEvents cboDebtorPay143 As ComboBox
    Friend WithEvents cboDebtorPay142 As ComboBox
    Public WithEvents Label210 As Label
    Friend WithEvents cboDebtorPay141 As ComboBox
    Public WithEvents Label211 As Label
    Public WithEvents Label212 As Label
    Public WithEvents Label213 As Label
    Public WithEvents Label214 As Label
    Friend WithEvents chkDelete160 As CheckBox
    Friend WithEvents txtRecoveryFees160 As TextBox
    Friend WithEvents txtDate160 As TextBox
    Friend WithEvents txtCourtCosts160 As TextBox
    Friend WithEvents txtCreditorFees160 As TextBox
End Class
