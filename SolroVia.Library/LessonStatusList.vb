#If Not SILVERLIGHT Then
Imports System.ComponentModel.DataAnnotations
#End If
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

''' <summary>
''' LessonStatusList (read only list).<br/>
''' This is a generated <see cref="LessonStatusList"/> business object.
''' </summary>
<Serializable()> _
Public Class LessonStatusList
    Inherits NameValueListBase(Of Integer, String)

#Region " Shared Methods "
    ''' <summary>
    ''' Returns the key of the first row in load order. The query has no ORDER BY, so the
    ''' database decides which row is first.
    ''' </summary>
    Public Shared Function DefaultLessonStatus() As Integer
        'get the collection of values
        Dim list As LessonStatusList = GetList()

        'if there are one or more items then
        'return the key value for the first item
        If list.Count > 0 Then
            Return list.Items(0).Key

        Else
            'otherwise there are no values so
            'throw an exception
            Throw New NullReferenceException( _
                "No Appointment Status available; default Appointment Status can not be returned")
        End If
    End Function

    ''' <summary>
    ''' Gets a list of lesson status items.
    ''' </summary>
    Public Shared Function GetList() As LessonStatusList

        ' Loaded once and then shared by every caller in the process. Changes to LessonStatus
        ' rows are not seen until InvalidateCache is called.
        If mList Is Nothing Then
            mList = DataPortal.Fetch(Of LessonStatusList)(New Csla.NameValueListBase(Of Integer, String).Criteria(GetType(LessonStatusList)))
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
    Private Shared mList As LessonStatusList

#End Region

#Region " Constructor "

    ''' <summary>
    ''' Returns a <see cref="LessonStatusList"/> collection.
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
                cm.CommandText = "SELECT LessonStatusID,Name FROM LessonStatus"

                Using dr As New SafeDataReader(cm.ExecuteReader)
                    Me.IsReadOnly = False

                    With dr
                        While .Read()
                            ' The key is LessonStatusID and the value is Name. Names are not
                            ' checked for duplicates.
                            Me.Add(New NameValuePair(.GetInt32("LessonStatusID"), .GetString("Name")))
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
