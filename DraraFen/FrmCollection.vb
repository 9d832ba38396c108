' Declares the FrmCollection form's design-time fields: its component container, the controls it
' exposes with WithEvents, two OLE DB data adapters, and private values shared by the class's
' members. No code runs here, so each field keeps its language default until other code assigns
' it.
Imports DraraFen.UtilityModule
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents keeps any Handles clause bound to the field, so assigning a new control here
    ''' detaches handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Panel7 As Panel
    Friend WithEvents rdoSolicitations As RadioButton
    Friend WithEvents rdoJudgments As RadioButton
    Friend WithEvents rdoCollections As RadioButton
    Friend WithEvents rdoAllStatus As RadioButton
    Friend WithEvents cmdResetList2 As Button
    Friend WithEvents cmdResetList3 As Button
    Friend WithEvents txtIdNumber As TextBox
    Friend WithEvents cboSubStatusS As ComboBox
    Friend WithEvents cboSubStatusC As ComboBox
    Friend WithEvents cboSubStatusJ As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CheckedListBox1 As CheckedListBox
    Friend WithEvents Label7 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents rdoSpread As RadioButton
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtLastWorkedNum As TextBox
    Friend WithEvents txtLastPayNum As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents lstTempContractsOut As ListBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents ChkSkipC1 As CheckBox
    Friend WithEvents ChkSkipC6 As CheckBox
    Friend WithEvents ChkSkipC5 As CheckBox
    Friend WithEvents ChkSkipC4 As CheckBox
    Friend WithEvents ChkSkipC3 As CheckBox
    Friend WithEvents ChkSkipC9 As CheckBox
    Friend WithEvents ChkSkipC8 As CheckBox
    Friend WithEvents ChkSkipC7 As CheckBox
    Friend WithEvents ChkSkipC2 As CheckBox

    ''' <summary>
    ''' Each adapter keeps its own commands; both start as Nothing and must be created before any
    ''' Fill or Update.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDbDataAdapter

    ''' <summary>
    ''' Short fields hold -32768 to 32767 and start at 0.
    ''' </summary>
    Private m_shoHandler1 As Short
    Private m_shoWhereToGo As Short
    Private m_strSQL As String
    ''' <summary>
    ''' A VB Long is 64-bit.
    ''' </summary>
    Private m_lngVerifyDays As Long
    ''' <summary>
    ''' Unset DateTime fields equal DateTime.MinValue.
    ''' </summary>
    Private m_dteExpiringSOL As DateTime
    Private m_dteExpiringAgreement As DateTime
    Private m_shoStatusBar As Short
    Private m_shoStatusBar2 As Short
    Private m_shoLinda As Short
    Private m_shoSkipShutDown As Short
    ''' <summary>
    ''' String fields start as Nothing, so reading members such as Length before assignment throws.
    ''' </summary>
    Private m_strErrorLine As String
    Private m_shoUseDatabase As Short

    Private m_lngReturn As Long
    Private m_strWhichRead As String
    Private m_shoCancel As Short

End Class
