' Builds a read-only list of full EmployeeRO detail objects, either for all employees or for one
' employee type. Each factory checks CanGetObject and sends a private criteria class through the
' data portal, whose DataPortal_Fetch overload opens a connection and hands it to the matching
' ExecuteFetch. That query returns only IDs, and each ID is loaded through
' EmployeeRO.GetEmployeeRO, so N employees cost one ID query plus N detail fetches.
Imports Csla
Imports Csla.Data
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class EmployeesRO
    Inherits ReadOnlyListBase(Of EmployeesRO, EmployeeRO)

#Region " Authorization Rules "

    Public Shared Function CanGetObject() As Boolean
        ' Returns True in every case, so neither factory raises its security exception as the code
        ' stands.
        Return True
    End Function

#End Region

#Region " Constructor "

    Private Sub New()
        ' require use of factory methods
    End Sub

#End Region

#Region " Factory Methods "

    Public Shared Function GetEmployeesRO() As EmployeesRO
        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a EmployeesRO")
        End If
        Return DataPortal.Fetch(Of EmployeesRO)(New FilterCriteria())
    End Function


    Public Shared Function GetEmployeesRO(ByVal EmployeeType As EmployeeType) As EmployeesRO
        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a EmployeesRO")
        End If
        Return DataPortal.Fetch(Of EmployeesRO)(New EmployeeTypeCriteria(EmployeeType))
    End Function

#End Region



#Region " Data Access "

    <Serializable()> _
    Private Class FilterCriteria
    End Class
    <Serializable()> _
    Private Class EmployeeTypeCriteria
        Private mEmployeeType As Integer

        Public ReadOnly Property EmployeeType() As Integer
            Get
                Return mEmployeeType
            End Get
        End Property

        Public Sub New(ByVal EmployeeType As String)
            mEmployeeType = CInt(EmployeeType)
        End Sub
    End Class
    Private Sub DataPortal_Fetch(ByVal criteria As FilterCriteria)
        RaiseListChangedEvents = False
        ' Unlocked for Add for the whole connection scope, and locked again only after the
        ' connection is closed.
        IsReadOnly = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using

        IsReadOnly = True
        RaiseListChangedEvents = True
    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As FilterCriteria)

        Using cmd As SqlCeCommand = cn.CreateCommand()
            cmd.CommandText = "SELECT EmployeeID FROM Employees;"
            cmd.CommandType = CommandType.Text
            Using dr As New SafeDataReader(cmd.ExecuteReader)
                While dr.Read
                    ' GetEmployeeRO runs its own portal fetch on a new connection while this
                    ' reader is still open; a row missing there raises DataException and stops the
                    ' whole load.
                    Add(EmployeeRO.GetEmployeeRO(dr.GetInt32(0)))
                End While
            End Using
        End Using

    End Sub
    ''' <summary>
    ''' Same load flow as the unfiltered overload; the criteria type alone selects the type-filtered
    ''' ExecuteFetch.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As EmployeeTypeCriteria)
        RaiseListChangedEvents = False
        IsReadOnly = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)
        End Using

        IsReadOnly = True
        RaiseListChangedEvents = True
    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As EmployeeTypeCriteria)

        Using cmd As SqlCeCommand = cn.CreateCommand()
            ' Uses the same EmployeeTypeID mapping as EmployeeList: Receptionist 999, Instructor 1000,
            ' Administrator 1001. All, and any value not listed, loads everyone.
            Select Case criteria.EmployeeType
                Case EmployeeType.All
                    cmd.CommandText = "SELECT EmployeeID FROM Employees;"
                Case EmployeeType.Receptionist
                    cmd.CommandText = "SELECT EmployeeID FROM Employees Where EmployeeTypeID=999;"
                Case EmployeeType.Instructor
                    cmd.CommandText = "SELECT EmployeeID FROM Employees Where EmployeeTypeID=1000;"
                Case EmployeeType.Administrator
                    cmd.CommandText = "SELECT EmployeeID FROM Employees Where EmployeeTypeID=1001;"
                Case Else
                    cmd.CommandText = "SELECT EmployeeID FROM Employees;"
            End Select

            cmd.CommandType = CommandType.Text
            ' Rows come in whatever order the database returns, since no ORDER BY is given.
            Using dr As New SafeDataReader(cmd.ExecuteReader)
                While dr.Read
                    Add(EmployeeRO.GetEmployeeRO(dr.GetInt32(0)))
                End While
            End Using
        End Using

    End Sub

#End Region

End Class
