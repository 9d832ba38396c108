''' <summary>
''' Shared state: a Jet connection prefix completed by the database path, a saved seconds count, and
''' flags where 1 marks compact start, completion or one of six errors.
''' </summary>
Module ShutDownModule
    Public p_strConnectionString As String = _
            "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source="
    Public p_strPathPath As String = "C:\DraraFen\Path.mdb"
    Public p_shoMyTimerCounter As Short
    Public p_shoStartCompact As Short
    Public p_shoCompactDone As Short
    Public p_shoError1 As Short
    Public p_shoError2 As Short
    Public p_shoError3 As Short
    Public p_shoError4 As Short
    Public p_shoError5 As Short
    Public p_shoError6 As Short

End Module
