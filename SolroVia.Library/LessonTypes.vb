' Editable root collection of LessonType children that is loaded from the LessonTypes table and
' saved back in one pass. The fetch turns each row into an old child. The update deletes removed
' children first, then inserts new ones and updates the rest over one shared connection. Save
' wraps the base save and then clears the cached LessonTypeList and AppointmentTypes lookups so
' their next GetList calls reread the data.
Imports System.Collections.Generic
Imports Csla
Imports Csla.Data
Imports System.ComponentModel.DataAnnotations
Imports System.Security.Permissions
Imports System.Data.SqlServerCe

''' <summary>
''' LessonTypes (editable root list).<br/>
''' This is a generated <see cref="LessonTypes"/> business object.
''' This class is a root collection.
''' </summary>
''' <remarks>
''' The items of the collection are <see cref="LessonType"/> objects.
''' </remarks>
<Serializable()> _
Public Class LessonTypes
    Inherits BusinessListBase(Of LessonTypes, LessonType)

#Region " Business Methods "

    Public Overloads Sub Remove(ByVal id As String)
        ' Only the first match is removed; leaving the loop right after Remove stops enumeration
        ' of a collection that has just changed.
        For Each LessonType As LessonType In Me
            If LessonType.LessonTypeID = id Then
                Remove(LessonType)
                Exit For
            End If
        Next
    End Sub

    Public Function GetLessonTypeById(ByVal id As String) As LessonType
        For Each LessonType As LessonType In Me
            If LessonType.LessonTypeID = id Then
                Return LessonType
            End If
        Next
        ' No match yields Nothing, so callers must check the result before using it.
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs when a bound grid or list asks for a new row, which the constructor allows through
    ''' AllowNew. The child is created new and added before being returned.
    ''' </summary>
    Protected Overrides Function AddNewCore() As Object
        Dim newLessonType As LessonType = LessonType.NewLessonType()
        Add(newLessonType)
        Return newLessonType
    End Function


#End Region

#Region " Authorization Rules "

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

#End Region

#Region " Factory Methods "

    Public Shared Function GetLessonTypes() As LessonTypes
        Return DataPortal.Fetch(Of LessonTypes)(New Criteria())
    End Function

#End Region


#Region " Constructor "

    Private Sub New()
        AllowNew = True
    End Sub

#End Region

#Region " Ssl - DataPortal Methods "

    Public Overrides Function Save() As LessonTypes
        If Not CanEditObject() Then _
           Throw New System.Security.SecurityException("User not authorized to save LessonTypes")
        Dim result As LessonTypes = MyBase.Save()
        ' These calls run only after a successful save; if MyBase.Save throws, both caches keep
        ' their old contents.
        AppointmentTypes.InvalidateCache()
        LessonTypeList.InvalidateCache()
        Return result
    End Function

#If Not SILVERLIGHT Then
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        RaiseListChangedEvents = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand()
                cm.CommandType = CommandType.Text
                cm.CommandText = "Select LessonTypeID, Name, Description from LessonTypes"

                Using dr As New SafeDataReader(cm.ExecuteReader)
                    With dr
                        While .Read
                            Add(LessonType.GetLessonType(dr))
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

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()

            ' handle update
            For Each obj As LessonType In DeletedList
                obj.DeleteSelf(cn)
            Next
            ' The list is cleared only after every delete has run, so the removed items are not
            ' deleted again on a later save.
            DeletedList.Clear()

            ' IsNew picks the path: new children are inserted and receive their identity value,
            ' and existing ones are updated. Each child skips itself when it is not dirty.
            For Each obj As LessonType In Me
                If obj.IsNew Then
                    obj.Insert(cn)
                Else
                    obj.Update(cn)
                End If
            Next
        End Using

        RaiseListChangedEvents = True
    End Sub

#End If

#End Region

#Region " Ssl - Nested Classes "

    ''' <summary>
    ''' Empty marker type that routes DataPortal.Fetch to the DataPortal_Fetch overload that takes
    ''' it.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria
    End Class

#End Region

End Class
