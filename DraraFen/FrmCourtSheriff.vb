' Declares a Windows Forms form that holds designer-created controls, including two list boxes,
' four link labels and a checkbox, alongside three OleDb data adapters and private string, Short
' and Long state fields.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmCourtSheriff
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents Label565 As System.Windows.Forms.Label
	Friend WithEvents Label562 As System.Windows.Forms.Label
	''' <summary>
	''' WithEvents lets Handles clauses on this form attach handlers to this list box, and Friend
	''' exposes it within the same assembly.
	''' </summary>
	Friend WithEvents lstLetters As System.Windows.Forms.ListBox
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Label32 As System.Windows.Forms.Label
	Friend WithEvents lstDB As System.Windows.Forms.ListBox
	Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
	Friend WithEvents chkUpLow As System.Windows.Forms.CheckBox
	Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
#End Region

	''' <summary>
	''' Each adapter is a separate field, so commands set on one leave the others unchanged.
	''' </summary>
	Private m_daDataAdapter As OleDb.OleDbDataAdapter
	Private m_daDataAdapterOnline As OleDb.OleDbDataAdapter
	Private m_daDataAdapterW As OleDb.OleDbDataAdapter

	''' <summary>
	''' Class-level Dim fields are Private; strings start as Nothing and numeric fields as 0 until
	''' assigned.
	''' </summary>
	Dim m_strWhoOpened As String
	Dim m_shoIsLocked As Short
	Dim m_shoAddressChanged As Short
	Dim m_shoIDFieldsChanged As Short
	Dim m_strNewIDNumber As String
	Dim m_shoAldenia As Short
	Dim m_strSender As String
	Dim m_strNeedZip As String
	Dim m_strZipCity As String
	Dim m_strZipState As String
	Dim m_shoSkipShutDown As Short
	Dim m_shoCanSave As Short
	Dim m_strErrorLine As String
	Dim m_strSQL As String
	Dim m_shoUseDatabase As Short
	Dim m_lngReturn As Long
	Dim m_strWhichRead As String
	Dim m_shoCancel As Short
	Dim m_shoRePopDone As Short
End Class
