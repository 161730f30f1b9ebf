' The tests share the two database files, so they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestDatabase
    ''' <summary>
    ''' Deletes both database files and makes them again from the library's schema.
    ''' </summary>
    Public Sub Fresh()
        For Each connString As String In New String() {SolroVia.Library.Database.SolroViaDBConnection, SolroVia.Library.Database.SecurityConnection}
            IO.File.Delete(connString.Substring(connString.IndexOf("=") + 1).Replace("\"c, IO.Path.DirectorySeparatorChar))
        Next
        SolroVia.Library.Database.CreateMissingFiles()
    End Sub
End Module
