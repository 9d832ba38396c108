' Holds the debtor form's shared state: four OLE DB data adapters, plus Short flags and String
' values that the form's methods read and write between calls.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDebtor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each adapter is its own OleDbDataAdapter, so each keeps its own select and update commands.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    Private m_daDataAdapterM As OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDbDataAdapter
    Private m_daDataAdapterW As OleDbDataAdapter
    ''' <summary>
    ''' These flags are Short, not Boolean, so they hold numeric codes; each starts at zero until
    ''' assigned.
    ''' </summary>
    Private m_shoWhereToGo As Short
    Private m_shoDebtorChanged As Short
    Private m_shoLetterChanged As Short
    Private m_shoIsNew As Short
    Private m_shoIsLocked As Short
    ''' <summary>
    ''' String fields start as Nothing, not an empty string, until assigned.
    ''' </summary>
    Private m_strWhoOpened As String

    Private m_strSQL As String 'statement for the database
    Private m_shoCheckFirst As Short
    Private m_strDebtorID As String
    Private m_shoSkipClose As Short
    Private m_shoSkipGarnishee As Short
    Private m_strDebtorLastNameChanged As String
    Private m_strDebtorFirstNameChanged As String
    Private m_strSender As String
    Private m_strZipCity As String
    Private m_strZipState As String
    Private m_strNeedZip As String
    Private m_shoAldenia As Short
    Private m_strCheckText As String
    Private m_strErrorLine As String
    Private m_shoUseDatabase As Short
    ''' <summary>
    ''' In Visual Basic .NET, Long is a 64-bit integer.
    ''' </summary>
    Private m_lngReturn As Long
    Private m_strWhichRead As String
End Class
