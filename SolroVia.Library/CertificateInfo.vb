' Holds one read-only certificate row for lists: its ID, type name, number, student name and issue
' date. Values enter only through the Friend constructor or Friend setters, so only code in this
' assembly, such as CertificateList's fetch, can fill them; outside callers can only read.
Imports System.Data.SqlServerCe
Imports Csla

<Serializable()> _
Public Class CertificateInfo
  Inherits ReadOnlyBase(Of CertificateInfo)
  Private mCertificateID As Integer = 0
  Private mCertificateType As String = String.Empty
  Private mCertificateNumber As String = String.Empty
  Private mStudentName As String = String.Empty
  ''' <summary>
  ''' Left unset, this holds Date.MinValue, because Date is a value type.
  ''' </summary>
  Private mDateIssued As Date

  Public Property CertificateID() As Integer
    Get
      Return mCertificateID
    End Get
    Friend Set(ByVal value As Integer)
      mCertificateID = value
    End Set
  End Property
  Public Property CertificateType() As String
    Get
      Return mCertificateType
    End Get
    Friend Set(ByVal Value As String)
      mCertificateType = Value
    End Set
  End Property
  Public Property CertificateNumber() As String
    Get
      Return mCertificateNumber
    End Get
    Friend Set(ByVal Value As String)
      mCertificateNumber = Value
    End Set
  End Property
  Public Property StudentName() As String
    Get
      Return mStudentName
    End Get
    Friend Set(ByVal Value As String)
      mStudentName = Value
    End Set
  End Property

  Public Property DateIssued() As Date
    Get
      Return mDateIssued
    End Get
    Friend Set(ByVal Value As Date)
      mDateIssued = Value
    End Set
  End Property
  ''' <summary>
  ''' The certificate ID is the object's identity for the base class's equality and hashing, so two
  ''' instances with the same ID compare equal.
  ''' </summary>
  Protected Overrides Function GetIdValue() As Object
    Return mCertificateID
  End Function
  ''' <summary>
  ''' Display controls that call ToString show the certificate number rather than the type name.
  ''' </summary>
  Public Overrides Function ToString() As String
    Return mCertificateNumber
  End Function
  Private Sub New()
  End Sub

  Friend Sub New(ByVal CertificateID As Integer, ByVal CertificateType As String, ByVal CertificateNumber As String, ByVal StudentName As String, ByVal DateIssued As Date)
    mCertificateID = CertificateID
    mCertificateType = CertificateType
    mCertificateNumber = CertificateNumber
    mStudentName = StudentName
    mDateIssued = DateIssued
  End Sub

End Class
