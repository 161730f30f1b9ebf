Imports System.Data.SqlServerCe

''' <summary>
''' Builds the SQL Server Compact connection strings for two database files in a folder shared by
''' all users, and creates whichever files are missing. CreateMissingFiles reads both
''' connection-string properties and takes each file path back out of its string. It then creates
''' the folder and the empty file, and runs the embedded SQL script whose name matches that file.
''' </summary>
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

    ''' <summary>
    ''' Makes each missing database file, with its folder, from the schema embedded in the library.
    ''' </summary>
    Public Sub CreateMissingFiles()
        For Each connString As String In New String() {SolroViaDBConnection, SecurityConnection}
            ' The path is the text after the first "=", so "Data Source=C:\...\Security.SDF" gives
            ' "C:\...\Security.SDF".
            Dim file As String = connString.Substring(connString.IndexOf("=") + 1).Replace("\"c, IO.Path.DirectorySeparatorChar)
            If IO.File.Exists(file) Then Continue For
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            ' Dispose closes the handle File.Create returns, so the file is not left open.
            IO.File.Create(file).Dispose()
            Dim schema As String
            ' The resource name is "SolroVia.Library." plus the file name without extension, for
            ' example "SolroVia.Library.SolroViaDB.sql".
            Using reader As New IO.StreamReader(GetType(Database).Assembly.GetManifestResourceStream("SolroVia.Library." & IO.Path.GetFileNameWithoutExtension(file) & ".sql"))
                schema = reader.ReadToEnd()
            End Using
            Using cn As New SqlCeConnection(connString)
                cn.Open()
                ' Each semicolon ends a statement, and empty pieces, such as the text after the
                ' last semicolon, are skipped.
                For Each statement As String In schema.Split(";"c)
                    If statement.Trim().Length = 0 Then Continue For
                    Using cm As SqlCeCommand = cn.CreateCommand
                        cm.CommandType = CommandType.Text
                        cm.CommandText = statement
                        cm.ExecuteNonQuery()
                    End Using
                Next
            End Using
        Next
    End Sub

End Module
