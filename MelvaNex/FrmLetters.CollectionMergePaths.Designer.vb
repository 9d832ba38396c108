Partial Class FrmLetters
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdCBrowse14 As Button
    Friend WithEvents lnkCMergeLink12 As LinkLabel
    Public WithEvents cmdCBrowse12 As Button
    Friend WithEvents lnkCMergeLink11 As LinkLabel
    Public WithEvents cmdCBrowse11 As Button
    Friend WithEvents lnkCMergeLink10 As LinkLabel
    Public WithEvents cmdCBrowse10 As Button
    Friend WithEvents lnkCMergeLink09 As LinkLabel
    Public WithEvents cmdCBrowse09 As Button
    Friend WithEvents lnkCMergeLink08 As LinkLabel
    Public WithEvents cmdCBrowse08 As Button
    Friend WithEvents lnkCMergeLink07 As LinkLabel
    Public WithEvents cmdCBrowse07 As Button
    Friend WithEvents lnkCMergeLink06 As LinkLabel
    Public WithEvents cmdCBrowse06 As Button
    Friend WithEvents lnkCMergeLink05 As LinkLabel
    Public WithEvents cmdCBrowse05 As Button
    Friend WithEvents lnkCMergeLink04 As LinkLabel
    Public WithEvents cmdCBrowse04 As Button
    Friend WithEvents lnkCMergeLink03 As LinkLabel
    Public WithEvents cmdCBrowse03 As Button
    Friend WithEvents lnkCMergeLink02 As LinkLabel
    Public WithEvents cmdCBrowse02 As Button
    Public WithEvents txtCMailMergePath14 As TextBox
    Public WithEvents txtCMailMerge14 As TextBox
    Public WithEvents Label452 As Label
    Public WithEvents txtCMailMergePath13 As TextBox
    Public WithEvents txtCMailMergePath12 As TextBox
    Public WithEvents txtCMailMergePath11 As TextBox
    Public WithEvents txtCMailMergePath10 As TextBox
    Public WithEvents txtCMailMergePath09 As TextBox
    Public WithEvents txtCMailMergePath08 As TextBox
    Public WithEvents txtCMailMergePath07 As TextBox
    Public WithEvents txtCMailMergePath06 As TextBox
    Public WithEvents txtCMailMergePath05 As TextBox
    Public WithEvents txtCMailMergePath04 As TextBox
    Public WithEvents txtCMailMergePath03 As TextBox
    Public WithEvents txtCMailMergePath02 As TextBox
    Friend WithEvents lnkCMergeLink01 As LinkLabel
    Public WithEvents txtCMailMergePath01 As TextBox
    Public WithEvents cmdCBrowse01 As Button
    Public WithEvents txtCMailMerge13 As TextBox
    Public WithEvents Label433 As Label
End Class
