Partial Class FrmDebtor
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtSearch08_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch11_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch12_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtBANKDATE1 As System.Windows.Forms.TextBox
    Friend WithEvents txtACCOUNT1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOther2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOther1 As System.Windows.Forms.TextBox
    Friend WithEvents txtASSETSDATE As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch03_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtAssets As System.Windows.Forms.TextBox
    Friend WithEvents txtROUTINGNUMBER1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch13_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch10_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch14_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch07_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch04_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtSkiptrace_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch15_Date As System.Windows.Forms.TextBox
    Friend WithEvents txtD_LAST_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtD_MAILNAME As System.Windows.Forms.TextBox
    Friend WithEvents txtD_GENDER As System.Windows.Forms.TextBox
    Friend WithEvents txtD_FIRST_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtAKA As System.Windows.Forms.TextBox
    Friend WithEvents txtD_SPOUSE_NAME As System.Windows.Forms.TextBox
    Friend WithEvents txtD_SPOUSE_DOB As System.Windows.Forms.TextBox
    Friend WithEvents txtD_SPOUSE_SSN As System.Windows.Forms.TextBox
    Friend WithEvents txtEContact_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtEPHONE As System.Windows.Forms.TextBox
    Friend WithEvents txtEADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtD_DOB As System.Windows.Forms.TextBox
    Friend WithEvents txtD_PHONE1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone1Date As System.Windows.Forms.TextBox
    Friend WithEvents txtD_PHONE2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone2Date As System.Windows.Forms.TextBox
    Friend WithEvents txtD_CITY As System.Windows.Forms.TextBox
    Friend WithEvents txtD_ADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtD_State As System.Windows.Forms.TextBox
    Friend WithEvents txtD_Zip As System.Windows.Forms.TextBox
End Class
