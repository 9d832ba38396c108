' Keeps a set of paired date pickers and print-date text boxes in step on the account form; each
' picker has its own ValueChanged handler that writes only to the text box with the same numeric
' suffix. Each handler runs only while its text box is enabled and m_shoOnShow is 0. It computes a
' floor date of today plus m_shoMin days, makes that floor the picker's minimum, resets the picker
' to it, and copies the date the user picked into the text box. The handlers share only m_shoMin
' and m_shoOnShow, and they run independently of one another.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

#Region "Merge buttons "
    ''' <summary>
    ''' The Handles clause ties this method to one picker, and sender is typed Object, so Value and
    ''' MinDate are resolved late at run time, which needs Option Strict Off.
    ''' </summary>
    Private Sub PickDateMerge101_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge101.ValueChanged
        ' The gate is the text box's Enabled flag, not the picker's, so a disabled text box keeps
        ' its text while its picker can still change.
        If txtPrintDateMerge101.Enabled = False Then Return
        ' The floor is recomputed on every change, so it follows the clock if the form stays open
        ' past midnight; with m_shoMin = 3 the floor is three days after today at midnight,
        ' because Today carries no time of day.
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        ' On a single-line If the colons keep all three statements under the condition, so a
        ' nonzero m_shoOnShow skips the minimum, the reset and the text update together. Setting
        ' Value to a different date raises ValueChanged again: the nested call writes the floor to
        ' the text box, and when it returns this call overwrites the text with d, the date the
        ' user chose.
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge101.Text = d
    End Sub
    ''' <summary>
    ''' Same steps as the 101 handler, bound to picker 111 and text box 111; a copied handler must
    ''' change the Handles target and the text box name together, or two pickers end up writing to
    ''' one box.
    ''' </summary>
    Private Sub PickDateMerge111_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge111.ValueChanged
        ' An early Return leaves both the picker and its text untouched, so the picker keeps
        ' whatever date the user set.
        If txtPrintDateMerge111.Enabled = False Then Return
        ' d is taken before the picker is reset, so it holds the chosen date and not the floor
        ' that is written into the picker just after.
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        ' Because the text is written last, it shows the user's pick even when that pick lies
        ' before the new floor.
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge111.Text = d
    End Sub
    Private Sub PickDateMerge121_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge121.ValueChanged
        If txtPrintDateMerge121.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge121.Text = d
    End Sub
    Private Sub PickDateMerge131_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge131.ValueChanged
        If txtPrintDateMerge131.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge131.Text = d
    End Sub
    Private Sub PickDateMerge141_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge141.ValueChanged
        If txtPrintDateMerge141.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge141.Text = d
    End Sub
    Private Sub PickDateMerge151_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge151.ValueChanged
        If txtPrintDateMerge151.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge151.Text = d
    End Sub
    ''' <summary>
    ''' Picker 161 follows the same rule; its text box gets the date converted to text under the
    ''' current culture, with no time shown when the time part is midnight.
    ''' </summary>
    Private Sub PickDateMerge161_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge161.ValueChanged
        If txtPrintDateMerge161.Enabled = False Then Return
        ' Round-tripping Value through ToString and back to Date uses the current culture both
        ' ways, so the stored date is the picker's value to the second.
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge161.Text = d
    End Sub
    Private Sub PickDateMerge171_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge171.ValueChanged
        If txtPrintDateMerge171.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge171.Text = d
    End Sub
    Private Sub PickDateMerge181_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge181.ValueChanged
        If txtPrintDateMerge181.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge181.Text = d
    End Sub
    Private Sub PickDateMerge191_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge191.ValueChanged
        If txtPrintDateMerge191.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge191.Text = d
    End Sub
    ''' <summary>
    ''' Handler for picker 201; like the others, once m_shoOnShow is nonzero a change in the picker
    ''' leaves its text box as it was.
    ''' </summary>
    Private Sub PickDateMerge201_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge201.ValueChanged
        If txtPrintDateMerge201.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge201.Text = d
    End Sub
    Private Sub PickDateMerge211_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge211.ValueChanged
        If txtPrintDateMerge211.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge211.Text = d
    End Sub
    Private Sub PickDateMerge221_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge221.ValueChanged
        If txtPrintDateMerge221.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge221.Text = d
    End Sub
    Private Sub PickDateMerge231_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge231.ValueChanged
        If txtPrintDateMerge231.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge231.Text = d
    End Sub
    ''' <summary>
    ''' Picker 241 keeps the same pairing rule and the same order of steps as the handlers above it.
    ''' </summary>
    Private Sub PickDateMerge241_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge241.ValueChanged
        If txtPrintDateMerge241.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge241.Text = d
    End Sub
    Private Sub PickDateMerge251_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge251.ValueChanged
        If txtPrintDateMerge251.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge251.Text = d
    End Sub

    ''' <summary>
    ''' Handlers for the pickers ending in 2 follow the same steps as the group ending in 1, each
    ''' bound to the text box with the same three digits.
    ''' </summary>
    Private Sub PickDateMerge012_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge012.ValueChanged
        If txtPrintDateMerge012.Enabled = False Then Return
        ' m_shoMin may be negative, which puts the floor in the past; for example -2 allows two
        ' days before today.
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        ' MinDate is set before Value, so assigning the floor never falls below the picker's
        ' minimum.
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge012.Text = d
    End Sub
    Private Sub PickDateMerge022_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge022.ValueChanged
        If txtPrintDateMerge022.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge022.Text = d
    End Sub
    Private Sub PickDateMerge032_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge032.ValueChanged
        If txtPrintDateMerge032.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge032.Text = d
    End Sub
    Private Sub PickDateMerge042_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge042.ValueChanged
        If txtPrintDateMerge042.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge042.Text = d
    End Sub
    Private Sub PickDateMerge052_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge052.ValueChanged
        If txtPrintDateMerge052.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge052.Text = d
    End Sub
    ''' <summary>
    ''' Picker 062 writes only to text box 062; the pairs do not share any other state.
    ''' </summary>
    Private Sub PickDateMerge062_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge062.ValueChanged
        If txtPrintDateMerge062.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge062.Text = d
    End Sub
    Private Sub PickDateMerge072_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge072.ValueChanged
        If txtPrintDateMerge072.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge072.Text = d
    End Sub
    Private Sub PickDateMerge082_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge082.ValueChanged
        If txtPrintDateMerge082.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge082.Text = d
    End Sub
    Private Sub PickDateMerge092_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge092.ValueChanged
        If txtPrintDateMerge092.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge092.Text = d
    End Sub
    ''' <summary>
    ''' For picker 102 the nested event runs only when the reset changes the value; if the user
    ''' picked the floor itself, the handler runs once.
    ''' </summary>
    Private Sub PickDateMerge102_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge102.ValueChanged
        If txtPrintDateMerge102.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge102.Text = d
    End Sub
    Private Sub PickDateMerge112_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge112.ValueChanged
        If txtPrintDateMerge112.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge112.Text = d
    End Sub
    Private Sub PickDateMerge122_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge122.ValueChanged
        If txtPrintDateMerge122.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge122.Text = d
    End Sub
    ''' <summary>
    ''' Picker 132 is the last pair in the region; adding a picker means adding one more handler of
    ''' this shape, with its own Handles clause and text box.
    ''' </summary>
    Private Sub PickDateMerge132_ValueChanged(sender As System.Object, e As System.EventArgs) Handles PickDateMerge132.ValueChanged
        If txtPrintDateMerge132.Enabled = False Then Return
        Dim m As Date = VB.Today.AddDays(m_shoMin), d As Date = sender.Value.ToString()
        If m_shoOnShow = 0 Then sender.MinDate = m : sender.Value = m : txtPrintDateMerge132.Text = d
    End Sub
#End Region


End Class
