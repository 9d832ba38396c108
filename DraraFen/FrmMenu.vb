' Declares part of a designer-generated Windows Forms form: its child controls, held WithEvents,
' and form-level fields for OLE DB data access, colors, SQL text and numeric flags that the
' class's methods share.
Imports System.ComponentModel
Imports System.Net.Security
Imports Microsoft.Win32
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Label21 As Label
    Friend WithEvents TxtCheckMemo As TextBox
    Friend WithEvents TxtCheckDate As TextBox
    Friend WithEvents DatePickerCheckDate As DateTimePicker
    Friend WithEvents LinkLabel4 As LinkLabel
    Friend WithEvents Label25 As Label
    Friend WithEvents CboDebtorNames As ComboBox
    Friend WithEvents LstDB As ListBox
    Friend WithEvents TxtCheckAccount As TextBox
    Friend WithEvents LblSaveDone As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents PanelMain1 As Panel
    Friend WithEvents LabelMain1 As Label
    Friend WithEvents PanelAllOthers As Panel
    Friend WithEvents LabelAllOthers As Label
    Friend WithEvents Label11 As Label

    ''' <summary>
    ''' Each adapter is declared but not created here, so it stays Nothing until assigned.
    ''' </summary>
    Dim m_daDataAdapter As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterW As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterOnline As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' String fields start as Nothing, not empty strings, until code assigns them.
    ''' </summary>
    Dim m_strDefaultColor As String
    Dim m_strColor As String
    Dim m_strFontColor As String
    Dim m_strColPrefix As String
    ''' <summary>
    ''' Int16 flags start at zero by language default.
    ''' </summary>
    Dim m_shoNeedOrphaned As Int16
    Dim m_strSQL As String
    Dim m_shoNewCase As Int16
    Dim m_shoDoTimer As Int16
    Dim m_strPool As String
    Dim m_strNextColCase As String
    Dim m_shoAldenia As Int16
    Dim m_shoFlash As Int16
    Dim m_shoFindCreditor As Int16
    Dim m_strWhichScreen As String
    Dim m_shoClose As Int16
    Dim m_shoUseDatabase As Int16
    Dim m_strErrorLine As String
    Dim m_strID As String
    ''' <summary>
    ''' Starts at zero until assigned.
    ''' </summary>
    Dim m_lngReturn As Long
    Dim m_shoStillHere As Int16
    Dim m_strWhichRead As String

    Dim m_shoExitPaySite As Int16

    ''' <summary>
    ''' Nothing until assigned, like the other strings.
    ''' </summary>
    Dim m_strHistoryUser As String

    ''' <summary>
    ''' Both flags start at zero.
    ''' </summary>
    Dim m_shoNoShowSQL As Int16
    Dim m_shoCheckDB As Int16

    ''' <summary>
    ''' Nothing until assigned.
    ''' </summary>
    Dim m_strNewIDNumber As String

End Class
