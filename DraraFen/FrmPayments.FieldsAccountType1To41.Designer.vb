Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboDebtorPay51 As ComboBox
    Friend WithEvents cboDebtorPay50 As ComboBox
    Friend WithEvents cboDebtorPay49 As ComboBox
    Friend WithEvents cboDebtorPay48 As ComboBox
    Friend WithEvents cboDebtorPay47 As ComboBox
    Friend WithEvents cboDebtorPay46 As ComboBox
    Friend WithEvents cboDebtorPay45 As ComboBox
    Friend WithEvents cboDebtorPay44 As ComboBox
    Friend WithEvents cboDebtorPay43 As ComboBox
    Friend WithEvents cboDebtorPay42 As ComboBox
    Public WithEvents Label15 As Label
    Friend WithEvents cboDebtorPay41 As ComboBox
    Public WithEvents Label60 As Label
    Public WithEvents txtAccountType1 As TextBox
    Public WithEvents Label16 As Label
    Public WithEvents txtAccountType21 As TextBox
    Public WithEvents Label17 As Label
    Public WithEvents txtAccountType41 As TextBox
    Public WithEvents txtAccountType20 As TextBox
    Public WithEvents txtAccountType19 As TextBox
    Public WithEvents txtAccountType18 As TextBox
    Public WithEvents txtAccountType17 As TextBox
    Public WithEvents txtAccountType16 As TextBox
    Public WithEvents txtAccountType15 As TextBox
    Public WithEvents txtAccountType14 As TextBox
    Public WithEvents txtAccountType13 As TextBox
    Public WithEvents txtAccountType12 As TextBox
    Public WithEvents txtAccountType11 As TextBox
    Public WithEvents txtAccountType10 As TextBox
    Public WithEvents txtAccountType9 As TextBox
    Public WithEvents txtAccountType8 As TextBox
    Public WithEvents txtAccountType7 As TextBox
    Public WithEvents txtAccountType6 As TextBox
    Public WithEvents txtAccountType5 As TextBox
    Public WithEvents txtAccountType4 As TextBox
    Public WithEvents txtAccountType3 As TextBox
    Public WithEvents txtAccountType2 As TextBox
    Public WithEvents txtAccountType40 As TextBox
    Public WithEvents txtAccountType39 As TextBox
    Public WithEvents txtAccountType38 As TextBox
    Public WithEvents txtAccountType37 As TextBox
    Public WithEvents txtAccountType36 As TextBox
    Public WithEvents txtAccountType35 As TextBox
    Public WithEvents txtAccountType34 As TextBox
End Class
