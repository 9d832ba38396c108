''' <summary>
''' Database value helpers for the import screen.
''' </summary>
Module ModDatabase

    ''' <summary>
    ''' A null column value comes back as "", so CStr of the result never fails.
    ''' </summary>
    Public Function CheckForNull(ByVal objValue As Object) As Object
        If IsDBNull(objValue) Or IsNothing(objValue) Then
            CheckForNull = ""
        Else
            CheckForNull = objValue
        End If
    End Function

End Module
