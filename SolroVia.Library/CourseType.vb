' Editable child object for one course type row, holding an id, a name and a description.
' NewCourseType makes an unsaved one, and GetCourseType builds one from the current row of a
' reader supplied by the caller. Both mark the object as a child, so it is saved only when a
' caller passes an open connection to Insert, Update or DeleteSelf. Insert and Update do nothing
' for an object with no changes and mark it old after writing.
Imports Csla
Imports System.Data.SqlServerCe
Imports Csla.Data

<Serializable()> _
Public Class CourseType
    Inherits BusinessBase(Of CourseType)
#Region " Public Business Methods "
    Private mCourseTypeID As Integer = 0
    Private mName As String = String.Empty
    Private mDescription As String = String.Empty
    Public ReadOnly Property CourseTypeID() As Integer
        Get
            CanReadProperty("CourseTypeID", True)
            Return mCourseTypeID
        End Get
    End Property
    Public Property Name() As String
        Get
            CanReadProperty("Name", True)
            Return mName
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Name", True)
            ' PropertyHasChanged runs only on a real change. It marks the object dirty, which
            ' Insert and Update require before they write.
            If mName <> Value Then
                mName = Value
                PropertyHasChanged("Name")
            End If
        End Set
    End Property

    Public Property Description() As String
        Get
            CanReadProperty("Description", True)
            Return mDescription
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Description", True)
            If mDescription <> Value Then
                mDescription = Value
                PropertyHasChanged("Description")
            End If
        End Set
    End Property
    Protected Overrides Function GetIdValue() As Object
        Return mCourseTypeID
    End Function
    Protected Overrides Sub AddBusinessRules()
    End Sub
    Protected Overrides Sub AddInstanceBusinessRules()
    End Sub
    Protected Overrides Sub AddAuthorizationRules()
    End Sub
#End Region
#Region " Factory Methods "


    Friend Shared Function NewCourseType() As CourseType
        Return New CourseType
    End Function


    Friend Shared Function GetCourseType(ByVal dr As SafeDataReader) As CourseType
        Return New CourseType(dr)
    End Function

    Private Sub New()
        ' require use of factory methods
        MarkAsChild()

    End Sub


#End Region
#Region " Data Access "

    ''' <summary>
    ''' Expects the reader to be on a row with CourseTypeID, Name and Description columns. MarkOld
    ''' records that the object matches its row, so it is neither new nor dirty until a property
    ''' changes.
    ''' </summary>
    Private Sub New(ByVal dr As SafeDataReader)

        MarkAsChild()
        With dr
            mCourseTypeID = .GetInt32("CourseTypeID")
            mName = .GetString("Name")
            mDescription = .GetString("Description")
        End With
        MarkOld()

    End Sub

    ''' <summary>
    ''' Does nothing when there are no changes. The key the database assigns is read back into
    ''' mCourseTypeID.
    ''' </summary>
    Friend Sub Insert(ByVal cn As SqlCeConnection)

        If Not IsDirty Then Exit Sub
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandText = "INSERT INTO CourseTypes(Name, Description) values(@Name, @Description)"
            cm.CommandType = CommandType.Text
            cm.Parameters.AddWithValue("@Name", mName)
            cm.Parameters.AddWithValue("@Description", mDescription)
            cm.ExecuteNonQuery()
            ' SQL Server Compact runs one statement per command, so the key is read by a second
            ' execution on the same connection. The parameters are cleared because SELECT
            ' @@IDENTITY takes none.
            cm.Parameters.Clear()
            cm.CommandText = "SELECT @@IDENTITY"
            ' @@IDENTITY gives the identity value last generated on this connection, which is the
            ' one from the INSERT above. Convert.ToInt32 accepts whatever numeric type the scalar
            ' comes back as.
            mCourseTypeID = Convert.ToInt32(cm.ExecuteScalar())
            MarkOld()
        End Using

    End Sub
    Friend Sub Update(ByVal cn As SqlCeConnection)

        If Not IsDirty Then Exit Sub
        Using cm As SqlCeCommand = cn.CreateCommand
            ' The row is matched by mCourseTypeID, so the object must hold the key from Insert or
            ' from the reader.
            cm.CommandText = "Update CourseTypes Set Name=@Name, Description=@Description Where CourseTypeID=@CourseTypeID"
            cm.CommandType = CommandType.Text
            cm.Parameters.AddWithValue("@CourseTypeID", mCourseTypeID)
            cm.Parameters.AddWithValue("@Name", mName)
            cm.Parameters.AddWithValue("@Description", mDescription)
            cm.ExecuteNonQuery()
            MarkOld()
        End Using

    End Sub


    ''' <summary>
    ''' Deletes only an object that is dirty and already stored. Afterwards MarkNew flags it as new,
    ''' so a later save would insert it again.
    ''' </summary>
    Friend Sub DeleteSelf(ByVal cn As SqlCeConnection)
        If Not IsDirty Then Exit Sub
        If IsNew Then Exit Sub
        DeleteCourseType(cn, CStr(mCourseTypeID))
        MarkNew()

    End Sub

    ''' <summary>
    ''' Shared so a caller can delete by id without loading the object. The id is bound as text and
    ''' compared with CourseTypeID by the database.
    ''' </summary>
    Friend Shared Sub DeleteCourseType(ByVal cn As SqlCeConnection, ByVal id As String)
        Using cm As SqlCeCommand = cn.CreateCommand
            cm.CommandType = CommandType.Text
            cm.CommandText = "Delete From CourseTypes Where CourseTypeID=@CourseTypeID"

            cm.Parameters.AddWithValue("@CourseTypeID", id)
            cm.ExecuteNonQuery()
        End Using
    End Sub
#End Region
End Class
