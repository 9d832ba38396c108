Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    Public WithEvents txtAccountType70 As TextBox
    Public WithEvents txtAccountType69 As TextBox
    Public WithEvents txtAccountType68 As TextBox
    Public WithEvents txtAccountType67 As TextBox
    Public WithEvents txtAccountType66 As TextBox
    Public WithEvents txtAccountType65 As TextBox
    Public WithEvents txtAccountType64 As TextBox
    Public WithEvents txtAccountType63 As TextBox
    Public WithEvents txtAccountType62 As TextBox
    Public WithEvents Label18 As Label
    Public WithEvents txtAccountType61 As TextBox
    Friend WithEvents cboDebtorPay80 As ComboBox
    Friend WithEvents cboDebtorPay79 As ComboBox
    Friend WithEvents cboDebtorPay78 As ComboBox
    Friend WithEvents cboDebtorPay77 As ComboBox
    Friend WithEvents cboDebtorPay76 As ComboBox
    Friend WithEvents cboDebtorPay75 As ComboBox
    Friend WithEvents cboDebtorPay74 As ComboBox
    Friend WithEvents cboDebtorPay73 As ComboBox
    Friend WithEvents cboDebtorPay72 As ComboBox
    Friend WithEvents cboDebtorPay71 As ComboBox
    Friend WithEvents cboDebtorPay70 As ComboBox
    Friend WithEvents cboDebtorPay69 As ComboBox
    Friend WithEvents cboDebtorPay68 As ComboBox
    Friend WithEvents cboDebtorPay67 As ComboBox
    Friend WithEvents cboDebtorPay66 As ComboBox
    Friend WithEvents cboDebtorPay65 As ComboBox
    Friend WithEvents cboDebtorPay64 As ComboBox
    Friend WithEvents cboDebtorPay63 As ComboBox
    Friend WithEvents cboDebtorPay62 As ComboBox
    Public WithEvents Label20 As Label
    Friend WithEvents cboDebtorPay61 As ComboBox
    Public WithEvents Label23 As Label
    Public WithEvents Label25 As Label
    Public WithEvents Label26 As Label
    Public WithEvents Label27 As Label
    Friend WithEvents chkDelete80 As CheckBox
    Friend WithEvents txtRecoveryFees80 As TextBox
    Friend WithEvents txtDate80 As TextBox
    Friend WithEvents txtCourtCosts80 As TextBox
    Friend WithEvents txtCreditorFees80 As TextBox
End Class
