' Provides the student types as ID-to-name pairs, cached in a shared field. The first GetList call
' fetches them through the data portal, and later calls return that same instance until
' InvalidateCache clears it. DefaultType reads through the cache and returns the first pair's key.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

<Serializable()> _
Public Class StudentTypeList
    Inherits NameValueListBase(Of Integer, String)

#Region " Business Methods "

    ''' <summary>
    ''' The first key is whichever row the unordered SELECT returned first; an empty StudentTypes
    ''' table makes this throw instead of returning 0.
    ''' </summary>
    Public Shared Function DefaultType() As Integer
        Dim Type As StudentTypeList = StudentTypeList.GetList
        If Type.Count > 0 Then
            Return Type.Items(0).Key
        Else
            Throw New NullReferenceException("No Type available; default Type can not be returned")
        End If
    End Function

#End Region

#Region " Factory Methods "

    ''' <summary>
    ''' Shared by all callers in the process and reset only by InvalidateCache.
    ''' </summary>
    Private Shared mList As StudentTypeList

    Private Sub New()
    End Sub

    Public Shared Function GetList() As StudentTypeList
        If mList Is Nothing Then
            ' Criteria here is the base class's own criteria type, built from this list's type.
            mList = DataPortal.Fetch(Of StudentTypeList)(New Criteria(GetType(StudentTypeList)))
        End If
        Return mList
    End Function

    Public Shared Sub InvalidateCache()
        mList = Nothing
    End Sub

#End Region

#Region " Data Access "

    Private Overloads Sub DataPortal_Fetch(ByVal criteria As Criteria)
        Me.RaiseListChangedEvents = False

        Using cn As SqlCeConnection = New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                cm.CommandText = "SELECT StudentTypeID,Name " & _
                    "FROM  StudentTypes"
                Using dr As New SafeDataReader(cm.ExecuteReader)
                    Me.IsReadOnly = False
                    With dr
                        Do While .Read
                            Me.Add(New NameValuePair( _
                                .GetInt32("StudentTypeID"), _
                                .GetString("Name")))
                        Loop
                    End With
                    Me.IsReadOnly = True
                End Using
            End Using
        End Using

        Me.RaiseListChangedEvents = True
    End Sub

#End Region

End Class
