#If Not SILVERLIGHT Then
Imports System.ComponentModel.DataAnnotations
#End If
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

''' <summary>
''' LessonTypeList (read only list).<br/>
''' This is a generated <see cref="LessonTypeList"/> business object.
''' </summary>
<Serializable()> _
Public Class LessonTypeList
    Inherits NameValueListBase(Of Integer, String)

#Region " Shared Methods "
    ''' <summary>
    ''' Returns the key of the first row in load order. The query has no ORDER BY, so the
    ''' database decides which row is first.
    ''' </summary>
    Public Shared Function DefaultLessonType() As Integer
        'get the collection of values
        Dim list As LessonTypeList = GetList()

        'if there are one or more items then
        'return the key value for the first item
        If list.Count > 0 Then
            Return list.Items(0).Key

        Else
            'otherwise there are no values so
            'throw an exception
            Throw New NullReferenceException( _
                "No Lesson Type available; default Lesson Type can not be returned")
        End If
    End Function

    ''' <summary>
    ''' Gets a list of <see cref="LessonType"/> items.
    ''' </summary>
    Public Shared Function GetList() As LessonTypeList

        ' Loaded once and then shared by every caller in the process; saving LessonTypes calls
        ' InvalidateCache.
        If mList Is Nothing Then
            mList = DataPortal.Fetch(Of LessonTypeList)(New Csla.NameValueListBase(Of Integer, String).Criteria(GetType(LessonTypeList)))
        End If
        Return mList

    End Function

    ''' <summary>
    ''' Resets the cache used by the <see cref="GetList">GetList</see>
    ''' call so the next call will get fresh data from
    ''' from the database.
    ''' </summary>
    Public Shared Sub InvalidateCache()
        ' The next GetList call reads the database again.
        mList = Nothing
    End Sub

    ''' <summary>
    ''' Holds the cached list of values.
    ''' </summary>
    Private Shared mList As LessonTypeList

#End Region

#Region " Constructor "

    ''' <summary>
    ''' Returns a <see cref="LessonTypeList"/> collection.
    ''' </summary>
    Private Sub New()
        ' prevent direct creation
    End Sub

#End Region

#Region " DataPortal Methods "
#If Not SILVERLIGHT Then


    Private Sub DataPortal_Fetch(ByVal criteria As NameValueListBase(Of Integer, String).Criteria)

        ' Events stay off while loading, and read-only is lifted only while rows are added,
        ' then set again before the reader closes.
        Me.RaiseListChangedEvents = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand()
                cm.CommandType = CommandType.Text
                cm.CommandText = "SELECT LessonTypeID,Name FROM LessonTypes"

                Using dr As New SafeDataReader(cm.ExecuteReader)
                    Me.IsReadOnly = False

                    With dr
                        While .Read()
                            ' The key is LessonTypeID and the value is Name. Names are not
                            ' checked for duplicates.
                            Me.Add(New NameValuePair(.GetInt32("LessonTypeID"), .GetString("Name")))
                        End While
                    End With

                    Me.IsReadOnly = True
                End Using
            End Using
        End Using

        Me.RaiseListChangedEvents = True
    End Sub

#End If
#End Region

End Class
