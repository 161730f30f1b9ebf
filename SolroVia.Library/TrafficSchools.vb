' Builds a read-only list of TrafficSchoolRO objects, either for every TrafficSchool row or for
' one instructor's classes within a date range. Each DataPortal_Fetch overload turns off
' list-change events and read-only mode, opens a connection, and lets ExecuteFetch query only the
' matching TrafficSchoolID values. For each id it calls TrafficSchoolRO.GetTrafficSchoolRO, which
' runs its own data-portal fetch and query, so n rows cost one list query plus n single-row
' queries. Read-only mode and events come back on only after the connection is closed.
Imports System
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

<Serializable()> _
Public Class TrafficSchools
    Inherits ReadOnlyListBase(Of TrafficSchools, TrafficSchoolRO)

#Region " Business Methods "


#End Region


#Region " Factory Methods "

    Public Shared Function CanGetObject() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Private so the list is made only through the shared factories and the data portal.
    ''' </summary>
    Private Sub New()
    End Sub


    ''' <summary>
    ''' Unlike the parameterless factory, this one does not call CanGetObject.
    ''' </summary>
    Public Shared Function GetTrafficSchools(ByVal InstructorID As Integer, ByVal StartDate As String, ByVal EndDate As String) As TrafficSchools

        Return DataPortal.Fetch(Of TrafficSchools)(New FullCriteria(InstructorID, StartDate, EndDate))

    End Function

    Public Shared Function GetTrafficSchools() As TrafficSchools

        If Not CanGetObject() Then
            Throw New System.Security.SecurityException("User not authorized to view a TrafficSchools")
        End If

        Return DataPortal.Fetch(Of TrafficSchools)(New FilterCriteria())

    End Function

#End Region

#Region " Data Access - Retrieve "

    ''' <summary>
    ''' An empty, serializable marker whose type alone selects the DataPortal_Fetch overload that
    ''' loads every row.
    ''' </summary>
    <Serializable()> _
    Private Class FilterCriteria
        'no filter properties in this case
        Public Sub New()
        End Sub
    End Class

    Private Overloads Sub DataPortal_Fetch(ByVal criteria As FilterCriteria)

        Me.RaiseListChangedEvents = False
        ' Add is blocked while the list is read-only, so this must come before ExecuteFetch and be
        ' undone after it.
        Me.IsReadOnly = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()

            ExecuteFetch(cn, criteria)

        End Using


        Me.IsReadOnly = True
        Me.RaiseListChangedEvents = True

    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As FilterCriteria)

        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "SELECT TrafficSchoolID FROM TrafficSchool Order By TrafficSchoolID"

            Using dr As New SafeDataReader(cm.ExecuteReader)

                ' Rows arrive ordered by TrafficSchoolID, and the list keeps that order.
                While dr.Read
                    'child object populated one item at a time
                    Me.Add(TrafficSchoolRO.GetTrafficSchoolRO(dr.GetInt32(0)))
                End While

            End Using
        End Using
    End Sub

    <Serializable()> _
    Private Class FullCriteria
        Private mInstructorID As Integer
        Private mStartDate As String = String.Empty
        Private mEndDate As String = String.Empty

        Public ReadOnly Property InstructorID() As Integer
            Get
                Return mInstructorID
            End Get
        End Property

        Public ReadOnly Property StartDate() As String
            Get
                Return mStartDate
            End Get
        End Property

        Public ReadOnly Property EndDate() As String
            Get
                Return mEndDate
            End Get
        End Property

        Public Sub New(ByVal InstructorID As Integer, ByVal StartDate As String, ByVal EndDate As String)
            mInstructorID = InstructorID
            mStartDate = StartDate
            mEndDate = EndDate
        End Sub

    End Class

    Private Overloads Sub DataPortal_Fetch(ByVal criteria As FullCriteria)
        'populating lista with child data from databases.
        Me.RaiseListChangedEvents = False
        Me.IsReadOnly = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ExecuteFetch(cn, criteria)

        End Using

        Me.IsReadOnly = True
        Me.RaiseListChangedEvents = True

    End Sub

    Private Sub ExecuteFetch(ByVal cn As SqlCeConnection, ByVal criteria As FullCriteria)

        ''using the sql command object from database connection.
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            ' Between includes both bounds. The dates arrive as strings and are compared against
            ' FirstClassDate by the database, and with no ORDER BY the list keeps whatever order
            ' the query returns.
            cm.CommandText = "Select TrafficSchoolID from TrafficSchool Where InstructorID=@InstructorID and FirstClassDate Between @StartDate and @EndDate"
            cm.Parameters.AddWithValue("@InstructorID", criteria.InstructorID)
            cm.Parameters.AddWithValue("@StartDate", criteria.StartDate)
            cm.Parameters.AddWithValue("@EndDate", criteria.EndDate)
            Using dr As New SafeDataReader(cm.ExecuteReader)
                'using the data reader for populating business object.

                While dr.Read
                    'child object populated one child object at time.

                    Me.Add(TrafficSchoolRO.GetTrafficSchoolRO(dr.GetInt32(0)))

                End While

            End Using

        End Using
    End Sub

#End Region

End Class
