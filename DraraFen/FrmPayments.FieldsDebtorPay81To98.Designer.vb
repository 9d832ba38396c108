Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboDebtorPay98 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay97 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay96 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay95 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay94 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay93 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay92 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay91 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay90 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay89 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay88 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay87 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay86 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay85 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay84 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay83 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay82 As System.Windows.Forms.ComboBox
    Public WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents cboDebtorPay81 As System.Windows.Forms.ComboBox
    Public WithEvents Label111 As System.Windows.Forms.Label
    Public WithEvents Label112 As System.Windows.Forms.Label
    Public WithEvents Label113 As System.Windows.Forms.Label
    Public WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents chkDelete100 As System.Windows.Forms.CheckBox
    Friend WithEvents txtRecoveryFees100 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate100 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts100 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees100 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate100 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment100 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince100 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate100 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR100 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin100 As System.Windows.Forms.Label
    Friend WithEvents chkDelete99 As System.Windows.Forms.CheckBox
    Friend WithEvents txtRecoveryFees99 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate99 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts99 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees99 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate99 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment99 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince99 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate99 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR99 As System.Windows.Forms.TextBox
End Class
