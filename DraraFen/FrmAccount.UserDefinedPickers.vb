' Keeps the account form's text boxes in step with its date pickers, and moves focus to note boxes
' when certain tabs are clicked. Each picker copies its date into a paired text box, but only
' while that box is enabled and the shared m_shoOnShow is 0. The OJC picker also resets its
' minimum from today's date. Two flags limit the note focus on tabs 1 and 2 to their first click.
Imports System.Windows.Forms

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 after the notes box on tab 1 (tab 2 for the second flag) first gets focus; while
    ''' nonzero, that tab is not refocused.
    ''' </summary>
    Dim m_shoNoteDone1 As Short
    Dim m_shoNoteDone2 As Short
#Region "DatePicker1"
    Private Sub PickerDefined27_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PickerDefined27.ValueChanged
        Dim datcalendardate As Date

        If txtUserDefined27.Enabled = True Then
            ' The value goes to a string, back to a Date by late-bound conversion, then into Text
            ' as a string again.
            datcalendardate = sender.Value.ToString
            If m_shoOnShow = 0 Then
                txtUserDefined27.Text = datcalendardate
            End If
        End If
    End Sub
#End Region


#Region "DatePicker2"
    Private Sub PickerDefined28_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PickerDefined28.ValueChanged
        Dim datcalendardate As Date

        If txtUserDefined28.Enabled = True Then

            datcalendardate = sender.Value.ToString

            If m_shoOnShow = 0 Then
                txtUserDefined28.Text = datcalendardate
            End If
        End If
    End Sub
#End Region

#Region "DatePicker3"
    Private Sub PickerDefined29_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PickerDefined29.ValueChanged
        Dim datcalendardate As Date

        If txtUserDefined29.Enabled = True Then

            datcalendardate = sender.Value.ToString

            If m_shoOnShow = 0 Then
                txtUserDefined29.Text = datcalendardate
            End If
        End If
    End Sub
#End Region

#Region "DatePicker4"
    Private Sub PickerDefined30_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PickerDefined30.ValueChanged
        Dim datcalendardate As Date

        If txtUserDefined30.Enabled = True Then

            datcalendardate = sender.Value.ToString

            If m_shoOnShow = 0 Then
                txtUserDefined30.Text = datcalendardate
            End If
        End If
    End Sub
#End Region

#Region "DatePicker5"
    Private Sub DateTimePicker11_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker11.ValueChanged
        Dim datcalendardate As Date
        Dim dtmMinDate As Date

        If txtOJCDate.Enabled = True Then
            ' m_shoMin counts days, so a value of 3 makes three days after today the earliest
            ' allowed date.
            dtmMinDate = Today.AddDays(m_shoMin)
            datcalendardate = sender.Value.ToString

            If m_shoOnShow = 0 Then
                DateTimePicker11.MinDate = dtmMinDate
                DateTimePicker11.Value = dtmMinDate
                ' Text gets the date read before the picker was reset to its minimum.
                txtOJCDate.Text = datcalendardate
            End If
        End If
    End Sub
#End Region

    Private Sub TbcMain_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbcMain.Click
        Select Case TbcMain.SelectedIndex
            Case 1
                If m_shoNoteDone1 = 0 Then
                    txtNewNotes1.Focus()
                    m_shoNoteDone1 = 1
                End If
            Case 2
                If m_shoNoteDone2 = 0 Then
                    txtNewNotes2.Focus()
                    m_shoNoteDone2 = 1
                End If
            ' Tab 7 has no flag, so its notes box gets focus on every click.
            Case 7
                txtNewNotes.Focus()
        End Select
    End Sub

End Class
