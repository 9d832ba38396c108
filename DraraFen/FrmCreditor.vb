' Declares the state of a Windows Forms form: three OleDb data adapters, Short-typed flags and
' String fields, none with an initializer, so each starts as Nothing or zero until other code
' assigns it.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmCreditor
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods handle this label's events through Handles clauses, and assigning a
    ''' new label to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents LinkLabel1 As LinkLabel

    ''' <summary>
    ''' None of the three adapters is created here, so calling a member on one before it is assigned
    ''' throws a NullReferenceException.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    Private m_daDataAdapterM As OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDbDataAdapter
    Private m_shoWhereToGo As Short
    Private m_shoOnShow As Short
    Private m_shoCreditorChanged As Short
    Private m_shoIsLocked As Short
    Private m_strWhoOpened As String
    Private m_strSQL As String
    Private m_shoIsNew As Short
    Private m_shoMemoDateDone As Short
    Private m_shoRemarksDateDone As Short
    Private m_shoSkipClose As Short
    Private m_strNewIDNumber As String
    Private m_strCreditorLastNameChanged As String
    Private m_strCreditorFirstNameChanged As String
    Private m_strSender As String
    Private m_strZipCity As String
    Private m_strZipState As String
    Private m_strNeedZip As String
    Private m_shoAldenia As Short
    Private m_strCheckText As String
    Private m_strErrorLine As String
    Private m_shoUseDatabase As Short
    ''' <summary>
    ''' Long is a 64-bit integer in Visual Basic .NET.
    ''' </summary>
    Private m_lngReturn As Long
    Private m_strWhichRead As String
    Private m_shoCancel As Short
End Class
