' HANDLES THE DEBTOR FORM FROM LOAD TO CLOSE. LOAD COPIES THE SHARED SEARCH ID, FIELD EDITS RAISE
' A CHANGED FLAG, AND SAVE, CANCEL AND A LIST DOUBLE-CLICK EACH END IN ME.CLOSE. CLOSING IS WHERE
' NAVIGATION HAPPENS: FORMCLOSED READS P_STRFROMSCREEN, P_STRLASTCAMEFROM AND P_SHOCAMEFROMMAIN,
' COMBINES THEM WITH ANY M_SHOWHERETOGO ALREADY SET (THE DOUBLE-CLICK SETS 2), AND SHOWS THE NEXT
' SCREEN. ANY HANDLER THAT WANTS A DESTINATION MUST THEREFORE SET M_SHOWHERETOGO BEFORE CALLING
' CLOSE. LEAVE HANDLERS CHECK AND REWRITE DATE AND GENDER ENTRIES AS THE USER TABS OUT.
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmDebtor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' THE CHECKS RUN IN ORDER AND EACH MATCH OVERWRITES THE LAST, SO THE LAST MATCH DECIDES.
    ''' EXAMPLE: AFTER A DOUBLE-CLICK HAS SET 2, A FROM-SCREEN THAT MATCHES NONE OF THE CHECKS
    ''' LEAVES 2 IN PLACE, EVEN WITH P_SHOCAMEFROMMAIN = 1. A TO-DO FROM-SCREEN WOULD REPLACE IT
    ''' WITH 3, AND THE CAME-FROM-MAIN TEST WOULD THEN TURN THAT INTO 0.
    ''' </summary>
    Private Sub FrmDebtor_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CLOSECONNECTIONS RUNS BEFORE ANY FLAG IS READ, AND AGAIN IN EACH BRANCH JUST BEFORE THE
        ' NEXT FORM IS SHOWN.
        CloseConnections()
        If p_strFromScreen = "todolistdebtor" Then m_shoWhereToGo = 3
        If p_strFromScreen = "todolistpossgarnishments" Then m_shoWhereToGo = 3
        If p_strFromScreen = "todolistverifyaddresses" Then m_shoWhereToGo = 3
        If p_strFromScreen = "todolistcontractsout" Then m_shoWhereToGo = 3     'SEND PEOPLE TO TO-DO LIST
        If VB.InStr(p_strLastCameFrom, "todolist") > 0 And p_strFromScreen = "debtform" Then
            m_shoWhereToGo = 3
            p_strLastCameFrom = ""
        End If
        ' TESTED AFTER THE TO-DO CHECKS, SO MAINTENANCE (4) WINS IF BOTH MATCH.
        If p_strFromScreen = "maintenance" Then m_shoWhereToGo = 4
        ' THIS IS AN EXACT MATCH, UNLIKE THE INSTR TEST FOR THE TO-DO LIST. P_STRLASTCAMEFROM IS
        ' CLEARED THE SAME WAY, SO IT IS USED ONLY ONCE.
        If p_strLastCameFrom = "maintenance" And p_strFromScreen = "debtform" Then
            m_shoWhereToGo = 4
            p_strLastCameFrom = ""
        End If
        ' SET ONLY AFTER EVERY CHECK ABOVE HAS READ p_strFromScreen, SINCE THIS OVERWRITES IT.
        p_strFromScreen = "debtor"
        ' CAME FROM MAIN SENDS THE USER TO THE MENU (0), OVERRIDING THE TO-DO AND MAINTENANCE
        ' CHOICES ABOVE. ONLY THE ACCOUNT SCREEN (2) IS KEPT.
        If p_shoCameFromMain = 1 And m_shoWhereToGo <> 2 Then m_shoWhereToGo = 0
        ' 1 = WIP, 2 = ACCOUNT, 3 = TO-DO LIST, 4 = MAINTENANCE, ANY OTHER VALUE = MAIN MENU.
        If m_shoWhereToGo = 1 Then
            CloseConnections()
            FrmWIP.Show()
        ElseIf m_shoWhereToGo = 2 Then 'GO TO ACCT/ASSIGN SCREEN
            ' ANY FAILURE TO OPEN THE ACCOUNT SCREEN IS HANDLED AS A MISSING CRYSTAL REPORTS
            ' RUNTIME.
            Try
                CloseConnections()
                FrmAccount.Show()
            Catch excep As Exception
                MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. " &
                       "If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. " &
                       "If you get this error more than once, please contact:  support@softwarevendor.example", MsgBoxStyle.Information)
                Try
                    ' PROCESS.START WITH A URL HANDS IT TO THE SHELL, WHICH OPENS THE DEFAULT
                    ' BROWSER. IT DOES NOT WAIT FOR THE DOWNLOAD TO FINISH.
                    System.Diagnostics.Process.Start("http://www.softwarevendor.example/downloads/CRRuntime_12_3_mlb.msi")
                    ' THIS BOX WAITS FOR OK, SO THE SCREEN IS OPENED AGAIN ONLY AFTER THE USER
                    ' SAYS THE INSTALL IS DONE.
                    MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)
                    CloseConnections()
                    ' A SECOND FAILURE HERE FALLS INTO THE INNER CATCH, SO THE SCREEN IS TRIED AT
                    ' MOST TWICE.
                    FrmAccount.Show()
                Catch excep2 As Exception
                    MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.softwarevendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                    CloseConnections()
                    ' WHEN THE DOWNLOAD CANNOT BE STARTED OR THE RETRY FAILS, FRMSHUTDOWN IS
                    ' CLOSED AND EXIT SUB RETURNS WITHOUT SHOWING ANY OTHER SCREEN.
                    FrmShutDown.Close()
                    Exit Sub
                End Try
            End Try
        ElseIf m_shoWhereToGo = 3 Then
            ' THE WAIT CURSOR COVERS THE TO-DO LIST LOAD. IT IS SET BACK TO DEFAULT ONLY AFTER THE
            ' TRY BLOCK COMPLETES.
            Cursor.Current = Cursors.WaitCursor
            ' THIS IS CLEARED BEFORE THE TRY, SO THE FIELD IS EMPTY EVEN IF SHOWING THE LIST
            ' FAILS.
            FrmToDoList.txtPopChange.Text = ""
            Try
                CloseConnections()
                FrmToDoList.Show()
            Catch excep As Exception
                ' THIS IS THE SAME FALLBACK AS THE ACCOUNT BRANCH. A FAILED SHOW IS TREATED AS A
                ' MISSING REPORT RUNTIME, THE DOWNLOAD IS OPENED, AND THE LIST IS SHOWN ONCE MORE
                ' AFTER THE USER CLICKS OK.
                MsgBox("There is a problem loading Crystal Reports. DraraFen will direct you to a Crystal Report Runtime download. Select ‘Run’ if it is one of the options given. " &
                       "If not, select ‘Save’ and save the CRRuntime_12_3_mlb.msi file on your computer where you can find it (like on your desktop). After the download is complete, run the program from the saved location. " &
                       "If you get this error more than once, please contact:  support@softwarevendor.example", MsgBoxStyle.Information)
                Try
                    System.Diagnostics.Process.Start("http://www.softwarevendor.example/downloads/CRRuntime_12_3_mlb.msi")
                    MsgBox("Click 'OK' AFTER the Crystal Reports Runtime download and install is complete!", MsgBoxStyle.Information)
                    CloseConnections()
                    FrmToDoList.Show()
                Catch excep2 As Exception
                    MsgBox("There was an error starting the Crystal Report Runtime download. Go to http://www.softwarevendor.example/software.html and attempt to run the Crystal Reports Runtime download from there. DraraFen will not close!", MsgBoxStyle.Critical)
                    CloseConnections()
                    FrmShutDown.Close()
                    Exit Sub
                End Try
            End Try
            Cursor.Current = Cursors.Default
        ElseIf m_shoWhereToGo = 4 Then
            CloseConnections()
            FrmMaintenance.Show()
        Else
            ' REACHED FOR 0 AND FOR ANY VALUE OUTSIDE 1 TO 4.
            CloseConnections()
            FrmMenu.Show()
        End If
    End Sub
    Private Sub FrmDebtor_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SetResolution()
        ' DOEVENTS LETS PENDING WINDOW MESSAGES RUN BEFORE THE WAIT CURSOR IS SET.
        System.Windows.Forms.Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor

        ' COPIED AT LOAD, SO THIS FORM KEEPS ITS DEBTOR EVEN IF THE SHARED SEARCH ID CHANGES
        ' LATER.
        m_strDebtorID = p_strFindIDNumber

    End Sub

    ''' <summary>
    ''' SAVERECORD RUNS WITH WHATEVER M_SHODEBTORCHANGED HOLDS. CLOSE THEN FIRES FORMCLOSED, WHICH
    ''' PICKS THE NEXT SCREEN FROM THE SHARED FLAGS, BECAUSE SAVE ITSELF SETS NO DESTINATION.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        ' DISABLED FIRST SO A SECOND CLICK CANNOT START ANOTHER SAVE WHILE THE FORM CLOSES.
        cmdSave.Enabled = False
        cmdCancel.Enabled = False
        SaveRecord()
        Me.Close()
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        ' THE CHANGES ARE DROPPED: SAVERECORD WITH NOTHING CHANGED ONLY RELEASES THE LOCK.
        cmdSave.Enabled = False
        cmdCancel.Enabled = False
        m_shoDebtorChanged = 0
        SaveRecord()
        Me.Close()
    End Sub

    Private Sub LstDebtorMainList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lstDebtorMainList.DoubleClick
        Dim strAccountNumber As String

        ' SELECTEDINDEX IS -1 WHEN NOTHING IS SELECTED, SO A DOUBLE-CLICK WITH NO SELECTION DOES
        ' NOTHING.
        If lstDebtorMainList.SelectedIndex <= -1 Then Exit Sub

        ' THE ACCOUNT NUMBER FOLLOWS THE LAST "#" OF THE LINE.
        strAccountNumber = lstDebtorMainList.Text
        Do
            ' EACH PASS DROPS THE TEXT UP TO AND INCLUDING THE FIRST "#" AND TRIMS THE REST.
            ' EXAMPLE: "A#B # 77" BECOMES "B # 77", THEN "77". A LINE WITH NO "#" IS KEPT WHOLE,
            ' SINCE INSTR GIVES 0 AND RIGHT THEN RETURNS THE FULL LENGTH.
            strAccountNumber = Trim(Strings.Right(strAccountNumber, Len(strAccountNumber) - InStr(strAccountNumber, "#")))
        Loop Until InStr(strAccountNumber, "#") = 0
        p_strAccountNumber = strAccountNumber

        ' THE PROMPT APPEARS ONLY FOR UNSAVED EDITS WHILE THE SAVE BUTTON IS SHOWN. ANSWERING NO
        ' STILL LEAVES FOR THE ACCOUNT SCREEN WITHOUT SAVING.
        If m_shoDebtorChanged = 1 And cmdSave.Visible = True Then
            If MsgBox("Do You Want To Save Changes First?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Save Changes First?") = vbYes Then
                SaveRecord()
            End If
        End If

        ' 2 MAKES FORMCLOSED OPEN THE ACCOUNT SCREEN.
        m_shoWhereToGo = 2
        Me.Close()
    End Sub

    ''' <summary>
    ''' ONE HANDLER SERVES ALL SEVEN BUTTONS. SENDER IS AN OBJECT, SO BACKCOLOR IS SET THROUGH LATE
    ''' BINDING ON WHICHEVER LISTED BUTTON RAISED THE EVENT.
    ''' </summary>
    Private Sub CommandButtons_MouseLeave(ByVal Sender As Object, ByVal e As EventArgs) Handles cmdCancel.MouseLeave, cmdDeleteDebtor.MouseLeave,
            cmdSave.MouseLeave, cmdScore.MouseLeave, cmdSend.MouseLeave, cmdSpellCheck.MouseLeave, cmdSubmit1.MouseLeave
        Cursor.Current = Cursors.Default
        Sender.BackColor = p_clrBackColorDefault
    End Sub

    Private Sub CommandButtons_MouseMove(ByVal Sender As Object, ByVal e As MouseEventArgs) Handles cmdCancel.MouseMove, cmdDeleteDebtor.MouseMove,
            cmdSave.MouseMove, cmdScore.MouseMove, cmdSend.MouseMove, cmdSpellCheck.MouseMove, cmdSubmit1.MouseMove
        ' THIS IS SET ON EACH MOVE WHILE THE MOUSE IS OVER A BUTTON. MOUSELEAVE RESTORES THE
        ' DEFAULT CURSOR AND P_CLRBACKCOLORDEFAULT.
        Cursor.Current = Cursors.Hand
        Sender.BackColor = p_clrBackColorMove
    End Sub

    ''' <summary>
    ''' ONE HANDLER SERVES THE LISTED TEXT, COMBO AND CHECK FIELDS, AND IT ONLY RAISES A FLAG. IN
    ''' THIS FILE ONLY CANCEL SETS THE FLAG BACK TO 0.
    ''' </summary>
    Private Sub DebtorForm_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboLastResult.TextChanged, chkActiveExecution.CheckedChanged, chkActivePayment.CheckedChanged, chkDead_End.CheckedChanged, chkDoNotCall.CheckedChanged,
            chkMarked.CheckedChanged, chkSSI.CheckedChanged, chkSearch02_Needed.CheckedChanged, chkSearch03_Needed.CheckedChanged, chkSearch04_Needed.CheckedChanged,
            chkSearch05_Needed.CheckedChanged, chkSearch06_Needed.CheckedChanged, chkSearch07_Needed.CheckedChanged, chkSearch08_Needed.CheckedChanged, chkSearch09_Needed.CheckedChanged,
            chkSearch10_Needed.CheckedChanged, chkSearch11_Needed.CheckedChanged, chkSearch12_Needed.CheckedChanged, chkSearch13_Needed.CheckedChanged, chkSearch14_Needed.CheckedChanged,
            chkSearch15_Needed.CheckedChanged, chkSkiptrace_Needed.CheckedChanged, txtACCOUNT1.TextChanged, txtACCOUNT2.TextChanged, txtAKA.TextChanged,
            txtASSETSDATE.TextChanged, txtAddress_Date.TextChanged, txtAsset2.TextChanged, txtAssetDate2.TextChanged, txtAssets.TextChanged,
            txtBADDRESS1.TextChanged, txtBADDRESS2.TextChanged, txtBANKDATE1.TextChanged, txtBANKDATE2.TextChanged, txtBANKNAME1.TextChanged,
            txtBANKNAME2.TextChanged, txtBankPhone1.TextChanged, txtBankPhone2.TextChanged, txtCountyResidence.TextChanged, txtD_ADDRESS.TextChanged,
            txtD_CITY.TextChanged, txtD_DL.TextChanged, txtD_DL_STATE.TextChanged, txtD_DOB.TextChanged, txtD_EMAIL.TextChanged,
            txtD_FIRST_NAME.TextChanged, txtD_GENDER.TextChanged, txtD_LAST_NAME.TextChanged, txtD_MAILNAME.TextChanged, txtD_PHONE1.TextChanged,
            txtD_PHONE2.TextChanged, txtD_SPOUSE_DL.TextChanged, txtD_SPOUSE_DL_STATE.TextChanged, txtD_SPOUSE_DOB.TextChanged, txtD_SPOUSE_NAME.TextChanged,
            txtD_SPOUSE_SSN.TextChanged, txtD_SSN.TextChanged, txtD_State.TextChanged, txtD_Zip.TextChanged, txtDebtorRemarks.TextChanged,
            txtEADDRESS.TextChanged, txtEContact_Name.TextChanged, txtEDATE.TextChanged, txtENAME.TextChanged, txtEPHONE.TextChanged,
            txtLandlor.TextChanged, txtLandlor_Date.TextChanged, txtNewNotes.TextChanged, txtOther1.TextChanged, txtOther2.TextChanged,
            txtOther3.TextChanged, txtOther4.TextChanged, txtOtherDate1.TextChanged, txtOtherDate2.TextChanged, txtOtherDate3.TextChanged,
            txtOtherDate4.TextChanged, txtPhone1Date.TextChanged, txtPhone2Date.TextChanged, txtROUTINGNUMBER1.TextChanged, txtROUTINGNUMBER2.TextChanged,
            txtScore1.TextChanged, txtScore2.TextChanged, txtSearch02_Date.TextChanged, txtSearch03_Date.TextChanged, txtSearch04_Date.TextChanged,
            txtSearch05_Date.TextChanged, txtSearch06_Date.TextChanged, txtSearch07_Date.TextChanged, txtSearch08_Date.TextChanged, txtSearch09_Date.TextChanged,
            txtSearch10_Date.TextChanged, txtSearch11_Date.TextChanged, txtSearch12_Date.TextChanged, txtSearch13_Date.TextChanged, txtSearch14_Date.TextChanged,
            txtSearch15_Date.TextChanged, txtSkiptrace_Date.TextChanged, txtUserDefinedD11.TextChanged, txtUserDefinedD110.TextChanged, txtUserDefinedD12.TextChanged,
            txtUserDefinedD13.TextChanged, txtUserDefinedD14.TextChanged, txtUserDefinedD15.TextChanged, txtUserDefinedD16.TextChanged, txtUserDefinedD17.TextChanged,
            txtUserDefinedD18.TextChanged, txtUserDefinedD19.TextChanged
        ' CHANGES MADE WHILE THE FORM FILLS ITS FIELDS DO NOT MARK THE DEBTOR CHANGED.
        If m_shoOnShow = 1 Then Exit Sub
        ' THE DOUBLE-CLICK HANDLER READS THIS FLAG TO DECIDE WHETHER TO OFFER A SAVE.
        m_shoDebtorChanged = 1
    End Sub

    Private Sub DateFields_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtASSETSDATE.Leave, txtAddress_Date.Leave, txtAddress_Verified_Date.Leave, txtAssetDate2.Leave, txtBANKDATE1.Leave,
            txtD_DOB.Leave, txtD_SPOUSE_DOB.Leave, txtEDATE.Leave, txtLandlor_Date.Leave, txtOtherDate1.Leave,
            txtOtherDate2.Leave, txtOtherDate3.Leave, txtOtherDate4.Leave, txtPhone1Date.Leave, txtPhone2Date.Leave,
            txtSearch02_Date.Leave, txtSearch03_Date.Leave, txtSearch04_Date.Leave, txtSearch05_Date.Leave, txtSearch06_Date.Leave,
            txtSearch07_Date.Leave, txtSearch08_Date.Leave, txtSearch09_Date.Leave, txtSearch10_Date.Leave, txtSearch11_Date.Leave,
            txtSearch12_Date.Leave, txtSearch13_Date.Leave, txtSearch14_Date.Leave, txtSearch15_Date.Leave, txtSkiptrace_Date.Leave
        ' AN EMPTY DATE IS ALLOWED; ANY OTHER ENTRY MUST BE A DATE AND IS REWRITTEN IN THE SHORT
        ' DATE FORMAT.
        If sender.text = "" Then Exit Sub
        ' ISDATE FOLLOWS THE CURRENT CULTURE, SO "31/12/2021" PASSES ONLY WHERE THE DAY COMES
        ' FIRST.
        If IsDate(sender.Text) Then
            ' THE DATE IS WRITTEN BACK THROUGH VB'S DATE-TO-STRING CONVERSION, SO UNDER A US
            ' CULTURE "March 4 2021" BECOMES "3/4/2021". A TIME PART, IF ONE WAS ENTERED, IS KEPT.
            sender.text = CDate(sender.text)
        Else
            MsgBox(sender.Text & " is not a valid date")
            sender.text = ""
            sender.Focus()
        End If
    End Sub

    Private Sub Gender_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtD_GENDER.Leave
        ' BLANK, M OR F; ANYTHING ELSE IS CLEARED AND THE FOCUS SENT BACK.
        If sender.text = "" Then Exit Sub
        ' THE TEXT IS UPPER-CASED FIRST, SO "m" OR "f" IS KEPT AS "M" OR "F", WHILE "MALE" IS
        ' CLEARED.
        sender.text = UCase(sender.text)
        If sender.text <> "M" And sender.text <> "F" Then
            sender.text = ""
            sender.focus()
        End If
    End Sub

End Class
