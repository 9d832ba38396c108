Partial Class FrmAccount
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtSearch06_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch09_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch08_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch11_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch12_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBANKDATE12 As System.Windows.Forms.TextBox
    Friend WithEvents txtACCOUNT12 As System.Windows.Forms.TextBox
    Friend WithEvents txtOTHER22 As System.Windows.Forms.TextBox
    Friend WithEvents txtOTHER12 As System.Windows.Forms.TextBox
    Friend WithEvents txtASSETSDATE12 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch03_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtASSETS12 As System.Windows.Forms.TextBox
    Friend WithEvents txtROUTINGNUMBER12 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch13_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch14_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch07_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch04_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSkiptrace_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch15_Date2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD_LAST_NAME2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD_MAILNAME2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD_GENDER2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD_FIRST_NAME2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAKA2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD_SPOUSE_NAME2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD_SPOUSE_DOB2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD_SPOUSE_SSN2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEContact_Name2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEPHONE2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEADDRESS2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD_DOB2 As System.Windows.Forms.TextBox
    Friend WithEvents txtD_PHONE12 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone1Date2 As System.Windows.Forms.TextBox
End Class
