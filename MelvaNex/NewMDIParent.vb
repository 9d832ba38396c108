''' <summary>
''' Settings shared with the import screen.
''' </summary>
Module NewMDIParent

    ''' <summary>
    ''' PreferencesOther.UserDefinedType1-3: which sub-status list (0 = J, 1 = C, 3 = S) takes
    ''' each user-defined status name.
    ''' </summary>
    Public p_shoUDType1 As Short
    Public p_shoUDType2 As Short
    Public p_shoUDType3 As Short

End Module
