Imports System.Data.SqlServerCe
Imports Csla

#Region " Read Only Statistics Class (Dashboard Class) "

''' <summary>
''' Dashboard snapshot of today's figures; GetIdValue is a constant, as only one is ever loaded.
''' </summary>
<Serializable()> Public Class Statistics
    Inherits ReadOnlyBase(Of Statistics)

#Region " Business Methods "

    Private mTodayStudents As Long = 0
    Private mTodayLessons As Long = 0
    Private mLessonPayments As Decimal = Nothing
    Private mTodayPayments As Decimal = Nothing
    Private mTotalPayments As Decimal = Nothing

    ''' <summary>
    ''' The True argument makes CanReadProperty throw a SecurityException when the user may not read
    ''' the property, instead of just returning False; every getter here checks before returning its
    ''' field.
    ''' </summary>
    Public ReadOnly Property TodayStudents() As Long
        Get
            CanReadProperty("TodayStudents", True)
            Return mTodayStudents
        End Get
    End Property

    Public ReadOnly Property TodayLessons() As Long
        Get
            CanReadProperty("TodayLessons", True)
            Return mTodayLessons
        End Get
    End Property

    Public ReadOnly Property LessonPayments() As Decimal
        Get
            CanReadProperty("LessonPayments", True)
            Return FormatCurrency(mLessonPayments)
        End Get
    End Property

    Public ReadOnly Property TodayPayments() As Decimal
        Get
            CanReadProperty("TodayPayments", True)
            Return FormatCurrency(mTodayPayments)
        End Get
    End Property

    ''' <summary>
    ''' The total is the sum of both loaded figures; for example, 40 in lesson fees plus 25 in
    ''' payments gives 65.
    ''' </summary>
    Public ReadOnly Property TotalPayments() As Decimal
        Get
            CanReadProperty("TotalPayments", True)
            ' Computed on every read from the two loaded sums rather than fetched.
            mTotalPayments = mLessonPayments + mTodayPayments

            Return FormatCurrency(mTotalPayments)
        End Get
    End Property

    Protected Overrides Function GetIdValue() As Object
        Return 0
    End Function

    ''' <summary>
    ''' No per-property rules are registered, so the CanReadProperty checks in the getters have no
    ''' rule that restricts reading.
    ''' </summary>
    Protected Overrides Sub AddAuthorizationRules()
    End Sub

    ''' <summary>
    ''' Returns True for every user, so GetStatistics never throws its SecurityException.
    ''' </summary>
    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

#End Region

#Region " Constructors "

    Private Sub New()
    End Sub

#End Region

#Region " Data Access "

    Public Shared Function GetStatistics() As Statistics
        If Not CanGetObject() Then
            Throw New System.Security.SecurityException( _
                "User not authorized to view a Statistics")
        End If
        ' With no criteria object, DataPortal routes this call to the parameterless
        ' DataPortal_Fetch below, which fills all four counters before the object is returned.
        Return DataPortal.Fetch(Of Statistics)()
    End Function

    ''' <summary>
    ''' The four queries run in a fixed order on one open connection, and each one fills exactly one
    ''' field. A failure in any query leaves the object unreturned rather than partly filled.
    ''' </summary>
    Private Overloads Sub DataPortal_Fetch()
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            ' One command is reused and only its text changes. Each reader is disposed before
            ' the next query runs.
            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                ' Style 112 turns a date into eight yyyymmdd digits and drops the time. An entry
                ' made at 14:05 and the database clock at 09:30 on the same day therefore give
                ' equal strings and are counted.
                cm.CommandText = "Select Count(*) as TodayStudents from Students where convert(nvarChar(8), Entrydate, 112)=convert(nvarChar(8),getdate(), 112)"
                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
                    ' Count(*) always returns exactly one row, so Read is not checked.
                    dr.Read()
                    With dr
                        ' SafeDataReader accepts column names, so the aliases in each SELECT must
                        ' match the names read here.
                        mTodayStudents = Val(.GetInt32("TodayStudents"))
                    End With
                End Using

                ' Lessons are counted as today's by the day of their StartTime, using the same
                ' yyyymmdd comparison.
                cm.CommandText = "Select Count(*) as TodayLessons From Lessons Where Convert(nvarChar(8), StartTime, 112)=Convert(nvarChar(8), Getdate(), 112)"
                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
                    dr.Read()
                    With dr
                        mTodayLessons = Val(.GetInt32("TodayLessons"))
                    End With
                End Using

                ' SUM over no rows gives NULL, which SafeDataReader reads as 0, so a day
                ' without lessons shows 0.
                cm.CommandText = "Select convert(money, sum(Paid)) as LessonPayments from Lessons Where Convert(nvarchar(8), lessons.StartTime, 112) = convert(nvarChar(8), Getdate(), 112)"
                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
                    dr.Read()
                    With dr
                        mLessonPayments = Val(.GetDecimal("LessonPayments"))
                    End With
                End Using

                ' These are rows from the Payments table dated today, kept apart from the lesson
                ' fees so the two figures can be shown separately and added in TotalPayments.
                cm.CommandText = "Select convert(money, sum(PaymentAmount)) as TodayPayments from Payments Where Convert(nvarchar(8), Payments.PaymentDate, 112) = convert(nvarChar(8), Getdate(), 112)"
                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
                    dr.Read()
                    With dr
                        mTodayPayments = .GetDecimal("TodayPayments")
                    End With
                End Using

            End Using
        End Using
    End Sub

#End Region

End Class

#End Region
