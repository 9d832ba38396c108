' Declares the state of a Windows Forms import window: combo boxes, labels and a timer held
' WithEvents so Handles clauses can bind their events, plus an OLE DB data adapter and string and
' numeric fields kept at form level.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Data.OleDb
Imports MelvaNex.NewMDIParent
Imports MelvaNex.ModFunctions
Imports MelvaNex.ModDatabase

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmImport
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents, assigning a new control to one of them moves any Handles-bound
    ''' handlers to that control.
    ''' </summary>
    Friend WithEvents cboDebtPool As ComboBox
    Friend WithEvents cboCollectionType As ComboBox
    Friend WithEvents Label162 As Label
    Friend WithEvents Label160 As Label
    Friend WithEvents cboField91 As ComboBox
    Friend WithEvents Label601 As Label
    Friend WithEvents cboSubStatusC As ComboBox
    Friend WithEvents cboSubStatusJ As ComboBox
    Friend WithEvents cboSubStatusS As ComboBox
    Friend WithEvents TimerStillHere As Timer

    ''' <summary>
    ''' Stays Nothing until assigned, so code that uses it must set it first.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter

    Private m_strCasePrefix1 As String
    Private m_strSQL As String
    Private m_strNewIDNumber As String
    Private m_strNextColCase As String
    Private m_strCasePrefix As String
    Private m_strAccountNumber As String
    Private m_strErrorLine As String

    Private m_shoUseDatabase As Short
    Private m_lngReturn As Long              'The Generic return Variable
    Private m_strWhichRead As String

    Private m_strSQLW As String

End Class
