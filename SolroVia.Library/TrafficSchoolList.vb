Imports System
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data


''' <summary>
''' Read-only list of enrollment id/name pairs, ordered by TrafficSchoolID. With no arguments it
''' returns all rows. With three arguments it returns only rows matching every non-empty one.
''' </summary>
<Serializable()> _
Public Class TrafficSchoolList
    Inherits ReadOnlyListBase(Of TrafficSchoolList, TrafficSchoolInfo)

#Region " Business Methods "


#End Region

#Region " Data Access "

    Public Shared Function GetTrafficSchoolList() As TrafficSchoolList

        Return DataPortal.Fetch(Of TrafficSchoolList)(New Criteria())

    End Function

    Public Shared Function GetTrafficSchoolList(ByVal FirstName As String, ByVal LastName As String, ByVal Telephone As String) As TrafficSchoolList

        Return DataPortal.Fetch(Of TrafficSchoolList)(New FullCriteria(FirstName, LastName, Telephone))

    End Function


#End Region

    <Serializable()> _
    Private Class Criteria
        ' no criteria is required because we are fetching all data
    End Class

#Region " Private methods "

    Private Sub New()
        ' prevent direct creation
    End Sub

    Private Overloads Sub DataPortal_Fetch(ByVal criteria As Criteria)

        ' An empty filter makes Fetch keep every row.
        Fetch("")
    End Sub


    Private Overloads Sub DataPortal_Fetch(ByVal criteria As FullCriteria)

        Fetch(criteria.FirstName, criteria.LastName, criteria.Telephone)

    End Sub
#End Region

    <Serializable()> _
    Private Class FullCriteria
        Private mFirstName As String
        Private mLastName As String
        Private mTelephone As String


        Public ReadOnly Property FirstName() As String
            Get
                Return mFirstName
            End Get
        End Property

        Public ReadOnly Property LastName() As String
            Get
                Return mLastName
            End Get
        End Property

        Public ReadOnly Property Telephone() As String
            Get
                Return mTelephone
            End Get
        End Property

        Public Sub New(ByVal FirstName As String, ByVal LastName As String, ByVal Telephone As String)
            mFirstName = FirstName
            mLastName = LastName
            mTelephone = Telephone
        End Sub

    End Class

    ''' <summary>
    ''' Loads all enrollments and keeps those whose Name starts with nameFilter.
    ''' </summary>
    Private Overloads Sub Fetch(ByVal nameFilter As String)

        Dim info As TrafficSchoolInfo

        ' don't raise the ListChanged event while we are being filled
        Me.RaiseListChangedEvents = False

        ' open a connection to the database
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()

            ' create the command to retrieve the customer data
            Using cm As SqlCeCommand = cn.CreateCommand()
                cm.CommandType = CommandType.Text
                ' Both name parts are right-trimmed, so Name has exactly one space between them:
                ' 'Ann   ' and 'Lee ' give "Ann Lee". The vbTab is the only whitespace before
                ' FROM, so removing it without adding a space would join the name expression to
                ' FROM.
                cm.CommandText = "SELECT TrafficSchoolID,rtrim(FirstName) + ' ' + rtrim(Lastname)" & _
                vbTab & "FROM TrafficSchool Order By TrafficSchoolID"
                Using dr As New SafeDataReader(cm.ExecuteReader())

                    ' temporarily allow the list to be modified
                    Me.IsReadOnly = False

                    ' fill the list with data from the database
                    While dr.Read()

                        ' create the TrafficSchoolInfo object from the data in the database
                        info = New TrafficSchoolInfo(dr.GetInt32(0), dr.GetString(1))

                        ' add the TrafficSchoolInfo to the collection if it matches the name filter
                        If Len(nameFilter) = 0 OrElse info.Name.IndexOf(nameFilter) = 0 Then
                            ' A row is kept when its Name starts with nameFilter. IndexOf compares
                            ' case-sensitively with the current culture, so "ann" does not match
                            ' "Ann Lee". Len of Nothing is 0, so a Nothing filter keeps every row,
                            ' as "" does.
                            Me.Add(info)
                        End If
                    End While

                    ' set the list to read-only
                    Me.IsReadOnly = True

                End Using

            End Using

        End Using

        ' raise the ListChanged event because we are done filling the list
        Me.RaiseListChangedEvents = True

    End Sub


    ''' <summary>
    ''' Search by any mix of first name, last name and home phone. User text goes in only as
    ''' parameter values, never into the SQL text.
    ''' </summary>
    Private Overloads Sub Fetch(ByVal FirstName As String, ByVal LastName As String, ByVal Telephone As String)

        Dim strSQl As String = String.Empty
        Dim strWhere As String = String.Empty

        strSQl = "SELECT TrafficSchoolID,rtrim(FirstName) + ' ' + rtrim(Lastname) FROM TrafficSchool"

        ' Each non-empty argument adds one LIKE condition, joined with AND. Nothing and "" both
        ' mean no condition on that field.
        If Len(FirstName) > 0 Then
            strWhere = " FirstName Like @FirstName "
        End If

        If Len(LastName) > 0 Then
            If Len(strWhere) > 0 Then
                strWhere = strWhere & " AND LastName Like @LastName"
            Else
                strWhere = " LastName Like @LastName"
            End If
        End If

        If Len(Telephone) > 0 Then
            If Len(strWhere) > 0 Then
                strWhere = strWhere & " AND HomePhone Like @Telephone"
            Else
                strWhere = " HomePhone Like @Telephone"
            End If
        End If

        If Len(strWhere) > 0 Then
            ' With no conditions the query returns every enrollment, in the same order as the
            ' no-argument factory.
            strSQl = strSQl & " WHERE " & strWhere & " Order by TrafficSchoolID"
        Else
            strSQl = strSQl & " Order by TrafficSchoolID"
        End If


        ' don't raise the ListChanged event while we are being filled
        Me.RaiseListChangedEvents = False


        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            ' create the command to retrieve the customer data
            Using cm As SqlCeCommand = cn.CreateCommand()
                cn.Open()
                cm.CommandText = strSQl
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                ' Parameters are added under the same Len tests that built strWhere, so every
                ' @name in the SQL has exactly one value. Keep both in step when adding a field.
                ' Each term is wrapped in %, so it matches anywhere in the column: "555" matches
                ' "(555) 123-4567".
                If Len(FirstName) > 0 Then cm.Parameters.AddWithValue("@FirstName", "%" & FirstName & "%")
                If Len(LastName) > 0 Then cm.Parameters.AddWithValue("@LastName", "%" & LastName & "%")
                If Len(Telephone) > 0 Then cm.Parameters.AddWithValue("@Telephone", "%" & Telephone & "%")
                Using dr As New SafeDataReader(cm.ExecuteReader())

                    ' temporarily allow the list to be modified
                    Me.IsReadOnly = False

                    ' fill the list with data from the database
                    While dr.Read()

                        ' create the TrafficSchoolInfo object from the data in the database
                        Dim carreer As TrafficSchoolInfo = New TrafficSchoolInfo(dr.GetInt32(0), dr.GetString(1))

                        Me.Add(carreer)
                    End While

                    ' set the list to read-only
                    Me.IsReadOnly = True

                End Using

            End Using

        End Using

        ' raise the ListChanged event because we are done filling the list
        Me.RaiseListChangedEvents = True

    End Sub

End Class
