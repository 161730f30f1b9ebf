' Loads lightweight appointment rows into a read-only list for display or picking, each row
' holding only the appointment id and the student's full name. Callers use one of two shared
' GetDMVAppointmentList overloads, and each sends a different criteria object through the CSLA
' data portal. The data portal calls the DataPortal_Fetch overload whose parameter type matches,
' and that overload hands off to one of two private Fetch routines. Both routines query SQL Server
' Compact, joining [DMV Appointments] to Students, and build one DmvAppointmentInfo per row; items
' are created only by the list, through the Friend constructor.
Imports System.Data.SqlServerCe

<Serializable()> _
Public Class DmvAppointmentInfo
  Inherits Csla.ReadOnlyBase(Of DmvAppointmentInfo)

#Region " Business Methods "
  Private mId As Integer
  Private mName As String = String.Empty
  Public Property Id() As Integer
    Get
      Return mId
    End Get
    Friend Set(ByVal Value As Integer)
      mId = Value
    End Set
  End Property

  Public Property Name() As String
    Get
      Return mName
    End Get
    Friend Set(ByVal Value As String)
      mName = Value
    End Set
  End Property
#End Region

#Region " Csla Framework "

#Region "  Common Methods "

  ''' <summary>
  ''' The appointment id is the identity CSLA uses when comparing info objects, so two items with
  ''' the same id count as equal.
  ''' </summary>
  Protected Overloads Overrides Function GetIdValue() As Object
    Return mId
  End Function

  ''' <summary>
  ''' Returning the name lets bound list controls show the student's full name without a display
  ''' member.
  ''' </summary>
  Public Overloads Overrides Function ToString() As String
    Return mName
  End Function

#End Region

#End Region

  Private Sub New()   'We want this object automatic maintained by the parent list object so we hid public new()
    ' prevent direct creation
  End Sub

  ' Allow the parent list to create the child object directly.
  Friend Sub New(ByVal id As Integer, ByVal name As String)
    ' The fields are set once here; the Friend setters are the only other way to change them.
    mId = id
    mName = name
  End Sub

End Class

<Serializable()> _
Public Class DmvAppointmentList
  Inherits Csla.ReadOnlyListBase(Of DmvAppointmentList, DmvAppointmentInfo)

#Region " Facality methods for selection criteria "

#Region "Get Without Input Parameter"
  ''' <summary>
  ''' This Overload Get method just retrieve everything meet the where clause
  ''' specified in the Fetch method
  ''' </summary>
  ''' <returns>DMVAppointmentList</returns>
  ''' <remarks></remarks>
  Public Overloads Shared Function GetDMVAppointmentList() As DmvAppointmentList
    ' The empty Criteria selects the DataPortal_Fetch(Criteria) overload, which loads every
    ' appointment with no name filter.
    Return Csla.DataPortal.Fetch(Of DmvAppointmentList)(New Criteria())
  End Function

#End Region

#Region "Get with Input Parameters"
  Public Overloads Shared Function GetDMVAppointmentList(ByVal FirstName As String, ByVal LastName As String, ByVal Telephone As String) As DmvAppointmentList
    ' Any of the three values may be empty or Nothing; Fetch skips a filter whose value has length
    ' 0, and with all three empty it returns every appointment ordered by student id.
    Return Csla.DataPortal.Fetch(Of DmvAppointmentList)(New FullCriteria(FirstName, LastName, Telephone))
  End Function
#End Region

#End Region


#Region " Constructor "
  Private Sub New()
    ' Prevents public creation outside the factory
  End Sub

#End Region

#Region " Factory Methods  "

#Region "Data Portal Methods "
  Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
    ' Passing an empty filter makes the name test in Fetch accept every row.
    Fetch("")
  End Sub

  Private Sub DataPortal_Fetch(ByVal criteria As FullCriteria)
    Fetch(criteria.FirstName, criteria.LastName, criteria.Telephone)
  End Sub
#End Region

#Region " Fetch methods"
  ''' <summary>
  ''' The filter is applied in memory after reading, not in SQL: a row is kept when the filter is
  ''' empty or the name starts with it. Example: filter "Ann" keeps "Ann Lee" but drops "Joanne
  ''' Ann", because IndexOf must return 0; the test is case-sensitive.
  ''' </summary>
  Private Sub Fetch(ByVal nameFilter As String)
    ' disable list changed events until data load is complete.
    RaiseListChangedEvents = False

    ' open connection
    Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
      cn.Open()

      ' create the command
      Using cm As SqlCeCommand = cn.CreateCommand
        cm.CommandType = CommandType.Text
        ' The RIGHT OUTER JOIN keeps appointments that have no matching student; their
        ' concatenated name comes back NULL, which SafeDataReader turns into an empty string.
        ' There is no ORDER BY, so rows arrive in whatever order the database returns.
        cm.CommandText = "SELECT [DMV Appointments].DMVAppointmentID, " & _
                         "Students.FirstName + ' ' + Students.LastName AS Name " & _
                         "FROM Students RIGHT OUTER JOIN [DMV Appointments] " & _
                         "ON Students.StudentID = [DMV Appointments].StudentID"

        ' create business object in data reader
        Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
          ' ReadOnlyListBase rejects Add while IsReadOnly is True, so the flag is lifted only for
          ' the load and set back afterwards.
          Me.IsReadOnly = False
          While dr.Read
            Dim obj As New DmvAppointmentInfo( _
              dr.GetInt32(0), dr.GetString(1))
            If Len(nameFilter) = 0 OrElse obj.Name.IndexOf(nameFilter) = 0 Then
              Me.Add(obj)
            End If
          End While

          ' force the collection to be read-only
          Me.IsReadOnly = True
        End Using
      End Using
    End Using

    ' enable list changed events
    RaiseListChangedEvents = True
  End Sub

  Private Sub Fetch(ByVal FirstName As String, ByVal LastName As String, ByVal Telephone As String)
    Dim selectClause As String = String.Empty
    Dim whereClause As String = String.Empty

    selectClause = "SELECT [DMV Appointments].DMVAppointmentID, " & _
                         "Students.FirstName + ' ' + Students.LastName AS Name " & _
                         "FROM Students RIGHT OUTER JOIN [DMV Appointments] " & _
                         "ON Students.StudentID = [DMV Appointments].StudentID "

    ' Each clause is added only when its argument is non-empty, and the matching parameter is
    ' added under the same condition further down, so the two blocks must stay in step.
    If Len(FirstName) > 0 Then
      whereClause = " FirstName Like @FirstName "
    End If

    If Len(LastName) > 0 Then
      If Len(whereClause) > 0 Then
        whereClause &= " AND LastName Like @LastName"
      Else
        whereClause = " LastName Like @LastName"
      End If
    End If

    If Len(Telephone) > 0 Then
      If Len(whereClause) > 0 Then
        whereClause &= " AND HomePhone Like @Telephone"
      Else
        whereClause = " HomePhone Like @Telephone"
      End If
    End If

    ' Both branches sort by the appointment's student id.
    If Len(whereClause) > 0 Then
      selectClause = selectClause & " WHERE " & whereClause & _
                     " Order by [Dmv Appointments].StudentID"
    Else
      selectClause &= " Order by [Dmv Appointments].StudentID"
    End If

    ' disable list changed events until data load is complete.
    RaiseListChangedEvents = False

    ' open connection
    Using cn As New SqlCeConnection(Database.SolroViaDBConnection)

      ' create the command
      Using cm As SqlCeCommand = cn.CreateCommand
        cn.Open()
        cm.CommandText = selectClause
        cm.CommandType = CommandType.Text
        cm.Connection = cn

        If Len(FirstName) > 0 Then
          ' Wrapping the value in % makes the match a contains test, and any % or _ inside the
          ' value also acts as a wildcard.
          cm.Parameters.AddWithValue("@FirstName", "%" & FirstName & "%")
        End If
        If Len(LastName) > 0 Then
          cm.Parameters.AddWithValue("@LastName", "%" & LastName & "%")
        End If
        If Len(Telephone) > 0 Then
          cm.Parameters.AddWithValue("@Telephone", "%" & Telephone & "%")
        End If

        ' create business object in data reader
        Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
          Me.IsReadOnly = False
          While dr.Read
            Dim obj As New DmvAppointmentInfo( _
              dr.GetInt32(0), dr.GetString(1))
            ' No in-memory filter is applied here, because all filtering was done by the WHERE
            ' clause.
            Me.Add(obj)
          End While
          Me.IsReadOnly = True
        End Using
      End Using
    End Using

    ' enable list changed events
    RaiseListChangedEvents = True
  End Sub
#End Region

#End Region

#Region " Criteria  ( deriving Work Partial Class "
  ''' <summary>
  ''' Empty marker type whose only job is to route the data portal to the parameterless fetch.
  ''' </summary>
  <Serializable()> _
  Private Class Criteria
  End Class

  ''' <summary>
  ''' Carries the three search values through the data portal; it is Serializable so it can cross to
  ''' a remote portal.
  ''' </summary>
  <Serializable()> Private Class FullCriteria
#Region " Readonly Properties "
    Private mFirstName As String
    Public ReadOnly Property FirstName() As String
      Get
        Return mFirstName
      End Get
    End Property

    Private mLastName As String
    Public ReadOnly Property LastName() As String
      Get
        Return mLastName
      End Get
    End Property

    Private mTelephone As String
    Public ReadOnly Property Telephone() As String
      Get
        Return mTelephone
      End Get
    End Property
#End Region

    Public Sub New(ByVal FirstName As String, ByVal LastName As String, ByVal Telephone As String)
      Me.mFirstName = FirstName
      Me.mLastName = LastName
      Me.mTelephone = Telephone
    End Sub
  End Class
#End Region

End Class
