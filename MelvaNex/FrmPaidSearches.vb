' Declares the form's controls as Friend WithEvents fields, so any handler with a Handles clause
' on them attaches when the field is assigned, and keeps two OleDb data adapters plus private
' string, numeric and date fields as state shared across the form's members.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPaidSearches
    Inherits System.Windows.Forms.Form

    Friend WithEvents rdoTypePOE As RadioButton
    Friend WithEvents Label19 As Label
    Friend WithEvents txtMinNumber As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents cmdFinalizeLocate As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents lblPanelLabel As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents txtRemarks As RichTextBox
    Friend WithEvents chkNeedAddress As CheckBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label35 As Label
    Friend WithEvents lstWaterfallNames As ListBox
    Friend WithEvents cboPOELocatePullDown As ComboBox
    Friend WithEvents lstWaterfallIDs As ListBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents txtBalanceDue As TextBox

    ''' <summary>
    ''' Two separate OleDbDataAdapter references, each Nothing until assigned.
    ''' </summary>
    Private m_daDataAdapter As OleDb.OleDbDataAdapter
    Private m_daDataAdapterW As OleDb.OleDbDataAdapter

#Region "Variables"
    ''' <summary>
    ''' In VB.NET one As clause applies to every name in the list, so all three are String.
    ''' </summary>
    Private m_strSQL, m_strNewIDNumber, m_strErrorLine As String
    ''' <summary>
    ''' Short is 16-bit, holding -32768 to 32767, and starts at 0.
    ''' </summary>
    Private m_shoUseDatabase As Short
    ''' <summary>
    ''' Long is 64-bit in VB.NET.
    ''' </summary>
    Private m_lngReturn As Long
    Private m_strWhichRead As String
    Private m_shoListMoveGood As Short
    Private m_strOldLocateName As String
    Private m_shoLocateChanged As Short

    Private m_strRecordID As String
    Private m_shoAvailableIndex As Short
    ''' <summary>
    ''' Date fields start at Date.MinValue until assigned.
    ''' </summary>
    Private m_dteNextSearchDate As Date
    Private m_dteLocateExpireDate As Date

    Private m_shoNoRePop As Short
    Private m_strCounter As String
#End Region
End Class
