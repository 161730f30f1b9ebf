Imports System
Imports Csla

''' <summary>
''' Read-only id/name pair for one enrollment. TrafficSchoolList builds Name as first and last name
''' joined by a single space, and ToString returns it for combo box display.
''' </summary>
<Serializable()> _
Public Class TrafficSchoolInfo
    Inherits ReadOnlyBase(Of TrafficSchoolInfo)

#Region " Business Methods "

    Private mId As Integer
    Private mName As String = String.Empty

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

    ' override the base class so the Id value is returned
    Protected Overrides Function GetIdValue() As Object

        Return mId

    End Function

    ' The override of ToString lets us bind combo boxes directly to the
    ' list of TrafficSchoolInfo objects.
    Public Overrides Function ToString() As String

        Return mName

    End Function

#End Region

#Region " Private methods "

    Private Sub New()
        ' prevent direct creation
    End Sub

    ''' <summary>
    ''' Friend, so only code in this assembly can create instances with values.
    ''' </summary>
    Friend Sub New(ByVal id As Integer, ByVal name As String)
        mId = id
        mName = name
    End Sub

#End Region

End Class
