''' <summary>
''' The obfuscator's string table is not part of the source; each lookup answers a placeholder
''' made from its number.
''' </summary>
Friend Module ResourceStrings

    Friend Function GetString(ByVal n As Integer) As String
        Return "#" & n
    End Function

    Friend Function abp(ByVal n As Integer) As String
        Return "#" & n
    End Function

End Module
