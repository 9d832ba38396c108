' Declares the controls and class-level fields of a Windows Forms form, covering fifteen numbered
' pairs of DOB and SSN check boxes, a group box with two more check boxes, panels, labels, a link
' label and a progress bar. It also holds OleDb data adapters, a SQL string and several Short and
' String fields. Nothing in this part of the class reads or writes them.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop.Word
Imports System.Data


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmWIP
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each index from 1 to 15 has one DOB and one SSN check box. WithEvents lets any Handles
    ''' clause in the class bind to these controls, and assigning a new control to a field moves
    ''' those handlers to it. The types are fully qualified, so no short name can resolve to a
    ''' same-named type from the imported Word or data namespaces.
    ''' </summary>
    Friend WithEvents chkNeedSSN1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedDOB15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeedSSN15 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSeeJudgments As System.Windows.Forms.CheckBox
    Friend WithEvents chkSeeCollections As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents PanelM1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label

    ''' <summary>
    ''' A Dim at class level is Private, so only code inside FrmWIP can reach these fields.
    ''' </summary>
    Dim m_daDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Dim m_daDataAdapterOnline As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Short fields hold -32768 to 32767, so a value outside that range fails when assigned.
    ''' </summary>
    Dim m_shoWhereToGo As Short
    Dim m_strSQL As String
    Dim m_shoPopDone As Short
    Dim m_shoLinda As Short
    Dim m_shoUseDatabase As Short
    Dim m_strErrorLine As String
    ''' <summary>
    ''' Long is 64-bit in VB.NET, not 32-bit as in older Visual Basic.
    ''' </summary>
    Dim m_lngReturn As Long
    Dim m_strWhichRead As String
    Dim m_shoCancel As Short
    Dim m_shoBarMax As Short
    Dim m_shoStatusBar As Short


End Class
