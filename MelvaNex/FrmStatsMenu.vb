' Declares the designer-managed labels and the private state of a Windows Forms form, including an
' OLE DB data adapter plus short and string fields held across its methods.
Imports System.Data.OleDb
Imports System.Environment.SpecialFolder

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmStatsMenu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class take these labels' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Label12 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label

    Private m_daDataAdapter As OleDbDataAdapter

    Private m_shoWhereToGo As Short
    Private m_strSQL As String
    Private m_shoLinda As Short
    Private m_strErrorLine As String
    Private m_shoUseDatabase As Short
    Private m_strWhichRead As String

End Class
