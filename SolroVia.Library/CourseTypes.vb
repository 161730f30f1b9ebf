' Holds an editable, serializable list of CourseType children that is read from and written to a
' SQL Server Compact database through the CSLA data portal. GetCourseTypes fetches every row of
' the CourseTypes table in DataPortal_Fetch and builds one child per row. Save persists the
' changes through DataPortal_Update and then invalidates the CourseTypeList cache. The update runs
' inside a transaction scope on one shared connection: deletions go first, then inserts or
' updates. Lookup and removal by id scan the list in order.
Imports System.Data.SqlServerCe
Imports Csla

<Serializable()> _
Public Class CourseTypes
    Inherits Csla.BusinessListBase(Of CourseTypes, CourseType)
    ''' <summary>
    ''' Removes only the first child whose CourseTypeID matches and leaves the list unchanged when
    ''' none does. Exit For stops the loop right after the removal, so the enumerator is never
    ''' advanced over the changed list.
    ''' </summary>
    Public Overloads Sub Remove(ByVal id As String)
        For Each courseType As CourseType In Me
            If courseType.CourseTypeID = id Then
                Me.Remove(courseType)
                Exit For
            End If
        Next
    End Sub


    ''' <summary>
    ''' Returns the first matching child, or Nothing when no id matches, so callers must check the
    ''' result.
    ''' </summary>
    Public Function GetCourseTypeById(ByVal id As String) As Library.CourseType
        For Each courseType As CourseType In Me
            If courseType.CourseTypeID = id Then
                Return courseType
            End If
        Next
        Return Nothing

    End Function


    ''' <summary>
    ''' Create A CourseType
    ''' </summary>
    Protected Overrides Function AddNewCore() As Object
        ' Data binding calls this through AddNew, which works only because the constructor sets
        ' AllowNew.
        Dim item As CourseType = CourseType.NewCourseType
        Me.Add(item)
        Return item
    End Function

    Public Shared Function CanAddObject() As Boolean
        Return True
    End Function

    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

    Public Shared Function CanDeleteObject() As Boolean
        Return True
    End Function

    Public Shared Function CanEditObject() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Gets the list of course types
    ''' </summary>
    Public Shared Function GetCourseTypes() As Library.CourseTypes

        ' Criteria holds no filter, so the fetch loads the whole table.
        Return DataPortal.Fetch(Of CourseTypes)(New Criteria)
    End Function

    Private Sub New() ' Prevent direct creation
        ' Allow new items
        Me.AllowNew = True
    End Sub

    Public Overrides Function Save() As CourseTypes
        If Not CanEditObject() Then

            Throw New System.Security.SecurityException("User not authorized to save CourseTypes")

        End If

        ' The cache is invalidated only after the base save returns, so a save that throws leaves
        ' the cached list as it was.
        Dim result As CourseTypes = MyBase.Save()
        CourseTypeList.InvalidateCache()
        Return result

    End Function
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        ' List-changed events are turned off during the bulk load so binding is not notified once
        ' per row.
        RaiseListChangedEvents = False

        Using SQLconnection As New SqlCeConnection(Database.SolroViaDBConnection)
            SQLconnection.Open()

            Using SQLCommand As SqlCeCommand = SQLconnection.CreateCommand()
                SQLCommand.CommandType = CommandType.Text

                SQLCommand.CommandText = "Select CourseTypeID, Name, Description from CourseTypes"

                Using dr As New Csla.Data.SafeDataReader(SQLCommand.ExecuteReader)
                    With dr


                        While .Read
                            Me.Add(CourseType.GetCourseType(dr))
                        End While

                    End With
                End Using
            End Using

        End Using
        RaiseListChangedEvents = True

    End Sub

    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()

        RaiseListChangedEvents = False

        Using connection As New SqlCeConnection(Database.SolroViaDBConnection)
            connection.Open()
            ' Deletions run before inserts and updates. DeletedList is then cleared so the same
            ' rows are not deleted again on a later save.
            For Each CourseType As CourseType In DeletedList
                CourseType.DeleteSelf(connection)
            Next

            ' Clear the list of child objects to be deleted
            Me.DeletedList.Clear()

            For Each CourseType As CourseType In Me
                ' IsNew decides whether the child is inserted or updated.
                If CourseType.IsNew Then
                    CourseType.Insert(connection)
                Else
                    CourseType.Update(connection)
                End If
            Next
        End Using

        RaiseListChangedEvents = True

    End Sub

    <Serializable()> _
    Private Class Criteria
        ' Any data needed to determine which objects to retrieve from the database
        ' should be declared here
    End Class

    
End Class
