Partial Class FrmAccount
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtMergeGarnID211 As System.Windows.Forms.TextBox
    Friend WithEvents TabScheduledMailMerge2 As System.Windows.Forms.TabPage

    Friend WithEvents txtMergeGarnID252 As System.Windows.Forms.TextBox
    Friend WithEvents txtMergeGarnID242 As System.Windows.Forms.TextBox
    Friend WithEvents txtMergeGarnID232 As System.Windows.Forms.TextBox
    Friend WithEvents txtMergeGarnID222 As System.Windows.Forms.TextBox
    Friend WithEvents txtMergeGarnID212 As System.Windows.Forms.TextBox
    Friend WithEvents Label574 As System.Windows.Forms.Label
    Friend WithEvents cboMergeGarnName252 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMergeGarnName242 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMergeGarnName232 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMergeGarnName222 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMergeGarnName212 As System.Windows.Forms.ComboBox
    Friend WithEvents Label600 As System.Windows.Forms.Label
    Friend WithEvents lblMailMerge122 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge122 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge122 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMailMerge162 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge162 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge162 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMailMerge202 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge202 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge202 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMailMerge192 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge192 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge192 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMailMerge182 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge182 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge182 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMailMerge172 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge172 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge172 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMailMerge252 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge252 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge252 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMailMerge242 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge242 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge242 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMailMerge232 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge232 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge232 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMailMerge222 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge222 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge222 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblMailMerge212 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDateMerge212 As System.Windows.Forms.TextBox
    Friend WithEvents PickDateMerge212 As System.Windows.Forms.DateTimePicker
End Class
