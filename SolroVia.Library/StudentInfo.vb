' Holds one student's summary row (ID, display name, phone, city, zip) as an immutable item for
' lists. Values are set only through the Friend constructor or the Friend setters, so only code in
' this library can change them. The ID gives the object its identity.
Imports system.Text
Imports Csla

''' <summary>
''' StudentInfo(Base)
''' </summary>
<Serializable()> _
Public Class StudentInfo
    Inherits ReadOnlyBase(Of StudentInfo)

    Private mId As Integer
    Private mName As String = String.Empty
    Private mTelephone As String = String.Empty
    Private mCity As String = String.Empty
    Private mZipcode As String = String.Empty


    Public Property Id() As Integer
        Get
            Return mId
        End Get
        Friend Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return mName
        End Get
        Friend Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    Public Property Telephone() As String
        Get
            Return mTelephone
        End Get
        Friend Set(ByVal value As String)
            mTelephone = value
        End Set
    End Property

    Public Property City() As String
        Get
            Return mCity
        End Get
        Friend Set(ByVal value As String)
            mCity = value
        End Set
    End Property

    Public Property Zipcode() As String
        Get
            Return mZipcode
        End Get
        Friend Set(ByVal value As String)
            mZipcode = value
        End Set
    End Property

    ''' <summary>
    ''' The base class uses this value as the object's identity, so items are told apart by
    ''' StudentID alone.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return mId
    End Function

    ''' <summary>
    ''' Returns the display name, so any code that formats the item as text shows the student's name
    ''' rather than the type name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return mName
    End Function

    ''' <summary>
    ''' Kept private so outside code cannot create an empty item; the constructor that takes values
    ''' is Friend.
    ''' </summary>
    Private Sub New()
        ' require use of factory method
    End Sub

    Friend Sub New(ByVal studentId As Integer, ByVal studentName As String, ByVal Telephone As String, ByVal City As String, ByVal Zipcode As String)
        mId = studentId
        mName = studentName
        mTelephone = Telephone
        mCity = City
        mZipcode = Zipcode
    End Sub

End Class
