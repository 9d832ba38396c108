' Declares part of a Windows Forms form class marked as designer-generated: the designer's
' controls (a radio button, a panel, a link label, labels, text boxes and date-time pickers) and a
' large set of form-level fields. The controls are declared WithEvents, so methods of the class
' can attach to their events with Handles clauses. The fields belong to each form instance and
' keep their values between event handlers for as long as that form lives. String fields start as
' Nothing and numeric fields start at 0. The imports bring Crystal Reports, Word interop and OleDb
' names into scope.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports Microsoft.VisualBasic
Imports System.Data                         'so you have access to datastable
Imports System.Data.OleDb                   'so you have access to OleDbConnection

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from other code in the same assembly. WithEvents means
    ''' that assigning a new control instance to the field moves any Handles-bound handlers to the
    ''' new instance.
    ''' </summary>
    Friend WithEvents rdoAlphbyDate As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtOJCPayment As System.Windows.Forms.TextBox
    Friend WithEvents txtPaymentMemo As System.Windows.Forms.TextBox
    Friend WithEvents txtOJCDate As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtCreditorID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDepositStart As System.Windows.Forms.TextBox
    Friend WithEvents txtDepositEnd As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label

    'all declarations here

    Dim m_daDataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' A second OleDbDataAdapter alongside m_daDataAdapter. Each adapter carries its own commands,
    ''' so the two can fill or update different tables without disturbing each other.
    ''' </summary>
    Dim m_daDataAdapterW As OleDbDataAdapter
    ''' <summary>
    ''' Short is a 16-bit signed integer. Any code that tests these Short fields as flags sees 0
    ''' until something assigns them.
    ''' </summary>
    Dim m_shoLetter As Short
    Dim m_strJCPayments As String
    Dim m_strJCStatementOfAccount As String
    Dim m_strJCMonthlyStatement As String
    Dim m_strSummaryStatement As String
    Dim m_shoBeenDone As Short
    Dim m_shoStatusBar As Short
    Dim m_strSQL As String
    Dim m_strC_CreditorsIDName As String
    Dim m_strC_PrimaryLastName As String
    Dim m_strC_PrimaryFirstName As String
    Dim m_strC_PrimaryMailname As String
    Dim m_strC_PrimaryMailname2 As String
    Dim m_strC_PrimaryEmail As String
    Dim m_strC_PrimaryPhone1 As String
    Dim m_strC_PrimaryPhone2 As String
    Dim m_strC_PrimaryAddress1 As String
    Dim m_strC_PrimaryAddress2 As String
    Dim m_strC_PrimaryCity As String
    Dim m_strC_PrimaryState As String
    Dim m_strC_PrimaryZip As String
    Dim m_strCasenumber As String
    Dim m_strJC_Agreement_Name As String
    Dim m_strJD_Agreement_Name As String
    Dim m_strPNameLine1 As String
    Dim m_strPNameLine2 As String
    Dim m_strPNameLine3 As String
    Dim m_strPlain1Address As String
    Dim m_strPlain2Address As String
    Dim m_strPlain3Address As String
    Dim m_strDNameLine1 As String
    Dim m_strDNameLine2 As String
    Dim m_strDNameLine3 As String
    Dim m_strDef1Address As String
    Dim m_strDef2Address As String
    Dim m_strDef3Address As String
    Dim m_strCourt As String
    Dim m_strCounty_Prefix As String
    Dim m_strCounty_Postfix As String
    Dim m_strCounty As String
    Dim m_strCountyUpperCase As String
    Dim m_strState As String
    Dim m_strCreditorID As String
    Dim m_strReasonForClose As String
    Dim m_strPath As String
    Dim m_strCreditor As String
    Dim m_shoSendEmail As Short
    Dim m_strEmail As String
    Dim m_strOutMail As String
    Dim m_strOutEmail As String
    Dim m_strReplyTo As String
    ''' <summary>
    ''' Long is a 64-bit integer. Assigning it to an Integer-typed property is a narrowing
    ''' conversion, which compiles implicitly only with Option Strict off and throws
    ''' OverflowException if the value is outside the Integer range.
    ''' </summary>
    Dim m_lngSMPTPort As Long
    Dim m_strEmailPassword As String
    Dim m_strCompanyName As String
    Dim m_shoHasAcc As Short
    Dim m_shoSkipShutDown As Short
    Dim m_shoWhichStatement As Short
    Dim m_strGarnisheeMonthly As String
    Dim m_strJDMonthly As String
    Dim m_strHeaderName As String
    Dim m_strOldPrinter As String

    ''' <summary>
    ''' The six LHPrint strings match the six LHOriginal strings below name for name, forming two
    ''' parallel sets of the same slots.
    ''' </summary>
    Dim m_strCoNameLHPrint As String
    Dim m_strContactLHPrint As String
    Dim m_strAddress1LHPrint As String
    Dim m_strAddress2LHPrint As String
    Dim m_strPhoneLHPrint As String
    Dim m_strWebsiteLHPrint As String

    ''' <summary>
    ''' Because each of these is a separate String field, assigning the LHPrint set leaves these
    ''' values unchanged, and the reverse is also true.
    ''' </summary>
    Dim m_strCoNameLHOriginal As String
    Dim m_strContactLHOriginal As String
    Dim m_strAddress1LHOriginal As String
    Dim m_strAddress2LHOriginal As String
    Dim m_strPhoneLHOriginal As String
    Dim m_strWebsiteLHOriginal As String


    Dim m_shoSkipSub As Short
    Dim m_strErrorLine As String
    Dim m_shoUseDatabase As Short
    ''' <summary>
    ''' Like m_lngSMPTPort, this is a 64-bit Long, so it can hold values wider than an Integer.
    ''' </summary>
    Dim m_lngReturn As Long
    Dim m_strWhichRead As String
    Dim m_shoPDFPrint As Short
    Dim m_shoCancel As Short
    Dim m_shoNeedC2 As Short
    Dim m_strNewIDNumber As String
    Dim m_strAmountOwed As String
    Dim m_strCreditorNumber As String
    Dim m_shoOnShow As Short
    Dim m_strWhichID As String
    ''' <summary>
    ''' The last of the form-level fields. Like every Short here, it stays 0 for each new form
    ''' instance until code in the class sets it.
    ''' </summary>
    Dim m_shoRePopDone As Short

End Class
