' Declares the form's control fields for payment rows 30 to 34, plus several delete checkboxes and
' owed-amount labels, and holds no logic of its own. Each row repeats the same set of controls
' (fees, court costs, rebate, payment, rate-change checkbox, APR, and interest and total labels),
' told apart only by the numeric suffix, so any code that finds a row's controls by number relies
' on these suffixes matching. WithEvents lets handler methods elsewhere in the class attach
' through Handles clauses.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Word = Microsoft.Office.Interop.Word
Partial Public Class FrmPayments
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any
    ''' Handles-declared handlers to the new instance, and the old control no longer raises them.
    ''' </summary>
    Friend WithEvents txtCourtCosts34 As TextBox
    Friend WithEvents txtCreditorFees34 As TextBox
    Friend WithEvents txtRebate34 As TextBox
    Friend WithEvents txtPayment34 As TextBox
    ''' <summary>
    ''' This label and the other labels here are Public, unlike the Friend text boxes and
    ''' checkboxes, so code outside the assembly can reach them.
    ''' </summary>
    Public WithEvents lblInterestSince34 As Label
    Friend WithEvents chkChangeRate34 As CheckBox
    Friend WithEvents txtAPR34 As TextBox
    Public WithEvents lblTotalIntPrin34 As Label
    Friend WithEvents txtRecoveryFees33 As TextBox
    Friend WithEvents txtDate33 As TextBox
    Friend WithEvents txtCourtCosts33 As TextBox
    Friend WithEvents txtCreditorFees33 As TextBox
    Friend WithEvents txtRebate33 As TextBox
    Friend WithEvents txtPayment33 As TextBox
    Public WithEvents lblInterestSince33 As Label
    Friend WithEvents chkChangeRate33 As CheckBox
    Friend WithEvents txtAPR33 As TextBox
    Public WithEvents lblTotalIntPrin33 As Label
    Friend WithEvents txtRecoveryFees32 As TextBox
    Friend WithEvents txtDate32 As TextBox
    Friend WithEvents txtCourtCosts32 As TextBox
    Friend WithEvents txtCreditorFees32 As TextBox
    Friend WithEvents txtRebate32 As TextBox
    Friend WithEvents txtPayment32 As TextBox
    Public WithEvents lblInterestSince32 As Label
    Friend WithEvents chkChangeRate32 As CheckBox
    Friend WithEvents txtAPR32 As TextBox
    Public WithEvents lblTotalIntPrin32 As Label
    Friend WithEvents txtRecoveryFees31 As TextBox
    Friend WithEvents txtDate31 As TextBox
    Friend WithEvents txtCourtCosts31 As TextBox
    Friend WithEvents txtCreditorFees31 As TextBox
    Friend WithEvents txtRebate31 As TextBox
    Friend WithEvents txtPayment31 As TextBox
    Public WithEvents lblInterestSince31 As Label
    Friend WithEvents chkChangeRate31 As CheckBox
    Friend WithEvents txtAPR31 As TextBox
    Public WithEvents lblTotalIntPrin31 As Label
    Public WithEvents Label24 As Label
    Public WithEvents lblOwedCourtCosts2 As Label
    Public WithEvents lblOwedCreditorFees2 As Label
    ''' <summary>
    ''' The delete checkboxes are not declared in numeric order; declaration order carries no
    ''' meaning here, and only the suffix identifies each one.
    ''' </summary>
    Friend WithEvents chkDelete23 As CheckBox
    Public WithEvents lblOwedRecoveryFees2 As Label
    Friend WithEvents chkDelete24 As CheckBox
    Friend WithEvents chkDelete25 As CheckBox
    Friend WithEvents chkDelete26 As CheckBox
    Friend WithEvents chkDelete27 As CheckBox
    Friend WithEvents chkDelete28 As CheckBox
    Friend WithEvents chkDelete29 As CheckBox
    Friend WithEvents chkDelete30 As CheckBox
    Friend WithEvents chkDelete22 As CheckBox
    Public WithEvents Label28 As Label
    Friend WithEvents chkDelete21 As CheckBox
    Friend WithEvents txtRecoveryFees30 As TextBox
    Friend WithEvents txtDate30 As TextBox
    Friend WithEvents txtCourtCosts30 As TextBox

End Class
