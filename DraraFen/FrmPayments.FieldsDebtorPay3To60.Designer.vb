Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboDebtorPay6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay40 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay39 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay38 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay37 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay36 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay35 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay34 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay33 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay32 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay31 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay30 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay29 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay28 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay27 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay26 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay25 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay24 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay23 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay22 As System.Windows.Forms.ComboBox
    Public WithEvents Label14 As Label
    Friend WithEvents cboDebtorPay21 As ComboBox
    Friend WithEvents cboDebtorPay60 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay59 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay58 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay57 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay56 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay55 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay54 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay53 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDebtorPay52 As System.Windows.Forms.ComboBox
End Class
