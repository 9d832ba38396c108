' Gives the preferences form's command buttons one shared look by applying two color values,
' p_clrBackColorDefault and p_clrFontColorDefault. The single method runs straight through with no
' branching: one pass sets background colors, then a second pass sets text colors. Each assignment
' reads the field at the moment of the call, so buttons only show a changed default after
' SetCommandColors runs again. It must run after the form's controls have been created.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each button is listed by name, so a button added to the form stays uncolored until a line
    ''' for it is added to the back-color pass, the text-color pass, or both. The assignments are
    ''' independent, so their order within a pass has no effect on the result. If any listed button
    ''' field is still Nothing, the first such line throws NullReferenceException and every button
    ''' after it keeps its previous colors.
    ''' </summary>
    Private Sub SetCommandColors()
        ' Background pass. Setting BackColor to Color.Empty makes a WinForms control inherit its
        ' parent's background, so an empty default shows the container's color rather than a fixed
        ' one.
        cmdDeleteAccounts.BackColor = p_clrBackColorDefault
        cmdDeleteDebtors.BackColor = p_clrBackColorDefault
        cmdDeleteCreditors.BackColor = p_clrBackColorDefault
        cmdCloseIndy.BackColor = p_clrBackColorDefault
        CmdSave.BackColor = p_clrBackColorDefault
        cmdEnter.BackColor = p_clrBackColorDefault
        cmdDeleteHeader.BackColor = p_clrBackColorDefault
        cmdNewHeader.BackColor = p_clrBackColorDefault
        cmdSaveHeader.BackColor = p_clrBackColorDefault
        cmdRemove.BackColor = p_clrBackColorDefault
        cmdSave1.BackColor = p_clrBackColorDefault
        cmdCreditorsWith.BackColor = p_clrBackColorDefault
        cmdCreditorsWithOut.BackColor = p_clrBackColorDefault
        CmdCancel.BackColor = p_clrBackColorDefault
        cmdNewMotionTypes.BackColor = p_clrBackColorDefault
        cmdSaveMotionTypes.BackColor = p_clrBackColorDefault
        cmdDeleteMotionTypes.BackColor = p_clrBackColorDefault
        cmdAttDocsPath.BackColor = p_clrBackColorDefault
        cmdMergeDocsPath.BackColor = p_clrBackColorDefault
        cmdNonSchDocsPath.BackColor = p_clrBackColorDefault
        cmdGoLetters.BackColor = p_clrBackColorDefault
        cmdSaveGoLetters.BackColor = p_clrBackColorDefault
        ' The five numbered status groups each have New, Delete and Save buttons, and every one of
        ' those fifteen buttons is set here. The order inside a group varies, which does not
        ' matter because each line stands alone.
        cmdStatusDelete1.BackColor = p_clrBackColorDefault
        cmdStatusNew1.BackColor = p_clrBackColorDefault
        cmdStatusSave1.BackColor = p_clrBackColorDefault
        cmdStatusDelete2.BackColor = p_clrBackColorDefault
        cmdStatusNew2.BackColor = p_clrBackColorDefault
        cmdStatusSave2.BackColor = p_clrBackColorDefault
        cmdStatusNew3.BackColor = p_clrBackColorDefault
        cmdStatusDelete3.BackColor = p_clrBackColorDefault
        cmdStatusSave3.BackColor = p_clrBackColorDefault
        cmdStatusNew4.BackColor = p_clrBackColorDefault
        cmdStatusDelete4.BackColor = p_clrBackColorDefault
        cmdStatusSave4.BackColor = p_clrBackColorDefault
        cmdStatusNew5.BackColor = p_clrBackColorDefault
        cmdStatusDelete5.BackColor = p_clrBackColorDefault
        cmdStatusSave5.BackColor = p_clrBackColorDefault
        cmdSetRate.BackColor = p_clrBackColorDefault
        cmdDeleteRate.BackColor = p_clrBackColorDefault
        cmdSaveUser.BackColor = p_clrBackColorDefault
        cmdNewUser.BackColor = p_clrBackColorDefault
        cmdDeleteUser.BackColor = p_clrBackColorDefault
        cmdLogOut.BackColor = p_clrBackColorDefault
        ' cmdFont1 through cmdFont7 appear only in this background pass. Their text color is never
        ' set by this method, so it stays whatever it was before the call.
        cmdFont1.BackColor = p_clrBackColorDefault
        cmdFont2.BackColor = p_clrBackColorDefault
        cmdFont3.BackColor = p_clrBackColorDefault
        cmdFont4.BackColor = p_clrBackColorDefault
        cmdFont5.BackColor = p_clrBackColorDefault
        cmdFont6.BackColor = p_clrBackColorDefault
        cmdFont7.BackColor = p_clrBackColorDefault

        ' Text-color pass. It covers the same buttons as the background pass, from
        ' cmdDeleteAccounts to cmdLogOut, but not the cmdFont buttons.
        cmdDeleteAccounts.ForeColor = p_clrFontColorDefault
        cmdDeleteDebtors.ForeColor = p_clrFontColorDefault
        cmdDeleteCreditors.ForeColor = p_clrFontColorDefault
        cmdCloseIndy.ForeColor = p_clrFontColorDefault
        CmdSave.ForeColor = p_clrFontColorDefault
        cmdEnter.ForeColor = p_clrFontColorDefault
        cmdDeleteHeader.ForeColor = p_clrFontColorDefault
        cmdNewHeader.ForeColor = p_clrFontColorDefault
        cmdSaveHeader.ForeColor = p_clrFontColorDefault
        cmdRemove.ForeColor = p_clrFontColorDefault
        cmdSave1.ForeColor = p_clrFontColorDefault
        cmdCreditorsWith.ForeColor = p_clrFontColorDefault
        cmdCreditorsWithOut.ForeColor = p_clrFontColorDefault
        CmdCancel.ForeColor = p_clrFontColorDefault
        cmdNewMotionTypes.ForeColor = p_clrFontColorDefault
        cmdSaveMotionTypes.ForeColor = p_clrFontColorDefault
        cmdDeleteMotionTypes.ForeColor = p_clrFontColorDefault
        cmdAttDocsPath.ForeColor = p_clrFontColorDefault
        cmdMergeDocsPath.ForeColor = p_clrFontColorDefault
        cmdNonSchDocsPath.ForeColor = p_clrFontColorDefault
        cmdGoLetters.ForeColor = p_clrFontColorDefault
        cmdSaveGoLetters.ForeColor = p_clrFontColorDefault
        cmdStatusDelete1.ForeColor = p_clrFontColorDefault
        cmdStatusNew1.ForeColor = p_clrFontColorDefault
        cmdStatusSave1.ForeColor = p_clrFontColorDefault
        cmdStatusDelete2.ForeColor = p_clrFontColorDefault
        cmdStatusNew2.ForeColor = p_clrFontColorDefault
        cmdStatusSave2.ForeColor = p_clrFontColorDefault
        cmdStatusNew3.ForeColor = p_clrFontColorDefault
        cmdStatusDelete3.ForeColor = p_clrFontColorDefault
        cmdStatusSave3.ForeColor = p_clrFontColorDefault
        cmdStatusNew4.ForeColor = p_clrFontColorDefault
        cmdStatusDelete4.ForeColor = p_clrFontColorDefault
        cmdStatusSave4.ForeColor = p_clrFontColorDefault
        cmdStatusNew5.ForeColor = p_clrFontColorDefault
        cmdStatusDelete5.ForeColor = p_clrFontColorDefault
        cmdStatusSave5.ForeColor = p_clrFontColorDefault
        cmdSetRate.ForeColor = p_clrFontColorDefault
        cmdDeleteRate.ForeColor = p_clrFontColorDefault
        cmdSaveUser.ForeColor = p_clrFontColorDefault
        cmdNewUser.ForeColor = p_clrFontColorDefault
        cmdDeleteUser.ForeColor = p_clrFontColorDefault
        cmdLogOut.ForeColor = p_clrFontColorDefault

        ' cmdDefault1 through cmdDefault7 get only a text color here. Their background is never
        ' touched by this method.
        cmdDefault1.ForeColor = p_clrFontColorDefault
        cmdDefault2.ForeColor = p_clrFontColorDefault
        cmdDefault3.ForeColor = p_clrFontColorDefault
        cmdDefault4.ForeColor = p_clrFontColorDefault
        cmdDefault5.ForeColor = p_clrFontColorDefault
        cmdDefault6.ForeColor = p_clrFontColorDefault
        cmdDefault7.ForeColor = p_clrFontColorDefault

        ' cmdColor1 through cmdColor7 likewise get only a text color, so each keeps whatever
        ' BackColor it already had.
        cmdColor1.ForeColor = p_clrFontColorDefault
        cmdColor2.ForeColor = p_clrFontColorDefault
        cmdColor3.ForeColor = p_clrFontColorDefault
        cmdColor4.ForeColor = p_clrFontColorDefault
        cmdColor5.ForeColor = p_clrFontColorDefault
        cmdColor6.ForeColor = p_clrFontColorDefault
        cmdColor7.ForeColor = p_clrFontColorDefault

    End Sub


End Class
