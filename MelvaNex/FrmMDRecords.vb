' Declares the fields of a Windows Forms form: six text boxes, a search button and a label, plus
' an OLE DB data adapter and several Short, String and Long fields kept at form level.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMDRecords
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods subscribe to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents txtLienDate As TextBox
    Friend WithEvents txtAwardAmount As TextBox
    Friend WithEvents txtAwardDate As TextBox
    Friend WithEvents txtAutoNumber As TextBox
    Friend WithEvents txtRenewalLienDate As TextBox
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents cmdSearch As Button
    Friend WithEvents Label1 As Label

    ''' <summary>
    ''' This adapter works through an OLE DB provider, not the imported SqlClient types.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    Private m_shoLinda As Short
    Private m_strDatabase As String
    Private m_shoFieldsChanged As Short
    Private m_shoProcess As Short
    Private m_shoDatabase As Short
    Private m_strSQL As String
    Private m_shoDone As Short
    Private m_strErrorLine As String
    Private m_lngReturn As Long
    Private m_strWhichRead As String
    Private m_shoUseDatabase As Short
End Class
