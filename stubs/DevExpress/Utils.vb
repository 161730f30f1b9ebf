' Stand-in for the DevExpress utility types (formats, appearance, image collection), written from this program's callers.
Namespace DevExpress.Utils

    Public Enum FormatType
        None
        Numeric
        DateTime
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
    End Class

    ''' <summary>Font and colour settings, applied to the owning control at once.</summary>
    Public Class AppearanceObject
        Private ReadOnly mOwner As Control
        ''' <summary>
        ''' These options are only stored: Font and ForeColor act even when UseFont or UseForeColor
        ''' is False. DevExpress ignores a setting whose flag is off, and sets the flag itself on
        ''' assignment.
        ''' </summary>
        Public ReadOnly Property Options As New AppearanceOptions

        Friend Sub New(owner As Control)
            mOwner = owner
        End Sub

        Public Property Font As Font
            Get
                Return mOwner.Font
            End Get
            Set(value As Font)
                mOwner.Font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mOwner.ForeColor
            End Get
            Set(value As Color)
                mOwner.ForeColor = value
            End Set
        End Property
    End Class

    Public Class ImageCollection
        Inherits Component
    End Class

    ''' <summary>Reads the rows of a data source and their named properties.</summary>
    Friend Module DataRows
        Function Rows(source As Object) As IEnumerable
            If TypeOf source Is IListSource Then source = DirectCast(source, IListSource).GetList()
            Return If(TryCast(source, IEnumerable), New Object() {})
        End Function

        Function Field(row As Object, member As String) As PropertyDescriptor
            Return If(row Is Nothing OrElse String.IsNullOrEmpty(member), Nothing, TypeDescriptor.GetProperties(row).Find(member, True))
        End Function

        Function Value(row As Object, member As String) As Object
            Dim pd = Field(row, member)
            Return If(pd Is Nothing, If(String.IsNullOrEmpty(member), row, Nothing), pd.GetValue(row))
        End Function
    End Module

End Namespace
