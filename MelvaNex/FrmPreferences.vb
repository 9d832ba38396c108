' Declares the controls and private state for one part of a partial Windows Forms class that
' carries the designer-generated attribute. The controls are a file-open dialog, a cancel button,
' a tab control with several tab pages, many check boxes and a panel. The state is four OLE DB
' data adapters plus a set of String, Short and Long fields. No member here runs code, so each
' field starts at its type's default: Nothing for objects and strings, and 0 for Short and Long.
' The Imports lets OleDbDataAdapter be written without its namespace.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses. If a new object is assigned to one of these fields, those handlers move from the
    ''' old object to the new one. Friend makes each control reachable from anywhere in the same
    ''' assembly, not only from this class.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CmdCancel As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabCompanyInfo As TabPage
    Friend WithEvents TabCollectionLetters As TabPage
    Friend WithEvents TabSearches As TabPage
    ''' <summary>
    ''' Each name joins a stem to a two-digit suffix, so chkIsDeadEnd01 and chkOnWelfare01 share
    ''' suffix 01. The declaration order does not follow the suffixes; for example, it runs 11, 13,
    ''' 10, 09 after 01.
    ''' </summary>
    Friend WithEvents chkIsDeadEnd01 As CheckBox
    Friend WithEvents chkOnWelfare01 As CheckBox
    Friend WithEvents chkActiveExecution01 As CheckBox
    Friend WithEvents chkPaymentsMade01 As CheckBox
    Friend WithEvents chkAddressKnown01 As CheckBox
    Friend WithEvents chkCollection01 As CheckBox
    Friend WithEvents chkJudgment01 As CheckBox
    Friend WithEvents chkIsDeadEnd11 As CheckBox
    Friend WithEvents chkIsDeadEnd13 As CheckBox
    Friend WithEvents chkIsDeadEnd10 As CheckBox
    Friend WithEvents chkIsDeadEnd09 As CheckBox
    Friend WithEvents chkIsDeadEnd12 As CheckBox
    Friend WithEvents chkIsDeadEnd07 As CheckBox
    Friend WithEvents chkIsDeadEnd14 As CheckBox
    Friend WithEvents chkIsDeadEnd08 As CheckBox
    Friend WithEvents chkIsDeadEnd15 As CheckBox
    Friend WithEvents chkIsDeadEnd05 As CheckBox
    Friend WithEvents chkIsDeadEnd06 As CheckBox
    Friend WithEvents chkIsDeadEnd04 As CheckBox
    Friend WithEvents chkIsDeadEnd03 As CheckBox
    Friend WithEvents chkOnWelfare11 As CheckBox
    Friend WithEvents chkOnWelfare13 As CheckBox
    Friend WithEvents chkOnWelfare10 As CheckBox
    Friend WithEvents chkOnWelfare09 As CheckBox
    Friend WithEvents chkOnWelfare12 As CheckBox
    Friend WithEvents chkOnWelfare07 As CheckBox
    Friend WithEvents chkOnWelfare14 As CheckBox
    Friend WithEvents chkOnWelfare08 As CheckBox
    Friend WithEvents chkOnWelfare15 As CheckBox
    Friend WithEvents chkOnWelfare05 As CheckBox
    Friend WithEvents chkOnWelfare06 As CheckBox
    Friend WithEvents chkOnWelfare04 As CheckBox
    ''' <summary>
    ''' These check boxes follow no numeric pattern and are told apart only by their names.
    ''' </summary>
    Friend WithEvents chkOtherAddressesDelete As CheckBox
    Friend WithEvents chkOwedCreditorGen As CheckBox
    Friend WithEvents chkPhoneDialerGen As CheckBox
    Friend WithEvents chkStatsGen As CheckBox
    Friend WithEvents chkQuickCollectSelect As CheckBox
    Friend WithEvents chkQuickCollectGen As CheckBox
    Friend WithEvents chkPhoneDialerSelect As CheckBox
    ''' <summary>
    ''' A TabPage shows inside TabControl1 only after it is added to that control's TabPages
    ''' collection. Declaring the field here does not place the page.
    ''' </summary>
    Friend WithEvents tabAccountScreen As TabPage
    Friend WithEvents chkAccViewJDPay As CheckBox
    Friend WithEvents chkAccEditNotes As CheckBox
    Friend WithEvents chkAccDeleteAcc As CheckBox
    Friend WithEvents chkAccChangeJDPay As CheckBox
    Friend WithEvents chkAccChangeJCPay As CheckBox
    Friend WithEvents chkAccRemoveJD As CheckBox
    Friend WithEvents chkAccRestoreRecords As CheckBox
    Friend WithEvents chkAccDeleteDocs As CheckBox
    Friend WithEvents chkAccViewAllPay As CheckBox
    Friend WithEvents chkAccChangeStatus As CheckBox
    Friend WithEvents chkAccViewJCPay As CheckBox
    Friend WithEvents chkAccChangeAssign As CheckBox
    Friend WithEvents chkAccChangeJCPer As CheckBox
    Friend WithEvents chkAccViewJCInfo As CheckBox
    Friend WithEvents chkAccViewRestDocs As CheckBox
    Friend WithEvents tabToDoList As TabPage
    Friend WithEvents chkToDoVerifyLetters As CheckBox
    Friend WithEvents chkToDoReviewsFuture As CheckBox
    Friend WithEvents chkToDoLastDate As CheckBox
    Friend WithEvents chkToDoExpiringSOL As CheckBox
    Friend WithEvents chkToDoExpiringAgree As CheckBox
    Friend WithEvents chkToDoReviews As CheckBox
    Friend WithEvents chkToDoContractsOut As CheckBox
    Friend WithEvents chkToDoPossGarnishments As CheckBox
    Friend WithEvents chkToDoGarnishments As CheckBox
    Friend WithEvents chkToDoLatePayments As CheckBox
    Friend WithEvents chkToDoSelect As CheckBox
    Friend WithEvents chkToDoGen As CheckBox
    Friend WithEvents chkToDoPrintLetters As CheckBox
    Friend WithEvents Panel44 As Panel

    ''' <summary>
    ''' Each adapter keeps its own select, insert, update and delete commands. Separate adapters
    ''' therefore let different queries be prepared side by side without replacing one another's
    ''' commands.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    Private m_daDataAdapterW As OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDbDataAdapter
    Private m_daDataAdapterRPS As OleDbDataAdapter
    Private m_strDefaultColor As String
    Private m_strColor As String
    Private m_strFontColor As String
    ''' <summary>
    ''' There are four numbered pairs, and each value field is followed by a Start field with the
    ''' same number. They are independent strings, so setting one field of a pair leaves the other
    ''' as it was.
    ''' </summary>
    Private m_strState1 As String
    Private m_strStateStart1 As String
    Private m_strState2 As String
    Private m_strStateStart2 As String
    Private m_strState3 As String
    Private m_strStateStart3 As String
    Private m_strState4 As String
    Private m_strStateStart4 As String
    Private m_strAccountNumber As String
    Private m_strStateName As String
    ''' <summary>
    ''' A Short holds values from -32768 to 32767. When converted to Boolean, any nonzero value
    ''' becomes True and only 0 becomes False.
    ''' </summary>
    Private m_shoUserChanged As Short
    Private m_shoUserIsNew As Short
    Private m_shoHeaderChanged As Short
    Private m_shoHeaderIsNew As Short
    Private m_shoPoolChanged As Short
    Private m_shoPoolIsNew As Short
    Private m_strStartName As String
    Private m_strStartHeaderName As String
    Private m_strStartDebtPool As String
    Private m_strSQL As String
    Private m_shoFirstThrough As Short
    Private m_shoCompanyChanged As Short
    Private m_strCompanyName As String
    Private m_strCompanyContact As String
    Private m_strCompanyAddress1 As String
    Private m_strCompanyAddress2 As String
    Private m_strCompanyPhone As String
    Private m_strCompanyEmail As String
    Private m_strComputerName As String
    Private m_strAffiliation As String
    Private m_strAgreeDays As String
    Private m_strAgreeCompany As String
    Private m_strAgreeState As String
    Private m_strAgreeType As String
    Private m_shoCreditorsClick As Short
    Private m_strStartCompanyUser As String
    Private m_shoAccessChanged As Short
    Private m_strUserId As String
    ''' <summary>
    ''' This underscored company set is separate from m_strCompanyName and the fields near it above,
    ''' so writing one set leaves the other unchanged.
    ''' </summary>
    Private m_strCompany_Name As String
    Private m_strCompany_Contact As String
    Private m_strCompany_Address1 As String
    Private m_strCompany_Address2 As String
    Private m_strCompany_Phone1 As String
    Private m_strCompany_Phone2 As String
    Private m_strCompany_Fax As String
    Private m_strCompany_WebSite As String
    Private m_strCompany_Email As String
    ''' <summary>
    ''' The LH-suffixed fields are a third independent group of company strings that sits beside the
    ''' two sets above.
    ''' </summary>
    Private m_strCoNameLH As String
    Private m_strContactLH As String
    Private m_strAddress1LH As String
    Private m_strAddress2LH As String
    Private m_strPhoneLH As String
    Private m_strWebsiteLH As String
    Private m_strEnvelopeReturnName As String
    Private m_shoActivateChanged As Short
    Private m_strDefaultHeader As String
    Private m_shoSkipSaveHeader As Short
    Private m_strDefaultPool As String
    Private m_shoSkipSavePool As Short

    Private m_strObjectName As String
    Private m_strLetterName As String
    Private m_shoLetterNumber As Short
    Private m_strNeedEnvelope As String
    Private m_strErrorLine As String
    Private m_shoUseDatabase As Short
    ''' <summary>
    ''' Long in Visual Basic is 64-bit, so this field can hold values far beyond the range of the
    ''' Short fields around it.
    ''' </summary>
    Private m_lngReturn As Long
    Private m_strWhichRead As String
    Private m_strNewIDNumber As String
    Private m_shoGoLetters As Short
    Private m_strMotionRecordID As String
    Private m_strOldMotionType As String
    Private m_shoMotionTypesChanged As Short

End Class
