Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdNonSchDocsPath As System.Windows.Forms.Button
    Friend WithEvents cmdAttDocsPath As System.Windows.Forms.Button
    Friend WithEvents chkExportSearchesGen As System.Windows.Forms.CheckBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabUserDefined4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents cmdNewMotionTypes As System.Windows.Forms.Button
    Friend WithEvents txtMotionName As System.Windows.Forms.TextBox
    Public WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents lstMotionTypes As System.Windows.Forms.ListBox
    Friend WithEvents txtMotionDateName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMotionDateName5 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtMotionDateName4 As System.Windows.Forms.TextBox
    Public WithEvents cmdSaveMotionTypes As System.Windows.Forms.Button
    Friend WithEvents txtMotionDateName3 As System.Windows.Forms.TextBox
    Public WithEvents cmdDeleteMotionTypes As System.Windows.Forms.Button
    Friend WithEvents txtMotionDateName2 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtMotionTypesRI As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtMotionShortName As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label402 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LstDB As ListBox
End Class
