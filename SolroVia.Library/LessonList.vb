' Holds a read-only collection of LessonInfo rows read from a caller-supplied SafeDataReader and
' computes two totals over them: a summed "HH:MM" duration and a currency-formatted payment sum.
' GetLessonList builds the list, and Fetch consumes every remaining row of the reader.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

''' <summary>
''' LessonList (read only list).
''' </summary>
<Serializable()> _
Public Class LessonList
    Inherits ReadOnlyListBase(Of LessonList, LessonInfo)

    ''' <summary>
    ''' Each TotalTime must start with two hour digits and end with two minute digits; hours and
    ''' minutes are summed separately and then carried. For example, "01:45" + "02:30" gives 3 h and
    ''' 75 min, which is 255 minutes and returns "04:15". An empty list returns "00:00".
    ''' </summary>
    Public Function TotalHours()

        Dim strLeft As String
        Dim mTotalHoursH As Integer = 0
        Dim mTotalHoursM As Integer = 0
        Dim M As Integer = 0
        Dim strRight As String
        Dim mTm As Integer = 0
        Dim mTh As Integer = 0

        For Each lesson As LessonInfo In Me
            strLeft = Left(lesson.TotalTime, 2)
            mTotalHoursH += CInt(strLeft)
            strRight = Right(lesson.TotalTime, 2)

            mTotalHoursM += CInt(strRight)

            mTm = mTotalHoursH * (60)
            Dim totalMinutes As Integer = mTm + mTotalHoursM
            M = totalMinutes
            mTh = M \ (60)

            M = M Mod (60)
        Next

        Dim mTotalHours = (Format(mTh, "00") & ":" & Format(M, "00"))

        Return mTotalHours

    End Function


    Public ReadOnly Property TotalPayments()
        Get
            Dim intTotalPayment As Decimal = 0
            For Each lessons As LessonInfo In Me
                intTotalPayment = intTotalPayment + lessons.Paid
            Next
            ' The sum stays a Decimal and is formatted only at the end, using the current
            ' culture's currency format.
            Return FormatCurrency(intTotalPayment)
        End Get

    End Property

    Friend Shared Function GetLessonList(dr As SafeDataReader) As LessonList

        Dim l As New LessonList()
        l.Fetch(dr)
        Return l

    End Function

    ''' <summary>
    ''' Returns a <see cref="LessonList"/> collection.
    ''' </summary>
    Protected Sub New()
        ' prevent direct creation
    End Sub

    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

    Private Sub Fetch(dr As SafeDataReader)
        ' Events stay suspended and the read-only lock stays lifted only while rows are added;
        ' both are restored afterwards.
        RaiseListChangedEvents = False
        IsReadOnly = False
        While dr.Read()
            Dim data As LessonInfo = LessonInfo.GetLesson(dr)
            Add(data)
        End While
        IsReadOnly = True
        RaiseListChangedEvents = True
    End Sub

End Class
