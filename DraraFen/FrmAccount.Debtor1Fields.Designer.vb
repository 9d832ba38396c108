Partial Class FrmAccount
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtSearch08_Date1 As TextBox
    Friend WithEvents txtSearch11_Date1 As TextBox
    Friend WithEvents txtSearch12_Date1 As TextBox
    Friend WithEvents txtSearch03_Date1 As TextBox
    Friend WithEvents txtSearch13_Date1 As TextBox
    Friend WithEvents txtSearch10_Date1 As TextBox
    Friend WithEvents txtSearch14_Date1 As TextBox
    Friend WithEvents txtSearch07_Date1 As TextBox
    Friend WithEvents txtSearch04_Date1 As TextBox
    Friend WithEvents txtSkiptrace_Date1 As TextBox
    Friend WithEvents txtSearch15_Date1 As TextBox
    Friend WithEvents txtD_LAST_NAME1 As TextBox
    Friend WithEvents txtD_MAILNAME1 As TextBox
    Friend WithEvents txtD_GENDER1 As TextBox
    Friend WithEvents txtD_FIRST_NAME1 As TextBox
    Friend WithEvents txtAKA1 As TextBox
    Friend WithEvents txtD_SPOUSE_NAME1 As TextBox
    Friend WithEvents txtD_SPOUSE_DOB1 As TextBox
    Friend WithEvents txtD_SPOUSE_SSN1 As TextBox
    Friend WithEvents txtD_DOB1 As TextBox
    Friend WithEvents txtD_PHONE11 As TextBox
    Friend WithEvents txtPhone1Date1 As TextBox
    Friend WithEvents txtD_PHONE21 As TextBox
    Friend WithEvents txtPhone2Date1 As TextBox
    Friend WithEvents txtD_CITY1 As TextBox
    Friend WithEvents txtD_ADDRESS1 As TextBox
    Friend WithEvents txtD_State1 As TextBox
    Friend WithEvents txtD_Zip1 As TextBox
    Friend WithEvents txtAddress_Date1 As TextBox
    Friend WithEvents txtD_DL_STATE1 As TextBox
    Friend WithEvents txtAddress_Verified_Date1 As TextBox
    Friend WithEvents txtD_EMAIL1 As TextBox
    Friend WithEvents txtCountyResidence1 As TextBox
    Friend WithEvents txtLandlor_Date1 As TextBox
    Friend WithEvents TxtLandlord1 As TextBox
    Friend WithEvents txtD_DL1 As TextBox
End Class
