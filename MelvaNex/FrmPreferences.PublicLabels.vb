' Declares eleven public Label fields and one TextBox field on the preferences form, each
' WithEvents so that Handles clauses can bind to its events.
Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigning a new control to a WithEvents field moves any Handles-bound handlers from the old
    ''' control to the new one.
    ''' </summary>
    Public WithEvents Label430 As System.Windows.Forms.Label
    Public WithEvents Label421 As System.Windows.Forms.Label
    Public WithEvents Label419 As System.Windows.Forms.Label
    Public WithEvents Label412 As System.Windows.Forms.Label
    Public WithEvents Label148 As System.Windows.Forms.Label
    Public WithEvents Label415 As System.Windows.Forms.Label
    Public WithEvents Label328 As System.Windows.Forms.Label
    Public WithEvents Label280 As System.Windows.Forms.Label
    Public WithEvents Label279 As System.Windows.Forms.Label
    Public WithEvents Label260 As System.Windows.Forms.Label
    Public WithEvents Label144 As System.Windows.Forms.Label
    Public WithEvents txtStatusName5 As System.Windows.Forms.TextBox
End Class
