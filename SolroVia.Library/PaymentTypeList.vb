' Keeps a list of payment type IDs and names in one shared field for the whole process. GetList
' loads the list through the DataPortal on first use and returns that same instance afterwards. It
' keeps doing so until InvalidateCache clears the field, so callers that change the PaymentTypes
' table must invalidate before the change shows up. DefaultPaymentType takes the key of the first
' loaded entry.
Imports System.Data.SqlServerCe
Imports Csla

<Serializable()> _
Public Class PaymentTypeList

    Inherits NameValueListBase(Of Integer, String)

#Region "  Business Methods  "

    Private Shared mList As PaymentTypeList

    Public Shared Function DefaultPaymentType() As Integer

        Dim selectedList As PaymentTypeList = PaymentTypeList.GetList

        If selectedList.Count > 0 Then
            ' "First" is the order the query returned; the SELECT has no ORDER BY.
            Return selectedList.Items(0).Key
        Else
            ' An empty table raises an error here rather than returning a key that does not exist.
            Throw New System.NullReferenceException( _
                "No Payment Type available; default Payment Type can not be returned")
        End If

    End Function

#End Region

#Region "  Factory Methods  "

    Public Shared Function GetList() As PaymentTypeList

        If mList Is Nothing Then
            mList = DataPortal.Fetch(Of PaymentTypeList) _
                (New Criteria(GetType(PaymentTypeList)))
        End If
        Return mList

    End Function

    ''' <summary>
    ''' The next GetList call reloads the list from the database.
    ''' </summary>
    Public Shared Sub InvalidateCache()

        mList = Nothing

    End Sub

#End Region

#Region "  Constructor  "

    Private Sub New()
        ' allow only via factory methods
    End Sub

#End Region

#Region "  Data Access  "

    Private Overloads Sub DataPortal_Fetch( _
        ByVal criteria As Criteria)

        RaiseListChangedEvents = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                cm.CommandText = "SELECT PaymentTypeID,Name FROM PaymentTypes"
                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    With dr
                        Do While .Read
                            ' Columns are read by name, so their order in the SELECT does not
                            ' matter here.
                            Add(New NameValuePair( _
                                .GetInt32("PaymentTypeID"), .GetString("Name")))
                        Loop
                    End With
                    IsReadOnly = True
                End Using
            End Using
        End Using

        RaiseListChangedEvents = True

    End Sub

#End Region

End Class
