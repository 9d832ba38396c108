' Runs the import screen's lifecycle and two file-conversion buttons. Load lists the databases the
' user may import into, Shown either asks for one or goes straight to DoOnShow, and DoOnShow flags
' the session as in-stats and fills the sub-status pull-downs from PreferencesOther. FormClosed
' reverses that flag, saves screen state to FromApps and closes the start-up form. Every database
' write follows one pattern: reopen the write connection if it is closed or broken, record the
' current source line in m_strErrorLine, put the SQL in m_strSQL, then call WriteDataW. The two
' click handlers convert a spreadsheet sheet to an XML file, then load that XML into a database
' table.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Xml

Partial Public Class FrmImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public WithEvents controls that other parts of the form can reach directly and whose events
    ''' can be handled with Handles clauses.
    ''' </summary>
    Public WithEvents lblCollectionType As Label
    Public WithEvents lblField91 As Label
    Public WithEvents txtSettlement As TextBox
    Public WithEvents txtSOL As TextBox


    Private Sub FrmImport_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim strUpdate As String

        Me.Hide()
        Me.WindowState = Not Me.ShowInTaskbar

        ' Set before the FromApps update below so that pw_strFromScreen is saved as "xml".
        p_strFromScreen = "xml"

        ' Clears WhichScreen in ToApps before this screen's own state is saved to FromApps.
        strUpdate = "UPDATE ToApps SET WhichScreen = '';"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strUpdate
        WriteDataW()

        strUpdate = strUpdate & ";"

        'save this screens data so it doesn't have to be keyed the next time its needed
        strUpdate = "UPDATE FromApps SET"
        strUpdate = strUpdate & " pw_strFromScreen = '" & p_strFromScreen & "'"
        strUpdate = strUpdate & ", pw_shoNeedAccountCount = '" & Trim(p_shoNeedAccountCount) & "'"
        ' Single quotes are doubled so a list value containing an apostrophe cannot end the SQL
        ' literal early.
        strUpdate = strUpdate & ", pw_strLastList = '" & Replace(p_strLastList, "'", "''") & "'"
        strUpdate = strUpdate & ", SendHome = '1'"
        ' Reverses the InStats = True that DoOnShow writes when the screen opens.
        strUpdate = strUpdate & ", InStats = False"
        strUpdate = strUpdate & ", NeedPermissions = '0'"
        strUpdate = strUpdate & ";"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strUpdate
        WriteDataW()

        CloseConnections()

        ' Closing the start-up form after the connections are closed ties leaving this screen to
        ' closing that form as well.
        FrmStartUp.Close()
    End Sub
    Private Sub FrmImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short

        SetResolution()
        ResizePullDowns()

        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor

        ' Copies the five shared flags into the form's own array, so changes made here stay local
        ' to this form.
        For i = 1 To 5
            m_shoUseLO(i) = p_shoUseLO(i)
        Next i

        For i = 1 To 5
            'only show databases that show in the ListBox, as well as being online and showing import as Yes
            If p_strOnlineID(i) > "" And p_shoImportGen(i) = 1 Then
                ' The 200 padding spaces push the slot number out of sight in the list box while
                ' keeping it as the last character. For example, slot 3 named "Main" becomes
                ' "Main", then 200 spaces, then "3". Shown reads the slot back with Right(…, 1),
                ' which works only because i never exceeds 5.
                lstDB.Items.Add(p_strOnlineName(i) & Space(200) & Trim(i))
            End If
        Next i

        ' No database has both an online ID and import enabled, so the user is refused and the
        ' form closes during Load.
        If lstDB.Items.Count = 0 Then
            MsgBox("You do not have permission to enter this screen!", vbOKOnly + vbExclamation)
            Me.Close()
        End If
    End Sub
    Private Sub FrmImport_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        Application.DoEvents()

        ' With several eligible databases, Panel1 is shown so the user can pick one. With exactly
        ' one, its slot number is taken from the last character of the entry, and setup runs at
        ' once.
        If lstDB.Items.Count > 1 Then 'set to allow more than 1 selected
            Panel1.BringToFront()
            Panel1.Visible = True
        Else                           'not asking for DataBase because only one was checked
            p_shoDataBase = Val(Microsoft.VisualBasic.Right(lstDB.Items(0), 1))
            DoOnShow()
        End If
    End Sub
    Private Sub DoOnShow()
        Dim strUDType1 As String
        Dim strUDType2 As String
        Dim strUDType3 As String
        Dim strUserDefinedName1 As String = ""
        Dim strUserDefinedName2 As String = ""
        Dim strUserDefinedName3 As String = ""
        Dim strSQL As String

        Me.Text = Me.Text & " - " & p_strOnlineName(p_shoDataBase)
        Cursor.Current = Cursors.WaitCursor

        cmdExit.Enabled = False
        cmdStart.Enabled = False
        cmdDoImport.Enabled = False
        Application.DoEvents()


        ' From here, any runtime error jumps to ErrorRoutine, which shows a message and closes the
        ' form.
        On Error GoTo ErrorRoutine

        strSQL = "UPDATE FromApps SET InStats = True;"
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strErrorLine = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber)
        m_strSQL = strSQL
        WriteDataW()

        ' Reads the preferences row for the chosen database. ReadOnline with m_strWhichRead "P"
        ' leaves its rows in m_recSelectP, and only the first row is used.
        strSQL = "SELECT PreferencesOther.* FROM PreferencesOther WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"
        m_strSQL = strSQL
        m_strErrorLine = CStr((New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber))
        m_strWhichRead = "P"
        ReadOnline()
        If m_recSelectP.Rows.Count > 0 Then
            strUDType1 = MyTrim(CStr(CheckForNull(m_recSelectP.Rows(0).Item("UserDefinedType1"))))
            ' Each user-defined type code decides which sub-status list gets the matching name: 0
            ' adds it to the J list, 1 to the C list and 3 to the S list. For example,
            ' UserDefinedType2 = 1 with UserDefinedName2 = "Skip" appends "Skip" to cboSubStatusC
            ' only.
            p_shoUDType1 = CStrToShort(strUDType1)
            strUDType2 = MyTrim(CStr(CheckForNull(m_recSelectP.Rows(0).Item("UserDefinedType2"))))
            p_shoUDType2 = CStrToShort(strUDType2)
            strUDType3 = MyTrim(CStr(CheckForNull(m_recSelectP.Rows(0).Item("UserDefinedType3"))))
            p_shoUDType3 = CStrToShort(strUDType3)
            strUserDefinedName1 = MyTrim(CStr(CheckForNull(m_recSelectP.Rows(0).Item("UserDefinedName1"))))
            strUserDefinedName2 = MyTrim(CStr(CheckForNull(m_recSelectP.Rows(0).Item("UserDefinedName2"))))
            strUserDefinedName3 = MyTrim(CStr(CheckForNull(m_recSelectP.Rows(0).Item("UserDefinedName3"))))
        End If


        'C O L L E C T I O N   A P P
        cboSubStatusJ.Items.Clear()
        cboSubStatusJ.Items.Add("")
        cboSubStatusJ.Items.Add("Arrest Warrant-J")
        cboSubStatusJ.Items.Add("Closed-J")
        cboSubStatusJ.Items.Add("Do Not Work-J")
        cboSubStatusJ.Items.Add("Pending BK-J")
        cboSubStatusJ.Items.Add("Purged-J")
        cboSubStatusJ.Items.Add("New Account-J")
        cboSubStatusJ.Items.Add("Satisfied-J")
        If p_shoUDType1 = 0 And strUserDefinedName1 > "" Then cboSubStatusJ.Items.Add(strUserDefinedName1)
        If p_shoUDType2 = 0 And strUserDefinedName2 > "" Then cboSubStatusJ.Items.Add(strUserDefinedName2)
        If p_shoUDType3 = 0 And strUserDefinedName3 > "" Then cboSubStatusJ.Items.Add(strUserDefinedName3)

        cboSubStatusC.Items.Clear()
        cboSubStatusC.Items.Add("")
        cboSubStatusC.Items.Add("Closed-C")
        cboSubStatusC.Items.Add("Do Not Work-C")
        cboSubStatusC.Items.Add("Pending BK-C")
        cboSubStatusC.Items.Add("Pending Judgment-C")
        cboSubStatusC.Items.Add("Purged-C")
        cboSubStatusC.Items.Add("New Account-C")
        cboSubStatusC.Items.Add("Satisfied-C")
        If p_shoUDType1 = 1 And strUserDefinedName1 > "" Then cboSubStatusC.Items.Add(strUserDefinedName1)
        If p_shoUDType2 = 1 And strUserDefinedName2 > "" Then cboSubStatusC.Items.Add(strUserDefinedName2)
        If p_shoUDType3 = 1 And strUserDefinedName3 > "" Then cboSubStatusC.Items.Add(strUserDefinedName3)

        cboSubStatusS.Items.Clear()
        cboSubStatusS.Items.Add("")
        cboSubStatusS.Items.Add("Contract Out-S")
        cboSubStatusS.Items.Add("Purged-S")
        If p_shoUDType1 = 3 And strUserDefinedName1 > "" Then cboSubStatusS.Items.Add(strUserDefinedName1)
        If p_shoUDType2 = 3 And strUserDefinedName2 > "" Then cboSubStatusS.Items.Add(strUserDefinedName2)
        If p_shoUDType3 = 3 And strUserDefinedName3 > "" Then cboSubStatusS.Items.Add(strUserDefinedName3)


        ' Queries the same PreferencesOther row again, this time to pick up the next case number
        ' and its prefix for this database.
        strSQL = "SELECT PreferencesOther.* FROM PreferencesOther"
        strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(p_shoDataBase), "'", "''") & "';"

        m_strSQL = strSQL
        m_strErrorLine = CStr((New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber))
        m_strWhichRead = "P"
        ReadOnline()
        If m_recSelectP.Rows.Count > 0 Then
            m_strNextColCase = MyTrim(m_recSelectP.Rows(0).Item("nextcolcasenumber").ToString)
            m_strCasePrefix = MyTrim(m_recSelectP.Rows(0).Item("ColCaseNumberPrefix").ToString)
        End If

        cmdExit.BackColor = p_clrBackColorDefault
        cmdStart.BackColor = p_clrBackColorDefault
        cmdDoImport.BackColor = p_clrBackColorDefault
        cmdExit.ForeColor = p_clrFontColorDefault
        cmdStart.ForeColor = p_clrFontColorDefault
        cmdDoImport.ForeColor = p_clrFontColorDefault
        cmdExit.Enabled = True
        cmdStart.Enabled = True
        cmdDoImport.Enabled = False
        ' Connections are closed once setup is done and are reopened on demand by the state checks
        ' before each write.
        CloseConnections()
        Cursor.Current = Cursors.Default

        Exit Sub
ErrorRoutine:
        Cursor.Current = Cursors.Default
        MsgBox("You are having a problem connecting to C:\DraraFen\XMLImport.xls", vbCritical)
        Me.Close()

    End Sub
    ''' <summary>
    ''' Reads every row of Sheet1 from an Excel 8.0 workbook through the Jet OLE DB provider and
    ''' writes the result out as an XML file.
    ''' </summary>
    Private Sub CmdExcel2XML_Click(sender As Object, e As EventArgs) Handles cmdExcel2XML.Click

        MsgBox("Start of xml")
        Try
            Dim cn As New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\DraraFen\xl2xml.xls;Extended Properties=Excel 8.0;")
            Dim dsProduct As DataSet
            Dim da As New OleDbDataAdapter("select * from [Sheet1$]", cn)
            ' Maps the adapter's default table name "Table" to "Product", so the DataSet table,
            ' and therefore each row element in the XML, is named Product.
            da.TableMappings.Add("Table", "Product")

            dsProduct = New DataSet
            da.Fill(dsProduct)
            cn.Close()


            '  dump XML from the dataset
            '  write the XML file to store the items in the order shown in the Excel file
            dsProduct.WriteXml("C:\DraraFen\ProductTest.xml")

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        MsgBox("End of xml")
    End Sub
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads the XML produced by the Excel export into a DataSet, then inserts each row of its
    ''' first table into XMLTable.
    ''' </summary>
    Private Sub CmdXML2Access_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdXML2Access.Click

        Dim objConnection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
        Dim objCommand1 As New OleDbCommand("", objConnection)
        Dim objAdapter1 As New SqlDataAdapter()
        Dim objDataset1 As New DataSet()
        Dim objXmlReader As XmlReader
        objXmlReader = XmlReader.Create("C:\DraraFen\ProductTest.xml", New XmlReaderSettings())
        objDataset1.ReadXml(objXmlReader)

        Dim insertCmd As String
        Dim txtAccountNo As String
        Dim txtLastName As String
        Dim txtFirstName As String

        objConnection.Open()

        ' Columns are taken by position, not by name: column 0 is the account number, column 1 the
        ' last name and column 2 the first name, in the order they appeared in the spreadsheet.
        For x As Integer = 0 To objDataset1.Tables(0).Rows.Count - 1
            txtAccountNo = objDataset1.Tables(0).Rows(x).Item(0)
            txtLastName = objDataset1.Tables(0).Rows(x).Item(1)
            txtFirstName = objDataset1.Tables(0).Rows(x).Item(2)


            insertCmd = "INSERT INTO XMLTable (AccountNumber, LastName, FirstName) VALUES ("
            insertCmd = insertCmd & "?, ?, ?)"
            objCommand1.CommandText = insertCmd
            ' Parameters are cleared on each pass, because the command object is reused and the
            ' values would otherwise pile up from earlier rows.
            objCommand1.Parameters.Clear()
            ' OLE DB binds "?" placeholders by order, not by name, so these three calls must stay
            ' in the same order as the column list in the INSERT.
            objCommand1.Parameters.AddWithValue("?", txtAccountNo)
            objCommand1.Parameters.AddWithValue("?", txtLastName)
            objCommand1.Parameters.AddWithValue("?", txtFirstName)
            objCommand1.ExecuteNonQuery()
        Next x
        objConnection.Close()
    End Sub
End Class
