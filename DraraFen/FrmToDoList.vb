' Holds the form-level state of FrmToDoList: four OleDb data adapters and a set of Short, Long,
' Date and String fields shared by all code in this partial class. The DesignerGenerated attribute
' marks the class as managed by the Windows Forms designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A class-level Dim is Private in Visual Basic, so these adapters can be reached only from
    ''' inside FrmToDoList, and each holds Nothing until it is assigned.
    ''' </summary>
    Dim m_daDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Dim m_daDataAdapterM As System.Data.OleDb.OleDbDataAdapter
    Dim m_daDataAdapterOnline As System.Data.OleDb.OleDbDataAdapter
    Dim m_daDataAdapterW As System.Data.OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Short fields like this one start at 0, so any check made before assignment sees 0.
    ''' </summary>
    Dim m_shoLetter As Short
    ''' <summary>
    ''' Date fields start at the Date type's minimum value until they are set.
    ''' </summary>
    Dim m_dteExpiringSOL As Date
    Dim m_dteExpiringAgreement As Date
    ''' <summary>
    ''' Long is a 64-bit integer here.
    ''' </summary>
    Dim m_lngVerifyDays As Long
    Dim m_shoBeenDone As Short

    Dim m_shoStatusBar As Short
    ''' <summary>
    ''' String fields start as Nothing. Concatenation treats them as empty, but calling a member on
    ''' one before assignment throws a NullReferenceException.
    ''' </summary>
    Dim m_strSQL As String
    Dim m_strAccountNumber As String
    Dim m_strCaseNumber As String
    Dim m_strMailingName As String
    Dim m_strMailingName2 As String
    Dim m_strAddress As String
    Dim m_strAddress2 As String
    Dim m_strCity As String
    Dim m_strState As String
    Dim m_strZip As String
    Dim m_strCreditorName As String
    Dim m_strJCAgreementName As String
    Dim m_strDebtorName As String
    Dim m_strCourt As String
    Dim m_strCourtAddress As String
    Dim m_strCounty As String
    Dim m_strCourtState As String
    Dim m_shoCancel As Short

    Dim m_strNotes As String
    Dim m_strD_MAILNAME As String
    Dim m_strD_Name4Court As String
    Dim m_strD_ADDRESS As String
    Dim m_strD_CITY As String
    Dim m_strD_State As String
    Dim m_strD_Zip As String
    Dim m_shoDontVerify As Short
    Dim m_shoPopDone As Short
    Dim m_shoChange As Short
    Dim m_strPayrollPathC As String
    Dim m_strPayrollPathJ As String

    Dim m_shoGetLetterType As Short
    Dim m_shoFromLetterType As Short
    Dim m_shoDebtPool As Short
    Dim m_shoAldenia As Short
    Dim m_shoListClear As Short

    Dim m_shoDoReviewWip As Short
    Dim m_shoCancelMark As Short
    Dim m_strOldHeaderName As String
    Dim m_strHeaderName As String
    Dim m_strOldPrinter As String
    Dim m_shoMyAccounts As Short
    Dim m_strWhoAccount As String
    Dim m_strIDNumber As String
    Dim m_shoIsW As Short
    Dim m_strGarnishmentID As String
    Dim m_strWhichEnvelope As String
    Dim m_shoUseDatabase As Short
    Dim m_strErrorLine As String
    Dim m_lngReturn As Long

    Dim m_strWhichRead As String
    Dim m_shoSkipClose As Short
    Dim m_strMotionName As String
    Dim m_strOldMotionName As String
    Dim m_shoDoingMotion As Short
    Dim m_strNewIDNumber As String
    Dim m_shoRePopDone As Short
End Class
