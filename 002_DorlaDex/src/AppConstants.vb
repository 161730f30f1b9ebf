Public Module AppConstants

    Private defaultText As String = String.Empty
    ''' <summary>
    ''' Resolved once, when the module is first used.
    ''' </summary>
    Private firstText As String = ResourceStrings.GetString(-1516740703)
    Private secondText As String = ResourceStrings.GetString(-1516740714)

    Public NotInheritable Class StringTriple
        Private m_Second As String
        Private m_First As String
        Private m_Third As String

        ''' <summary>
        ''' Arguments are stored exactly as passed; Nothing is accepted for any of them.
        ''' </summary>
        Public Sub New(ByVal first As String, ByVal second As String, ByVal third As String)
            m_First = first
            m_Second = second
            m_Third = third
        End Sub
    End Class

End Module
