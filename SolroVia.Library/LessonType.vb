Imports Csla
Imports Csla.Data

#If Not SILVERLIGHT Then
Imports System.Data.SqlServerCe
Imports System.ComponentModel.DataAnnotations
#End If

''' <summary>
''' LessonType (editable child object).<br/>
''' This is a generated <see cref="LessonType"/> business object.
''' </summary>
<Serializable()> _
Public Class LessonType
    Inherits BusinessBase(Of LessonType)

#Region " Business Methods "

    ''' <summary>
    ''' Holds the LessonTypeID value.
    ''' </summary>
    Private mLessonTypeID As Integer = 0
    ''' <summary>
    ''' Gets the LessonTypeID value.
    ''' </summary>
    ''' <returns>The LessonTypeID value as an <see cref="Integer"/>.</returns>
    Public ReadOnly Property LessonTypeID() As Integer
        Get
            CanReadProperty("LessonTypeID", True)
            Return mLessonTypeID
        End Get
    End Property

    ''' <summary>
    ''' Holds the Name value.
    ''' </summary>
    Private mName As String = String.Empty
    ''' <summary>
    ''' Gets and sets the name.
    ''' </summary>
    '''<value>The Name value as a <see cref="String"/>.</value>
    Public Property Name() As String
        Get
            CanReadProperty("Name", True)
            Return mName
        End Get
        Set(ByVal Value As String)
            CanWriteProperty("Name", True)
            ' VB string comparison treats Nothing and empty text as equal, so changing one to
            ' the other does not mark the object dirty.
            If mName <> Value Then
                mName = Value
                PropertyHasChanged("Name")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds the Description value.
    ''' </summary>
    Private mDescription As String = String.Empty
    ''' <summary>
    ''' Gets or sets the description.
    ''' </summary>
    '''<value>The Description value as a <see cref="String"/>.</value>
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

    ''' <summary>
    ''' Returns the value of the Id property.
    ''' </summary>
    ''' <returns>The LessonTypeID value as an <see cref="Integer"/>.</returns>
    Protected Overrides Function GetIdValue() As Object
        Return mLessonTypeID
    End Function

    ''' <summary>
    ''' Override this method to add your own shared business rules.
    ''' </summary>
    Protected Overrides Sub AddBusinessRules()
    End Sub

    ''' <summary>
    ''' Override this method to add your own non-shared (instance) business rules.
    ''' </summary>
    Protected Overrides Sub AddInstanceBusinessRules()
    End Sub

    ''' <summary>
    ''' Override this method to set up authorization rules for your security model
    ''' or to add your own permission rules.
    ''' </summary>
    Protected Overrides Sub AddAuthorizationRules()
    End Sub

#End Region

#Region " Ssl API "

    Friend Shared Function NewLessonType() As LessonType
        Return New LessonType()
    End Function

    Friend Shared Function GetLessonType(dr As SafeDataReader) As LessonType
        Return New LessonType(dr)
    End Function

#End Region

    ''' <summary>
    ''' As a child object, a lesson type is saved only through its parent LessonTypes list,
    ''' never by itself.
    ''' </summary>
    Private Sub New()
        ' Prevent direct creation 
        MarkAsChild()
    End Sub

    Private Sub New(dr As SafeDataReader)
        ' Prevent direct creation 
        MarkAsChild()
        ' Reads the row the reader is currently on. The caller moves the reader forward.
        With dr
            mLessonTypeID = .GetInt32("LessonTypeID")
            mName = .GetString("Name")
            mDescription = .GetString("Description")
        End With
        ' Marking it old makes a loaded row clean and not new, so saving the list leaves it
        ' alone until it is edited.
        MarkOld()
    End Sub

    Friend Sub Insert(ByVal cn As SqlCeConnection)
        ' A row added but never edited, such as a blank grid row, is not inserted.
        If Not IsDirty Then Return

        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandText = "INSERT INTO LessonTypes(Name, Description) values(@Name, @Description)"
            cm.CommandType = CommandType.Text
            cm.Parameters.AddWithValue("@Name", mName)
            cm.Parameters.AddWithValue("@Description", mDescription)
            cm.ExecuteNonQuery()
            cm.CommandText = "SELECT @@IDENTITY"
            cm.Parameters.Clear()
            mLessonTypeID = Convert.ToInt32(cm.ExecuteScalar())
            ' The row now counts as existing, so the next save runs Update instead of Insert.
            MarkOld()
        End Using
    End Sub

    Friend Sub Update(ByVal cn As SqlCeConnection)

        If Not IsDirty Then Return

        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandText = "Update LessonTypes Set Name=@Name, Description=@Description" & _
                             " Where LessonTypeID=@LessonTypeID"
            cm.CommandType = CommandType.Text
            ' The parameters are named, so their order does not have to match the SQL text.
            cm.Parameters.AddWithValue("@LessonTypeID", mLessonTypeID)
            cm.Parameters.AddWithValue("@Name", mName)
            cm.Parameters.AddWithValue("@Description", mDescription)
            cm.ExecuteNonQuery()
            MarkOld()
        End Using
    End Sub

    Friend Sub DeleteSelf(ByVal cn As SqlCeConnection)

        ' if we're not dirty then don't update the database.
        If Not IsDirty Then Return

        ' if we're new then don't update the database.
        If IsNew Then Return

        DeleteLessonType(cn, mLessonTypeID)
        ' Marked new so a later save would insert it again rather than update a missing row.
        MarkNew()
    End Sub

    ''' <summary>
    ''' Shared, so a row can be deleted by key without loading the object first.
    ''' </summary>
    Friend Shared Sub DeleteLessonType(ByVal cn As SqlCeConnection, ByVal id As String)
        Using cm As SqlCeCommand = cn.CreateCommand()
            cm.CommandType = CommandType.Text
            cm.CommandText = "Delete From LessonTypes Where LessonTypeID=@LessonTypeID"
            cm.Parameters.AddWithValue("@LessonTypeID", id)
            cm.ExecuteNonQuery()
        End Using
    End Sub

End Class
