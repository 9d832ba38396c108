Partial Class FrmWIP
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstSearch_13 As System.Windows.Forms.ListBox
    Friend WithEvents lstSearch_01 As System.Windows.Forms.ListBox
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents lblWIPHeader As System.Windows.Forms.Label
    Public WithEvents Line6 As System.Windows.Forms.Label
    Public WithEvents Line5 As System.Windows.Forms.Label
    Public WithEvents Line4 As System.Windows.Forms.Label
    Public WithEvents Line3 As System.Windows.Forms.Label
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents chkSeeIndy As System.Windows.Forms.CheckBox
    Friend WithEvents chkDefault As System.Windows.Forms.CheckBox
    Public WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents chkAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstDB As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstEnlarge As System.Windows.Forms.ListBox
    Public WithEvents cmdEnlarge1 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge2 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge3 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge9 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge10 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge11 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge12 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge13 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge14 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge15 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge8 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge7 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge6 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge5 As System.Windows.Forms.Button
    Public WithEvents cmdEnlarge4 As System.Windows.Forms.Button
    Public WithEvents cmdNotEnlarged As System.Windows.Forms.Button
    Friend WithEvents pnlWhichOne As System.Windows.Forms.Panel
    Friend WithEvents Label402 As System.Windows.Forms.Label
    Friend WithEvents lstDebtorMainList As System.Windows.Forms.ListBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents lstWhoAssigned As System.Windows.Forms.ComboBox
    Public WithEvents Label15 As Label
End Class
