Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtCourtCosts146 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees146 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate146 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment146 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince146 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate146 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR146 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin146 As System.Windows.Forms.Label
    Friend WithEvents txtRecoveryFees145 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate145 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts145 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees145 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate145 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment145 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince145 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate145 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR145 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin145 As System.Windows.Forms.Label
    Friend WithEvents txtRecoveryFees144 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate144 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts144 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees144 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate144 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment144 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince144 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate144 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR144 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin144 As System.Windows.Forms.Label
    Friend WithEvents txtRecoveryFees143 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate143 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts143 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees143 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate143 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment143 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince143 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate143 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR143 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin143 As System.Windows.Forms.Label
    Friend WithEvents txtRecoveryFees142 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate142 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts142 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees142 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate142 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment142 As System.Windows.Forms.TextBox
    Public WithEvents lblInterestSince142 As System.Windows.Forms.Label
    Friend WithEvents chkChangeRate142 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPR142 As System.Windows.Forms.TextBox
    Public WithEvents lblTotalIntPrin142 As System.Windows.Forms.Label
    Friend WithEvents txtRecoveryFees141 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate141 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts141 As System.Windows.Forms.TextBox

End Class
