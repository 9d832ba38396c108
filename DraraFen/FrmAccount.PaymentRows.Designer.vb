Partial Class FrmAccount
    Inherits System.Windows.Forms.Form

    Public WithEvents lblPercentCourtCosts As System.Windows.Forms.Label
    Public WithEvents lblInterestOwed As System.Windows.Forms.Label
    Public WithEvents lblPrincipalOwed As System.Windows.Forms.Label
    Public WithEvents lblInterestPaidThrough As System.Windows.Forms.Label
    Public WithEvents lblBalance As System.Windows.Forms.Label
    Public WithEvents lblPerDiem As System.Windows.Forms.Label
    Public WithEvents lblTotalExpenses As System.Windows.Forms.Label
    Friend WithEvents Label255 As System.Windows.Forms.Label
    Friend WithEvents txtIDNumber1Letters As System.Windows.Forms.TextBox
    Friend WithEvents lbl264 As System.Windows.Forms.Label
    Friend WithEvents lbl267 As System.Windows.Forms.Label
    Friend WithEvents txtIDNumber2Letters As System.Windows.Forms.TextBox
    Friend WithEvents txtAccountNumber1Letters As System.Windows.Forms.TextBox
    Friend WithEvents lbl272 As System.Windows.Forms.Label
    Friend WithEvents lbl273 As System.Windows.Forms.Label
    Friend WithEvents txtAccountNumber2Letters As System.Windows.Forms.TextBox
    Public WithEvents txtIDNumber As System.Windows.Forms.TextBox
    Public WithEvents txtCurrentDate As System.Windows.Forms.TextBox
    Public WithEvents txtSavedCourtCosts As System.Windows.Forms.TextBox
    Public WithEvents txtSavedCreditorFees As System.Windows.Forms.TextBox
    Public WithEvents txtSavedRecoveryFees As System.Windows.Forms.TextBox
    Public WithEvents txtSavedPayments As System.Windows.Forms.TextBox
    Friend WithEvents txtDate4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment4 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate3 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate4 As System.Windows.Forms.TextBox
    Friend WithEvents txtRecoveryFees1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRecoveryFees2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRecoveryFees3 As System.Windows.Forms.TextBox
    Friend WithEvents txtRecoveryFees4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditorFees4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourtCosts1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRebate1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDate1 As System.Windows.Forms.TextBox
End Class
