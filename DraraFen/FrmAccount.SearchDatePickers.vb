' Keeps pairs of date pickers and text boxes in step. Each picker's ValueChanged handler copies
' the chosen date into its own text box, then snaps the picker back to today plus m_shoMin days
' and raises its minimum to that day. The _1 search pickers, the _2 search and skip-trace pickers,
' and the print-date merge pickers all run these same steps and differ only in the control pair
' they bind. Two gates shared across the form decide whether anything happens: the paired text box
' must be enabled, and m_shoOnShow must be 0. Because each handler sets its own picker's MinDate
' and Value, it can re-enter itself before it finishes, and its statement order decides which date
' stays in the text box.
Imports System.Data.SqlClient
Imports Word = Microsoft.Office.Interop.Word

Partial Public Class FrmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of Pick9_1, including changes this handler makes itself. sender is used
    ''' late-bound (sender.Value, sender.MinDate), so the handler needs a sender that has those
    ''' members; any other sender type fails at run time.
    ''' </summary>
    Private Sub Pick9_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick9_1.ValueChanged
        ' A disabled text box means this date is not in use, so the change is ignored and neither
        ' the picker's minimum nor its value is touched.
        If txtSearch09_Date1.Enabled = False Then Return

        ' Serves as both lower bound and reset value: midnight of the current day shifted by
        ' m_shoMin days. With m_shoMin = 2 and today as day D, Today1 is D+2 at 00:00; a negative
        ' m_shoMin moves it into the past.
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        ' Captured before the picker is reset below. The round trip through ToString and CDate
        ' formats and reparses with the current culture, keeping whole seconds and dropping any
        ' fraction.
        Dim Today2 As Date = CDate(sender.Value.ToString)

        ' When m_shoOnShow is anything but 0 the handler stops here, so code that sets the picker
        ' while that flag is raised writes nothing into the text box.
        If m_shoOnShow = 0 Then
            ' MinDate is set before Value. If the current value is earlier than Today1, the picker
            ' moves it up to Today1 itself and raises ValueChanged again, so this handler runs
            ' nested at this point.
            sender.MinDate = Today1
            ' Leaves the picker showing Today1 after each pick. When the picked date differs, this
            ' assignment re-enters the handler, which writes Today1 to the text box. The nested
            ' call then finds Value already equal to Today1, so no further event is raised.
            sender.Value = Today1
            ' Written last so the date held in Today2 overwrites whatever the nested call stored.
            ' Example with m_shoMin = 0 and today as D: picking D+5 leaves the picker on D and the
            ' text box on D+5. The Date becomes text through implicit conversion in the current
            ' culture's format.
            txtSearch09_Date1.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the Pick9_1 handler, bound to Pick10_1 and txtSearch10_Date1.
    ''' </summary>
    Private Sub Pick10_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick10_1.ValueChanged
        If txtSearch10_Date1.Enabled = False Then Return

        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            ' Only the text box keeps the chosen date, because the picker ends each accepted
            ' change at Today1. Code that needs this search date must read txtSearch10_Date1, not
            ' Pick10_1.Value.
            txtSearch10_Date1.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' Pick11_1 pairs with txtSearch11_Date1 under the same two gates.
    ''' </summary>
    Private Sub Pick11_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick11_1.ValueChanged
        If txtSearch11_Date1.Enabled = False Then Return

        ' Recomputed on each call, so on a form left open past midnight the lower bound moves
        ' forward at the next change.
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch11_Date1.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' Pick12_1 pairs with txtSearch12_Date1; the steps and their order match the first handler.
    ''' </summary>
    Private Sub Pick12_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick12_1.ValueChanged
        If txtSearch12_Date1.Enabled = False Then Return

        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch12_Date1.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' Pick13_1 pairs with txtSearch13_Date1.
    ''' </summary>
    Private Sub Pick13_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick13_1.ValueChanged
        If txtSearch13_Date1.Enabled = False Then Return

        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            ' Once the picker has been reset to Today1, choosing Today1 again leaves Value
            ' unchanged and raises no event. That date therefore reaches the text box only when
            ' the picker was showing some other date first.
            txtSearch13_Date1.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' Enabled is checked on every event, so enabling or disabling txtSearch14_Date1 elsewhere
    ''' turns this picker's effect on and off without unhooking the handler.
    ''' </summary>
    Private Sub Pick14_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick14_1.ValueChanged
        If txtSearch14_Date1.Enabled = False Then Return

        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch14_Date1.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' Last of the _1 handlers, bound to Pick15_1 and txtSearch15_Date1.
    ''' </summary>
    Private Sub Pick15_1_ValueChanged(sender As Object, e As EventArgs) Handles Pick15_1.ValueChanged
        If txtSearch15_Date1.Enabled = False Then Return

        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            ' The MinDate set here stays on the picker until the next accepted change, so a later
            ' change to m_shoMin has no effect on this bound until the user picks again.
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch15_Date1.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' First of the _2 handlers. It feeds txtSkiptrace_Date2 rather than a numbered search box but
    ''' keeps the same gates, reset and write order.
    ''' </summary>
    Private Sub Pick1_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick1_2.ValueChanged
        If txtSkiptrace_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSkiptrace_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick2_2 pairs with txtSearch02_Date2.
    ''' </summary>
    Private Sub Pick2_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick2_2.ValueChanged
        If txtSearch02_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch02_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick3_2 pairs with txtSearch03_Date2.
    ''' </summary>
    Private Sub Pick3_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick3_2.ValueChanged
        If txtSearch03_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch03_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick4_2 pairs with txtSearch04_Date2.
    ''' </summary>
    Private Sub Pick4_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick4_2.ValueChanged
        If txtSearch04_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch04_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick5_2 pairs with txtSearch05_Date2.
    ''' </summary>
    Private Sub Pick5_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick5_2.ValueChanged
        If txtSearch05_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch05_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick6_2 pairs with txtSearch06_Date2.
    ''' </summary>
    Private Sub Pick6_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick6_2.ValueChanged
        If txtSearch06_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch06_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick7_2 pairs with txtSearch07_Date2.
    ''' </summary>
    Private Sub Pick7_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick7_2.ValueChanged
        If txtSearch07_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch07_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick8_2 pairs with txtSearch08_Date2.
    ''' </summary>
    Private Sub Pick8_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick8_2.ValueChanged
        If txtSearch08_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch08_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick9_2 pairs with txtSearch09_Date2. Its gate reads only this second box's Enabled,
    ''' independent of the Pick9_1 pair.
    ''' </summary>
    Private Sub Pick9_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick9_2.ValueChanged
        If txtSearch09_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch09_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick10_2 pairs with txtSearch10_Date2.
    ''' </summary>
    Private Sub Pick10_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick10_2.ValueChanged
        If txtSearch10_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch10_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick11_2 pairs with txtSearch11_Date2.
    ''' </summary>
    Private Sub Pick11_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick11_2.ValueChanged
        If txtSearch11_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch11_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick12_2 pairs with txtSearch12_Date2.
    ''' </summary>
    Private Sub Pick12_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick12_2.ValueChanged
        If txtSearch12_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch12_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick13_2 pairs with txtSearch13_Date2.
    ''' </summary>
    Private Sub Pick13_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick13_2.ValueChanged
        If txtSearch13_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch13_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Pick14_2 pairs with txtSearch14_Date2.
    ''' </summary>
    Private Sub Pick14_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick14_2.ValueChanged
        If txtSearch14_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch14_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' Last of the _2 handlers, bound to Pick15_2 and txtSearch15_Date2.
    ''' </summary>
    Private Sub Pick15_2_ValueChanged(sender As Object, e As EventArgs) Handles Pick15_2.ValueChanged
        If txtSearch15_Date2.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtSearch15_Date2.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' The merge handlers name PickDateMerge011 directly instead of going through sender. Since
    ''' this handler is wired only to that control, both refer to the same picker and the re-entry
    ''' sequence is unchanged.
    ''' </summary>
    Private Sub PickDateMerge011_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge011.ValueChanged
        If txtPrintDateMerge011.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            PickDateMerge011.MinDate = Today1
            PickDateMerge011.Value = Today1
            ' As in the search handlers, the nested call's Today1 is overwritten here by the date
            ' captured on entry.
            txtPrintDateMerge011.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' PickDateMerge021 pairs with txtPrintDateMerge021.
    ''' </summary>
    Private Sub PickDateMerge021_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge021.ValueChanged
        If txtPrintDateMerge021.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            PickDateMerge021.MinDate = Today1
            PickDateMerge021.Value = Today1
            txtPrintDateMerge021.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' PickDateMerge031 pairs with txtPrintDateMerge031.
    ''' </summary>
    Private Sub PickDateMerge031_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge031.ValueChanged
        If txtPrintDateMerge031.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            PickDateMerge031.MinDate = Today1
            PickDateMerge031.Value = Today1
            txtPrintDateMerge031.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' PickDateMerge041 pairs with txtPrintDateMerge041.
    ''' </summary>
    Private Sub PickDateMerge041_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge041.ValueChanged
        If txtPrintDateMerge041.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            PickDateMerge041.MinDate = Today1
            PickDateMerge041.Value = Today1
            txtPrintDateMerge041.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' PickDateMerge051 pairs with txtPrintDateMerge051.
    ''' </summary>
    Private Sub PickDateMerge051_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge051.ValueChanged
        If txtPrintDateMerge051.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            PickDateMerge051.MinDate = Today1
            PickDateMerge051.Value = Today1
            txtPrintDateMerge051.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' PickDateMerge061 pairs with txtPrintDateMerge061.
    ''' </summary>
    Private Sub PickDateMerge061_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge061.ValueChanged
        If txtPrintDateMerge061.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            PickDateMerge061.MinDate = Today1
            PickDateMerge061.Value = Today1
            txtPrintDateMerge061.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' PickDateMerge071 pairs with txtPrintDateMerge071.
    ''' </summary>
    Private Sub PickDateMerge071_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge071.ValueChanged
        If txtPrintDateMerge071.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            PickDateMerge071.MinDate = Today1
            PickDateMerge071.Value = Today1
            txtPrintDateMerge071.Text = Today2
        End If

    End Sub

    ''' <summary>
    ''' PickDateMerge081 pairs with txtPrintDateMerge081.
    ''' </summary>
    Private Sub PickDateMerge081_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge081.ValueChanged
        If txtPrintDateMerge081.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            PickDateMerge081.MinDate = Today1
            PickDateMerge081.Value = Today1
            txtPrintDateMerge081.Text = Today2
        End If
    End Sub

    ''' <summary>
    ''' PickDateMerge091 goes back to using sender, which has the same effect as naming the control,
    ''' since this is the only control this handler is wired to.
    ''' </summary>
    Private Sub PickDateMerge091_ValueChanged(sender As Object, e As EventArgs) Handles PickDateMerge091.ValueChanged
        If txtPrintDateMerge091.Enabled = False Then Return
        Dim Today1 As Date = Today.AddDays(m_shoMin)
        Dim Today2 As Date = CDate(sender.Value.ToString)

        If m_shoOnShow = 0 Then
            sender.MinDate = Today1
            sender.Value = Today1
            txtPrintDateMerge091.Text = Today2
        End If
    End Sub

End Class
