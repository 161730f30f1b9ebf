' Caches the id-and-name pairs of all course types in one shared list for lookups. GetList fetches
' through the data portal on first use and keeps the instance in mList until InvalidateCache
' clears it. DefaultType reads the first pair of that cached list.
Imports Csla.Data
Imports System.Data.SqlServerCe
Imports Csla

<Serializable()> _
Public Class CourseTypeList
    Inherits NameValueListBase(Of Integer, String)

    Public Shared Function DefaultType() As Integer
        Dim Data As CourseTypeList = CourseTypeList.GetList
        If Data.Count > 0 Then
            ' The first pair is the first row returned by a SELECT with no ORDER BY, so which type
            ' becomes the default depends on the database's row order.
            Dim x As NameValueListBase(Of Integer, String).NameValuePair = CType(Data.Items(0), NameValueListBase(Of Integer, String).NameValuePair)
            Return x.Key
        End If
        ' An empty CourseTypes table leaves no default, which is reported by throwing.
        Throw New NullReferenceException("No Type available; default Type can not be returned")
    End Function
#Region " Business Methods "

    ' holds a reference to the Singleton instance of this object 
    Private Shared mList As CourseTypeList

    ''' <summary>
    ''' Loads from the database only on the first call, or after InvalidateCache, which saving
    ''' CourseTypes calls. Later calls return the same instance.
    ''' </summary>
    Public Shared Function GetList() As CourseTypeList

        If mList Is Nothing Then

            ' Criteria here is the one nested in NameValueListBase, built from the list's own
            ' type.
            mList = DataPortal.Fetch(Of CourseTypeList) _
            (New Criteria(GetType(CourseTypeList)))

        End If
        Return mList

    End Function

    Public Shared Sub InvalidateCache()
        mList = Nothing
    End Sub

#End Region

#Region " Data Access "

    Private Sub New()
        ' prevent direct creation
    End Sub

    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)
        ' Loads with the same pattern as CourseList: events off, and IsReadOnly lowered only while
        ' pairs are added.
        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                cm.CommandText = "SELECT CourseTypeID,Name FROM  CourseTypes"
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    With dr
                        While .Read

                            Add(New NameValuePair(.GetInt32("CourseTypeID"), .GetString("Name")))

                        End While
                    End With
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True

    End Sub


#End Region

End Class
