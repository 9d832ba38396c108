' Lets the user pick one of up to five databases they may work in, then continues through
' DoOnShow. Load builds the list of allowed databases in lstDB and closes the form when there are
' none. Shown maximizes the form, copies the shared per-database flags into the form, and then
' either reveals Panel1 so the user can choose or selects the only entry itself.
Imports Microsoft.Office.Interop

Partial Public Class FrmCourtSheriff
    Inherits System.Windows.Forms.Form

    Public WithEvents txtSheriffCity As System.Windows.Forms.TextBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents txtSheriffAddress2 As System.Windows.Forms.TextBox
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents txtSheriffAddress1 As System.Windows.Forms.TextBox
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents txtSheriffName2 As System.Windows.Forms.TextBox
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents txtSheriffName1 As System.Windows.Forms.TextBox
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents txtPrepayAmount As System.Windows.Forms.TextBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents txtSheriffWebSite As TextBox
    Public WithEvents Label27 As Label
    Public WithEvents txtSheriffEmail As TextBox
    Public WithEvents Label28 As Label
    Public WithEvents txtCourtEmail As TextBox
    Public WithEvents Label29 As Label
    Public WithEvents lblLetterName As Label
    Public WithEvents lblPathName As Label
    Public WithEvents cmdOpenLetter3 As Button
    Public WithEvents Label30 As Label
    Public WithEvents txtListName As TextBox
    Public WithEvents Label31 As Label
    Public WithEvents txtPostfix As TextBox
    Public WithEvents Label37 As Label
    Public WithEvents Label36 As Label
    Public WithEvents Label35 As Label
    Public WithEvents Label33 As Label
    Public WithEvents txtCourtType3 As TextBox
    Public WithEvents txtCourtType2 As TextBox
    Public WithEvents txtCourtType1 As TextBox
    Public WithEvents Label38 As Label

    Private Sub FrmCourtSheriff_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        p_shoOpenfrmCourtSheriff = 1

        SetResolution()

        Application.DoEvents()

        Cursor.Current = Cursors.WaitCursor

        lstDB.Items.Clear()

        Dim i As Short

        ' Slots 1 to 5 are listed only when the online ID is non-empty and p_shoCourtGen is 1. The
        ' slot number comes after 200 spaces, so it is pushed out of view but can still be read
        ' back. For example, slot 3 gives "Name" + 200 spaces + "3".
        For i = 1 To 5
            If p_strOnlineID(i) > "" And p_shoCourtGen(i) = 1 Then lstDB.Items.Add(p_strOnlineName(i) & Space(200) & Trim(i))
        Next i
        ' With no allowed slot, the user is warned, p_shoDontCloseMain is set to 1, and the form
        ' closes.
        If lstDB.Items.Count = 0 Then MsgBox("You do not have permission to enter this screen!", MsgBoxStyle.Exclamation) : p_shoDontCloseMain = 1 : Close()


    End Sub
    Private Sub FrmCourtSheriff_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Dim i As Long

        WindowState = FormWindowState.Maximized

        Application.DoEvents()

        ' The shared p_shoUseLO values are copied into this form's m_shoUseLO before any database
        ' is chosen.
        For i = 1 To 5

            m_shoUseLO(i) = p_shoUseLO(i)

        Next i

        If lstDB.Items.Count > 1 Then
            Panel1.Visible = True
        Else
            ' The last character of the single entry is its slot number, which is always one digit
            ' because slots run from 1 to 5. For example, an entry ending in "3" sets
            ' p_shoDataBase to 3.
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(lstDB.Items.Item(0), 1))
            DoOnShow()
        End If


    End Sub

End Class
