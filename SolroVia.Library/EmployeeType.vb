''' <summary>
''' Employee categories numbered upward from 998, with All as 998.
''' </summary>
Public Enum EmployeeType
    All = 998
    Receptionist = 999
    Instructor = 1000
    Administrator = 1001
End Enum
