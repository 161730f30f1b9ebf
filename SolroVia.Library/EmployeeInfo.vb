' Holds one employee's ID and display name as a read-only CSLA object; EmployeeList builds each
' one from a query row through the Friend constructor, and instances compare by ID and display as
' their name.
Imports Csla

<Serializable()> _
Public Class EmployeeInfo
    Inherits ReadOnlyBase(Of EmployeeInfo)

    Private mId As Integer
    Private mName As String

    Public Property Id() As Integer
        Get
            Return mId
        End Get
        Friend Set(ByVal value As Integer)
            mId = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return mName
        End Get
        Friend Set(ByVal value As String)
            mName = value
        End Set
    End Property


    ' simple rule: EmployeeInfo is unique on Id
    Protected Overrides Function GetIdValue() As Object
        ' Two instances with the same mId count as the same object in CSLA, even if their names
        ' differ.
        Return mId
    End Function

    Public Overrides Function ToString() As String
        Return mName
    End Function

    Private Sub New()
        ' prevent direct creation
    End Sub

    Friend Sub New(ByVal newId As Integer, ByVal newName As String)
        ' allow only a DataReader to create
        mId = newId
        mName = newName
    End Sub

End Class
