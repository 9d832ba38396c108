Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    Public WithEvents lblInterestSince17 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate17 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR17 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin17 As System.Windows.Forms.Label
    Friend WithEvents txtRecoveryFees16 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate16 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts16 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees16 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate16 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment16 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince16 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate16 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR16 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin16 As System.Windows.Forms.Label
    Friend WithEvents txtRecoveryFees15 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate15 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts15 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees15 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate15 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment15 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince15 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate15 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR15 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin15 As System.Windows.Forms.Label
    Friend WithEvents txtRecoveryFees14 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate14 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts14 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees14 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate14 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment14 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince14 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate14 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR14 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin14 As System.Windows.Forms.Label
    Friend WithEvents txtRecoveryFees13 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate13 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts13 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees13 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate13 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment13 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince13 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate13 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR13 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin13 As System.Windows.Forms.Label
    Friend WithEvents txtRecoveryFees12 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate12 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts12 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees12 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate12 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment12 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince12 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate12 As System.Windows.Forms.CheckBox

End Class
