' Registry access-rights bit flags that are combined with Or when opening keys.
Namespace Read64bitRegistryFrom32bitApp
    Public Enum RegSAM
        QueryValue = &H1
        SetValue = &H2
        CreateSubKey = &H4
        EnumerateSubKeys = &H8
        Notify = &H10
        CreateLink = &H20

        WOW64_32Key = &H200
        WOW64_64Key = &H100
        ''' <summary>
        ''' Equals WOW64_64Key Or WOW64_32Key (&amp;H100 Or &amp;H200), so it covers both
        ''' registry-view bits.
        ''' </summary>
        WOW64_Res = &H300

        Read = &H20019
        Write = &H20006
        Execute = &H20019
        AllAccess = &HF003F
    End Enum

End Namespace
