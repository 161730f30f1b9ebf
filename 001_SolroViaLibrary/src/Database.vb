Public Module Database
    Public ReadOnly Property SolroViaDBConnection() As String
        Get
            ' CommonApplicationData is shared by all users. The trailing backslash lets the file
            ' name be appended directly.
            Dim filePath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Obrevia Software\Driving School Commander\"
            Dim connString As String

            connString = "Data Source=" & filePath & "SolroViaDB.SDF"

            Return connString
        End Get
    End Property

    Public ReadOnly Property SecurityConnection() As String
        Get
            ' Same folder as SolroViaDBConnection, with a different file.
            Dim filePath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Obrevia Software\Driving School Commander\"
            Dim connString As String
            connString = "Data Source=" & filePath & "Security.SDF"

            Return connString
        End Get
    End Property

End Module
