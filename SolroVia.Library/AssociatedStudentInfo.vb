' Holds one student's contact details as a read-only object, built from a single data reader row
' by the Friend constructor. Name stores first and last name joined by a space. FullAddress
' assembles the address fields into a multi-line block, and ToString returns the name so the
' object shows as the student in lists. The setters are Friend, so only code in this library can
' change values after loading.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

''' <summary>
''' Provides details about available Students.
''' </summary>
<Serializable()> _
Public Class AssociatedStudentInfo
    Inherits ReadOnlyBase(Of AssociatedStudentInfo)
#Region " Business Methods "

    Private mStudentID As Integer
    Private mName As String
    Private mAddress1 As String
    Private mAddress2 As String
    Private mCity As String
    Private mState As String
    Private mZipcode As String
    Private mxStreet As String
    Private mHomePhone As String
    Private mWorkPhone As String
    Private mCellPhone As String

    Public Property StudentID() As Integer
        Get
            Return mStudentID
        End Get
        Friend Set(ByVal value As Integer)
            mStudentID = value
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
    ''' <summary>
    ''' Example: Address1 "12 Oak St", Address2 empty, City "Avon", State "OH" and Zipcode "44011"
    ''' give "12 Oak St", a line break, then "Avon, OH 44011".
    ''' </summary>
    Public ReadOnly Property FullAddress() As String
        Get
            ' Appending a string to Nothing with &= yields that string, so starting from Nothing
            ' is the same as starting from an empty string.
            Dim tEmp As String = Nothing

            tEmp &= mAddress1
            ' In Visual Basic, comparing a string with Nothing treats an empty string as equal to
            ' Nothing. An empty Address2 therefore adds no blank line.
            If mAddress2 <> Nothing Then
                tEmp &= vbCrLf & mAddress2
            End If
            tEmp &= vbCrLf & mCity & ", " & mState & " " & mZipcode

            Return tEmp
        End Get

    End Property
    Public Property Address1() As String
        Get
            Return mAddress1
        End Get
        Friend Set(ByVal value As String)
            mAddress1 = value

        End Set
    End Property
    Public Property Address2() As String
        Get
            Return mAddress2
        End Get
        Friend Set(ByVal value As String)
            mAddress2 = value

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
    Public Property State() As String
        Get
            Return mState
        End Get
        Friend Set(ByVal value As String)
            mState = value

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
    Public Property xStreet() As String
        Get
            Return mxStreet
        End Get
        Friend Set(ByVal value As String)
            mxStreet = value

        End Set
    End Property
    Public Property HomePhone() As String
        Get
            Return mHomePhone
        End Get
        Friend Set(ByVal value As String)
            mHomePhone = value

        End Set
    End Property
    Public Property WorkPhone() As String
        Get
            Return mWorkPhone
        End Get
        Friend Set(ByVal value As String)
            mWorkPhone = value

        End Set
    End Property
    Public Property CellPhone() As String
        Get
            Return mCellPhone
        End Get
        Friend Set(ByVal value As String)
            mCellPhone = value

        End Set
    End Property

    ''' <summary>
    ''' StudentID is the value the base class uses as this object's identity.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object

        Return mStudentID

    End Function

    ''' <summary>
    ''' Returning the combined name makes lists and combo boxes display the student without a
    ''' display-member setting.
    ''' </summary>
    Public Overrides Function ToString() As String

        Return mName

    End Function

#End Region

#Region " Data Access "

    Private Sub New()
        ' prevent direct creation
    End Sub

    ''' <summary>
    ''' Expects every selected column by name, so the query feeding this reader must include all
    ''' eleven columns. SafeDataReader returns empty strings for null text columns, so no field is
    ''' Nothing after loading.
    ''' </summary>
    Friend Sub New(ByVal dr As SafeDataReader)

        mStudentID = dr.GetInt32("StudentID")
        ' For example, "Ann" and "Lee" become "Ann Lee". A null first name leaves a leading space.
        mName = String.Format("{0} {1}", dr.GetString("FirstName"), dr.GetString("LastName"))
        mAddress1 = dr.GetString("Address1")
        mAddress2 = dr.GetString("Address2")
        mCity = dr.GetString("City")
        mState = dr.GetString("State")
        mZipcode = dr.GetString("Zipcode")
        mxStreet = dr.GetString("xStreet")
        mHomePhone = dr.GetString("HomePhone")
        mWorkPhone = dr.GetString("WorkPhone")
        mCellPhone = dr.GetString("CellPhone")
    End Sub

#End Region

End Class
