''' <summary>
''' RPShutDown: frmShutDown times the shutdown and frmCompactDB compacts DraraFenData.mdb and
''' DraraFenH.mdb after about 14 s (a run takes some 20-25 s).
''' </summary>
<Collection("DranoRen, RPShutDown")>
Public Class RPShutDownTests

    Private Const DataDb As String = "C:\DraraFen\DraraFenData.mdb"
    Private Const HDb As String = "C:\DraraFen\DraraFenH.mdb"

    ' Leaves free pages in a database (rows inserted, then deleted) beside one row that must survive.
    Private Shared Sub Fragment(d As DataFolder, db As String)
        d.Sql(db, "CREATE TABLE Junk (X TEXT); WITH RECURSIVE c(n) AS (SELECT 1 UNION ALL SELECT n+1 FROM c WHERE n<3000) " &
              "INSERT INTO Junk SELECT hex(randomblob(60)) FROM c; DELETE FROM Junk; INSERT INTO Junk VALUES ('kept');")
    End Sub

    Private Shared Function Size(d As DataFolder, f As String) As Long
        Return New FileInfo(Path.Combine(d.Dir, f)).Length
    End Function

    ''' <summary>J1 + J2, as the program starts: the run ends by itself, Path.MyTimerCounter holds this run's
    ''' seconds, both databases are compacted (smaller, rows kept) with the old files kept as T1/T2.</summary>
    <Fact>
    Public Sub ShutDownRunCompactsBothDatabasesAndSavesItsTime()
        Using d As New DataFolder()
            Fragment(d, DataDb)
            Fragment(d, HDb)
            d.Sql("C:\DraraFen\Path.mdb", "UPDATE Path SET MyTimerCounter = '3';")
            Dim lngData As Long = Size(d, DataDb), lngH As Long = Size(d, HDb)

            Using p As Process = Process.Start(New ProcessStartInfo("mono", "RPShutDown.exe") With {.WorkingDirectory = d.Dir, .UseShellExecute = False})
                Dim blnEnded As Boolean = p.WaitForExit(60000)
                If Not blnEnded Then p.Kill()
                Assert.True(blnEnded, "RPShutDown did not end within 60 s")
            End Using

            Dim intSeconds As Integer = CInt(d.Sql("C:\DraraFen\Path.mdb", "SELECT MyTimerCounter FROM Path;"))
            Assert.InRange(intSeconds, 14, 60)
            Assert.Equal(lngData, Size(d, "C:\DraraFen\DraraFenT1.mdb"))
            Assert.Equal(lngH, Size(d, "C:\DraraFen\DraraFenT2.mdb"))
            Assert.True(Size(d, DataDb) < lngData, "DraraFenData.mdb not compacted")
            Assert.True(Size(d, HDb) < lngH, "DraraFenH.mdb not compacted")
            Assert.Equal("kept", d.Sql(DataDb, "SELECT X FROM Junk;"))
            Assert.Equal("kept", d.Sql(HDb, "SELECT X FROM Junk;"))
            Assert.Equal("1", d.Sql(DataDb, "SELECT COUNT(*) FROM ProgramSettings;"))
            Assert.False(File.Exists(Path.Combine(d.Dir, "C:\DraraFen\CompactBK.mdb")))
            Assert.False(File.Exists(Path.Combine(d.Dir, "C:\DraraFen\HCompactBK.mdb")))
        End Using
    End Sub

    ''' <summary>Failure path, in-process so the flags can be read: with DraraFenH.mdb missing the screen
    ''' still closes, DraraFenData.mdb is compacted, and the H database's labels (4: compact, 5: reopen)
    ''' are raised while the data database's (1-3) are not.</summary>
    <Fact>
    Public Sub MissingHistoryDatabaseIsFlaggedAndShutDownStillEnds()
        Using d As New DataFolder()
            File.Delete(Path.Combine(d.Dir, HDb))
            Fragment(d, DataDb)
            Dim lngData As Long = Size(d, DataDb)
            RPShutDown.ShutDownModule.p_shoStartCompact = 0
            RPShutDown.ShutDownModule.p_shoCompactDone = 0
            RPShutDown.ShutDownModule.p_shoError1 = 0 : RPShutDown.ShutDownModule.p_shoError2 = 0
            RPShutDown.ShutDownModule.p_shoError3 = 0 : RPShutDown.ShutDownModule.p_shoError4 = 0
            RPShutDown.ShutDownModule.p_shoError5 = 0 : RPShutDown.ShutDownModule.p_shoError6 = 0

            Dim frm As New RPShutDown.frmShutDown()
            frm.Show()
            Dim sw As Stopwatch = Stopwatch.StartNew()
            Do While Not frm.IsDisposed AndAlso sw.Elapsed.TotalSeconds < 60
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            Assert.True(frm.IsDisposed, "frmShutDown did not close within 60 s")

            Assert.Equal(1S, RPShutDown.ShutDownModule.p_shoCompactDone)
            Assert.Equal(1S, RPShutDown.ShutDownModule.p_shoError4)
            Assert.Equal(1S, RPShutDown.ShutDownModule.p_shoError5)
            Assert.Equal(0S, RPShutDown.ShutDownModule.p_shoError1)
            Assert.Equal(0S, RPShutDown.ShutDownModule.p_shoError2)
            Assert.Equal(0S, RPShutDown.ShutDownModule.p_shoError3)
            Assert.True(Size(d, DataDb) < lngData, "DraraFenData.mdb not compacted")
            Assert.Equal(lngData, Size(d, "C:\DraraFen\DraraFenT1.mdb"))
            Assert.False(File.Exists(Path.Combine(d.Dir, "C:\DraraFen\DraraFenT2.mdb")))
        End Using
    End Sub

End Class
