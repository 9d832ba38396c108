' Holds the declarations of a maintenance form in a partial class: its panels, labels, list and
' combo boxes, check boxes, link label and progress bar, plus two OLE DB data adapters and a set
' of scalar fields kept for the form's lifetime.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Data
Imports Microsoft.Office.Interop


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmMaintenance
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in the class attach with Handles clauses, and assigning a new
    ''' control to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstDB As System.Windows.Forms.ListBox
    Friend WithEvents lstEnlarge As System.Windows.Forms.ListBox
    Friend WithEvents lstWhoAssigned As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSeeSolicitations As System.Windows.Forms.CheckBox
    Friend WithEvents chkSeeJudgments As System.Windows.Forms.CheckBox
    Friend WithEvents chkSeeCollections As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblNumberDue16 As System.Windows.Forms.Label
    Friend WithEvents lstSearch_16 As System.Windows.Forms.ListBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents PanelM1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label

    ''' <summary>
    ''' Both adapters stay Nothing until assigned, so using either one first needs a check or prior
    ''' setup.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDbDataAdapter

    ''' <summary>
    ''' Short fields start at 0 and String fields at Nothing, which is what code reading them before
    ''' assignment sees.
    ''' </summary>
    Private m_shoWhereToGo As Short

    Private m_strSQL As String
    Private m_shoPopDone As Short
    Private m_shoLinda As Short
    Private m_shoEnlarge As Short
    Private m_strErrorLine As String
    Private m_shoUseDatabase As Short
    ''' <summary>
    ''' Long is 64-bit in Visual Basic, unlike the 16-bit Short fields around it.
    ''' </summary>
    Private m_lngReturn As Long
    Private m_strWhichRead As String

    Private m_shoCancel As Short
    Private m_shoNoClearSelect As Short
    Private m_shoBarMax As Short
    Private m_shoStatusBar As Short

End Class
