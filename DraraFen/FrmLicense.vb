' Holds the controls and per-instance database state for a license form. It sets up one OLE DB
' connection to a main database, built by joining a connection string, a path and a password, plus
' connections to several other data sources. Each of these except one is paired with a command
' object whose text starts empty. All of them are created with the form instance, and none is
' opened here. Dispose releases the designer component container and then hands off to the base
' Form.
Imports System.DateTime
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLicense
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure base Form disposal runs even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose call, where disposing is True.
            ' The Nothing check covers a form to which no components were added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblQuarterlyLabel As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents lstDB As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' The connection string is a plain concatenation of three values, so the password text sits
    ''' directly after the path.
    ''' </summary>
    Dim m_Connection As New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Dim m_Connection4 As New OleDb.OleDbConnection(p_strOnlinePath4)
    ''' <summary>
    ''' The DB1 through DB5 connections use entries 1 to 5 of p_strOnlinePathDB, and no connection
    ''' here uses entry 0.
    ''' </summary>
    Dim m_ConnectionDB1 As New OleDb.OleDbConnection(p_strOnlinePathDB(1))
    Dim m_ConnectionDB2 As New OleDb.OleDbConnection(p_strOnlinePathDB(2))
    Dim m_ConnectionDB3 As New OleDb.OleDbConnection(p_strOnlinePathDB(3))
    Dim m_ConnectionDB4 As New OleDb.OleDbConnection(p_strOnlinePathDB(4))
    Dim m_ConnectionDB5 As New OleDb.OleDbConnection(p_strOnlinePathDB(5))
    ''' <summary>
    ''' Unlike the other connections, m_ConnectionW has no paired command among these fields.
    ''' </summary>
    Dim m_ConnectionW As New OleDb.OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' Each command starts with empty text bound to its connection, so CommandText must be set
    ''' before executing it.
    ''' </summary>
    Dim m_command As New OleDb.OleDbCommand("", m_Connection)
    Dim m_command4 As New OleDb.OleDbCommand("", m_Connection4)
    Dim m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)

    Dim m_daDataAdapter As OleDb.OleDbDataAdapter
    Dim m_daDataAdapter_Company As OleDb.OleDbDataAdapter
    Dim m_recSelect As New DataTable
    Dim m_recSelect1 As New DataTable
    Dim m_recSelect_Company As New DataTable
    Dim m_cbCommandBuilder_Company As OleDb.OleDbCommandBuilder
    Dim m_cbCommandBuilder_CompanyBK As OleDb.OleDbCommandBuilder

    Dim m_shoConnectionOpen As Short
    Dim m_shoNoConnection As String
    Dim m_shoSkipClose As Short

    Dim m_strCompanyName As String
    Dim m_strCompanyContact As String
    Dim m_strCompanyAddress1 As String
    Dim m_strCompanyAddress2 As String
    Dim m_strCompanyPhone As String
    Dim m_strCompanyEmail As String
    Dim m_strCompanyPhone1 As String
    Dim m_strAffiliation As String
    Dim m_strComputerName As String
    Dim m_shoInvalidCode As Short
    Dim m_strSQL As String
    Dim m_shoIs5 As Short
    Dim m_shoWhereToGo As Short
    Dim m_strOnlineID As String
    Dim m_shoLinda As Short
    Dim m_decBalanceSearch As Decimal
    Dim m_strErrorLine As String
    ''' <summary>
    ''' An upper bound of 5 gives six elements, indices 0 through 5.
    ''' </summary>
    Dim m_shoUseLO(5) As Short
    Dim m_shoUseDatabase As Short
    Dim m_lngReturn As Long
    Dim m_strWhichRead As String
    Dim m_shoCancel As Short

    ''' <summary>
    ''' The field initializers above run before this body, so all connections and commands exist
    ''' before the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
