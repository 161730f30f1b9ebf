''' <summary>
''' The student type drop-down of StudentEditForm: its start value, the StudentTypeList members it
''' shows and keeps, and the Student property it is bound to.
''' </summary>
Friend Module Constants
    Public Const STUDENT_NEW As Integer = 0
    Public Const STRING_DESCRIPTION As String = "Value"
    Public Const STRING_STUDENTTYPE As String = "Key"
    Public Const STUDENT_STUDENTTYPE As String = "StudentTypeID"
End Module
