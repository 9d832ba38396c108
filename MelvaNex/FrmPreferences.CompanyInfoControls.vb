' Declares the preferences form's company-details controls as public WithEvents fields: a header,
' a save button, text boxes for company name, contact, addresses, phones, fax, email, web site,
' affiliation and computer name, and their labels; each field is Nothing until assigned, and
' WithEvents lets any method with a Handles clause on a field receive that control's events.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    Public WithEvents lblPreferencesMainHeader As System.Windows.Forms.Label
    ''' <summary>
    ''' Reassigning this WithEvents field to another Button moves any Handles-clause handlers to the
    ''' new instance and detaches them from the old one.
    ''' </summary>
    Public WithEvents CmdSave As System.Windows.Forms.Button
    Public WithEvents Label294 As System.Windows.Forms.Label
    Public WithEvents Label293 As System.Windows.Forms.Label
    Public WithEvents Label265 As System.Windows.Forms.Label
    ''' <summary>
    ''' Public, so any code holding the form can read or overwrite these text boxes, not only the
    ''' form's own methods.
    ''' </summary>
    Public WithEvents txtComputerName As System.Windows.Forms.TextBox
    Public WithEvents Label264 As System.Windows.Forms.Label
    Public WithEvents txtAffiliation As System.Windows.Forms.TextBox
    Public WithEvents Label263 As System.Windows.Forms.Label
    Public WithEvents lblCompanyHeader As System.Windows.Forms.Label
    Public WithEvents Label164 As System.Windows.Forms.Label
    Public WithEvents txtCompanyWebSite As System.Windows.Forms.TextBox
    Public WithEvents txtCompanyAddress2 As System.Windows.Forms.TextBox
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents txtCompanyFax As System.Windows.Forms.TextBox
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents txtCompanyPhone2 As System.Windows.Forms.TextBox
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents txtCompanyPhone1 As System.Windows.Forms.TextBox
    Public WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' Line5 through Line8 are declared as Label.
    ''' </summary>
    Public WithEvents Line5 As System.Windows.Forms.Label
    Public WithEvents txtCompanyAddress1 As System.Windows.Forms.TextBox
    Public WithEvents Line6 As System.Windows.Forms.Label
    Public WithEvents txtCompanyContact As System.Windows.Forms.TextBox
    Public WithEvents Line7 As System.Windows.Forms.Label
    Public WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Public WithEvents Line8 As System.Windows.Forms.Label
    Public WithEvents txtCompanyEmail As System.Windows.Forms.TextBox
End Class
