' On load, the form marks itself open, adjusts to the screen resolution, shows a wait cursor,
' copies the five per-slot flags into its own array and lists each slot that has a non-empty
' online ID and maintenance permission. If no slot qualifies, it warns the user, sets the
' don't-close flag and closes itself.
Partial Public Class FrmMaintenance
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdEnlarge1 As Button
    Public WithEvents cmdEnlarge2 As Button
    Public WithEvents cmdEnlarge3 As Button
    Public WithEvents cmdEnlarge6 As Button
    Public WithEvents cmdEnlarge14 As Button
    Public WithEvents cmdEnlarge7 As Button
    Public WithEvents cmdEnlarge8 As Button
    Public WithEvents cmdEnlarge15 As Button
    Public WithEvents cmdEnlarge13 As Button
    Public WithEvents cmdEnlarge12 As Button
    Public WithEvents cmdEnlarge11 As Button
    Public WithEvents cmdEnlarge10 As Button
    Public WithEvents cmdEnlarge9 As Button
    Public WithEvents cmdEnlarge4 As Button
    Public WithEvents cmdEnlarge5 As Button
    Public WithEvents Label15 As Label
    Public WithEvents cmdEnlarge16 As Button
    Public WithEvents cmdPopQuickCollect As Button
    Public WithEvents cmdNotEnlarged As Button

    Private Sub FrmMaintenance_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        p_shoOpenfrmMaintenance = 1

        Call SetResolution()

        Application.DoEvents()

        Cursor.Current = Cursors.WaitCursor

        Dim shoI As Short

        ' Slots run 1 to 5, so both arrays need an upper bound of at least 5.
        For shoI = 1 To 5
            m_shoUseLO(shoI) = p_shoUseLO(shoI)
        Next shoI

        For shoI = 1 To 5
            ' The 200 padding spaces push the slot number far past the name, so the entry carries
            ' its slot index, e.g. name, 200 spaces, then "3".
            If p_strOnlineID(shoI) > "" And p_shoMaintenanceGen(shoI) = 1 Then lstDB.Items.Add(p_strOnlineName(shoI) & Space(200) & Trim(shoI))
        Next shoI

        ' An empty list means no slot passed both tests, so the user has no maintenance access.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter the Maintenance Screen!", MsgBoxStyle.Exclamation)
            p_shoDontCloseMain = 1
            Me.Close()
            Exit Sub
        End If

    End Sub

End Class
