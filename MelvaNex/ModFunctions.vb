''' <summary>
''' Text helpers for the import screen.
''' </summary>
Module ModFunctions

    ''' <summary>
    ''' Trims leading and trailing spaces, as Trim does in the other forms.
    ''' </summary>
    Public Function MyTrim(ByVal strText As String) As String
        MyTrim = Trim(strText)
    End Function

    ''' <summary>
    ''' Turns text into a Short the way the sibling forms do (CShort(Val(...))), so blank text
    ''' gives 0.
    ''' </summary>
    Public Function CStrToShort(ByVal strText As String) As Short
        CStrToShort = CShort(Val(strText))
    End Function

End Module
