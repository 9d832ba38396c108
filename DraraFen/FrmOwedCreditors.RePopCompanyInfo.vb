Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Environment
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Win32
Imports System.IO
Imports System.Globalization

Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    Private Sub RePopCompanyInfo()

        'THIS SUB TAKES ALL OF THE DATA FROM THE ON-LINE REPRESENTATIVES VERSION OF THE COMPANY INFO FILE
        'AND PLACES IT IN THE LOCAL COPIES OF THE COMPANY DATABASE

        Dim strSQL As String
        Dim intLoop As Long
        Dim lngCount As Long
        Dim strValue As String
        Dim strWork As String
        Dim strChr As String
        Dim decValue As Decimal

        Dim intNumFields As Short
        Dim intFld As Short

        Dim arrNames(60) As String
        Dim arrTypes(60) As String
        Dim arrValues(60) As String

        'REMOVE ALL RECORDS IN THE LOCAL COMPANY INFO ***************************************************************************

        'DO THE SERVER ONE
        strSQL = "DELETE CompanyInfo.* FROM CompanyInfo;"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataW()

        'NOW DO THE LOCAL ONE
        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        WriteDataM()

        'GET THE DATA FROM THE RPCOMPANYINFO ON-LINE ****************************************************************************

        'SET UP THE SQL STATEMENT
        strSQL = "SELECT RPCompanyInfo.* FROM RPCompanyInfo;"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        'DO THE READ
        m_strWhichRead = "W"
        ReadDataW()

        intNumFields = m_recSelectW.Rows.Count
        If m_recSelectW.Rows.Count > 0 Then
            For lngCount = 0 To m_recSelectW.Rows.Count - 1
                arrNames(lngCount + 1) = Trim(m_recSelectW.Rows(lngCount)("FieldName").ToString)
                arrTypes(lngCount + 1) = Trim(m_recSelectW.Rows(lngCount)("FieldType").ToString)
            Next
        End If

        'GET ALL OF THE RECORDS IN THE REMOTE COMPANYINFO FILE ASSOCIATED WITH THIS COMPANY ***********************************

        strSQL = "SELECT CompanyInfo.* FROM CompanyInfo WHERE RecordID > ''"
        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
        m_strSQL = strSQL
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

        'DO THE READ
        m_strWhichRead = "R"
        ReadMain()

        'IF THERE ARE RECORDS TO PROCESS, MAKE A COPY OF THE INFO
        If m_recSelectR.Rows.Count > 0 Then
            'GET THE VALUES FROM THE SERVER
            For intLoop = 1 To intNumFields
                arrValues(intLoop) = Trim(m_recSelectR.Rows(0)(arrNames(intLoop)).ToString)
                If UCase(arrNames(intLoop)) = "WHOOPENED" Then arrValues(intLoop) = ""
                'MAKE SURE NEW FELDS ARE OK
                If arrTypes(intLoop) = "bit" Then If UCase(arrValues(intLoop)) <> "TRUE" Then arrValues(intLoop) = "False"
                If arrTypes(intLoop) = "money" Or arrTypes(intLoop) = "numeric" Then
                    If Decimal.TryParse(arrValues(intLoop), NumberStyles.Any, CultureInfo.CurrentCulture, decValue) Then
                        arrValues(intLoop) = decValue.ToString(CultureInfo.InvariantCulture)
                    Else
                        arrValues(intLoop) = "0"
                    End If
                End If
            Next

            'FIX UP ANY TEXT STRINGS WITH A SINGLE QUOTE IN THEM
            For intLoop = 1 To intNumFields
                If arrTypes(intLoop) = "text" Or arrTypes(intLoop) = "memo" Then
                    strValue = arrValues(intLoop)
                    'FIND OUT IF WE HAVE A SINGLE QUOTE IN THE STRING
                    If InStr(strValue, "'") > 0 Then
                        strWork = ""
                        For lngCount = 1 To Len(strValue)
                            strChr = Mid(strValue, lngCount, 1)
                            If strChr = "'" Then strWork = strWork & "'"
                            strWork = strWork & strChr
                        Next
                        arrValues(intLoop) = strWork
                    End If
                End If
            Next

            'DO THE INSERT SQL SERVER
            strSQL = "INSERT INTO CompanyInfo (" & arrNames(1)
            For intLoop = 2 To intNumFields
                strSQL = strSQL & ", " & arrNames(intLoop)
            Next
            strSQL = strSQL & ") VALUES ("

            'GET THE VALUES FROM THE MASTER DB
            intFld = 0
            If arrTypes(1) = "numeric" Or arrTypes(1) = "bit" Or arrTypes(1) = "money" Then
                strSQL = strSQL & arrValues(1)
                intFld = 1
            End If
            If arrTypes(1) = "datetime" Then
                If Not IsDate(arrValues(1)) Then
                    strSQL = strSQL & "NULL"
                Else
                    strSQL = strSQL & "'" & CDate(arrValues(1)) & "'"
                End If
                intFld = 1
            End If
            If intFld = 0 Then strSQL = strSQL & "'" & arrValues(1) & "'"

            For intLoop = 2 To intNumFields
                intFld = 0
                If arrTypes(intLoop) = "numeric" Or arrTypes(intLoop) = "bit" Or arrTypes(intLoop) = "money" Then
                    strSQL = strSQL & ", " & arrValues(intLoop)
                    intFld = 1
                End If
                If arrTypes(intLoop) = "datetime" Then
                    If Not IsDate(arrValues(intLoop)) Then
                        strSQL = strSQL & ", NULL"
                    Else
                        strSQL = strSQL & ", '" & CDate(arrValues(intLoop)) & "'"
                    End If
                    intFld = 1
                End If
                If intFld = 0 Then
                    strSQL = strSQL & ", '" & arrValues(intLoop) & "'"
                End If
            Next

            'FINISH IT OFF
            strSQL = strSQL & ");"

            'DO THE INSERTS IN BOTH DATABASES
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataM()
        End If

    End Sub
End Class
