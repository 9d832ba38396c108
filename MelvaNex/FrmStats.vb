' Windows Forms form marked as designer-generated, holding a component container and private
' fields for an OLE DB data adapter and SQL text.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmStats
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private m_daDataAdapter As OLEDB.OLEDBDataAdapter
    Private m_strSQL As String
    Private m_shoLinda As Short
    Private m_shoUseDatabase As Short
    Private m_strErrorLine As String
    Private m_lngReturn As Long
    Private m_strWhichRead As String

End Class
