' Loads read-only lists of employee ID and display-name pairs from the local SQL CE database
' through the CSLA data portal. Each public factory wraps its argument in a private criteria
' class, and the portal picks the DataPortal_Fetch overload by that class's type. Name filtering
' runs in memory after every row is read, while type filtering goes into the SQL WHERE clause.
' Each load turns off list-change events and unlocks the list for adding, then restores both.
Imports Csla
Imports System.Data.SqlServerCe
Imports Csla.Data

<Serializable()> _
Public Class EmployeeList
    Inherits ReadOnlyListBase(Of EmployeeList, EmployeeInfo)

#Region " Business Methods "

    ''' <summary>
    ''' Criteria carries no data, so the fetch passes an empty filter and every row is kept.
    ''' </summary>
    Public Shared Function GetEmployeeList() As EmployeeList
        Return DataPortal.Fetch(Of EmployeeList)(New Criteria())
    End Function

    ''' <summary>
    ''' The name is matched as a prefix of "First Last"; passing Nothing or "" returns everyone.
    ''' </summary>
    Public Shared Function GetEmployeeList(ByVal name As String) As EmployeeList

        Return DataPortal.Fetch(Of EmployeeList)(New FilteredCriteria(name))

    End Function
    Public Shared Function GetEmployeeList(ByVal EmployeeType As EmployeeType) As EmployeeList
        Return DataPortal.Fetch(Of EmployeeList)(New EmployeeTypeCriteria(EmployeeType))
    End Function
#End Region

#Region " Data Access "

    <Serializable()> _
    Private Class Criteria
    End Class

    <Serializable()> _
    Private Class FilteredCriteria

        Private mName As String

        Public ReadOnly Property Name() As String
            Get
                Return mName
            End Get
        End Property

        Public Sub New(ByVal newName As String)
            mName = newName
        End Sub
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
#Region " Client-side Code "

    Private Sub New()
        ' prevent direct creation
    End Sub

    ''' <summary>
    ''' Passes "", which Len treats as length zero, so the name test in Fetch never excludes a row.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Fetch("")
    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As FilteredCriteria)
        Fetch(criteria.Name)
    End Sub

    ''' <summary>
    ''' Passes the whole criteria object, so overload resolution picks the type-based Fetch rather
    ''' than the string one.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As EmployeeTypeCriteria)
        Fetch(criteria)
    End Sub
    Private Sub Fetch(ByVal nameFilter As String)
        ' Turned off so listeners get no notification per added row during the load.
        RaiseListChangedEvents = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cmd As SqlCeCommand = cn.CreateCommand()
                With cmd
                    .CommandType = CommandType.Text
                    ' rtrim strips trailing padding from both name columns before joining, so "Ann
                    ' " and "Lee" give "Ann Lee".
                    .CommandText = "SELECT employeeID,rtrim(FirstName) + ' ' + rtrim(Lastname) FROM Employees"
                End With
                Using dr As New SafeDataReader(cmd.ExecuteReader)
                    ' ReadOnlyListBase rejects Add while IsReadOnly is True, so the list is
                    ' unlocked only for the loading loop.
                    IsReadOnly = False
                    While dr.Read
                        Dim EmployeeInfo As New EmployeeInfo(dr.GetInt32(0), dr.GetString(1))
                        ' Prefix match on the built name: filter "Jo" keeps "John Smith" and "Joan
                        ' Lee" but not "Mary Jones" (index 5) or "john Smith", because IndexOf is
                        ' case-sensitive.
                        If Len(nameFilter) = 0 OrElse EmployeeInfo.Name.IndexOf(nameFilter) = 0 Then
                            Add(EmployeeInfo)
                        End If

                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using

        RaiseListChangedEvents = True
    End Sub
    Private Sub Fetch(ByVal criteria As EmployeeTypeCriteria)
        RaiseListChangedEvents = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cmd As SqlCeCommand = cn.CreateCommand()
                With cmd
                    .CommandType = CommandType.Text

                    ' Each known type adds a fixed EmployeeTypeID to the WHERE clause; All and any
                    ' unrecognized value select every employee.
                    Select Case criteria.EmployeeType
                        Case EmployeeType.All
                            .CommandText = "SELECT employeeID,rtrim(FirstName) + ' ' + rtrim(Lastname) FROM Employees"
                        Case EmployeeType.Administrator
                            .CommandText = "SELECT employeeID,rtrim(FirstName) + ' ' + rtrim(Lastname) FROM Employees Where EmployeeTypeID=1001"
                        Case EmployeeType.Instructor
                            .CommandText = "SELECT employeeID,rtrim(FirstName) + ' ' + rtrim(Lastname) FROM Employees  Where EmployeeTypeID=1000"
                        Case EmployeeType.Receptionist
                            .CommandText = "SELECT employeeID,rtrim(FirstName) + ' ' + rtrim(Lastname) FROM Employees  Where EmployeeTypeID=999"
                        Case Else
                            .CommandText = "SELECT employeeID,rtrim(FirstName) + ' ' + rtrim(Lastname) FROM Employees"
                    End Select

                End With
                Using dr As New SafeDataReader(cmd.ExecuteReader)
                    IsReadOnly = False
                    While dr.Read
                        Dim EmployeeInfo As New EmployeeInfo(dr.GetInt32(0), dr.GetString(1))
                        ' No in-memory filter here, since the WHERE clause has already narrowed
                        ' the rows.
                        Add(EmployeeInfo)

                    End While
                    IsReadOnly = True
                End Using
            End Using
        End Using

        RaiseListChangedEvents = True
    End Sub
#End Region

#End Region

End Class
