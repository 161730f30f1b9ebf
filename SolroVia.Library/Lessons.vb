' Keeps the editable lessons of one course as a CSLA child list. The list is filled from a data
' reader, grows through AddNewCore, and is saved by its parent Course through Update, which hands
' each Lesson the shared connection and the parent. It also totals the lessons' durations and
' payments for display.
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data
Imports Csla.Validation

#Region " Collection Class "

<Serializable()> _
Public Class Lessons
    Inherits BusinessListBase(Of Lessons, Lesson)


#Region " Overrides "

    ''' <summary>
    ''' Used when a bound control adds a row: creates a new child lesson through Lesson.NewLesson
    ''' and appends it.
    ''' </summary>
    Protected Overrides Function AddNewCore() As Object
        Dim item As Lesson = Lesson.NewLesson
        Me.Add(item)
        Return item
    End Function

#End Region

#Region " Factory Methods "
    Friend Shared Function NewLessons() As Lessons
        Return New Lessons
    End Function

    Friend Shared Function GetLessons(ByVal dr As SafeDataReader) As Lessons
        Return New Lessons(dr)
    End Function

    Private Sub New()
        MarkAsChild()
    End Sub

    Private Sub New(ByVal dr As SafeDataReader)
        MarkAsChild()
        Fetch(dr)
    End Sub

    'by default items are added using Add method 
    Private Sub Fetch(ByVal dr As SafeDataReader)
        ' List-changed events are switched off while rows are added, so bound controls are not
        ' refreshed once per row. They are switched back on after the reader is exhausted.
        RaiseListChangedEvents = False
        While dr.Read
            Me.Add(Lesson.GetLesson(dr))
        End While
        RaiseListChangedEvents = True
    End Sub

#End Region

#Region " Data Access Methods "

    ''' <summary>
    ''' Deleted items are processed first, and the deleted list is then cleared so they are not
    ''' deleted again. The remaining items are inserted when new and updated otherwise, each
    ''' receiving the parent so an insert can take the course and student IDs from it.
    ''' </summary>
    Friend Sub Update(ByVal cn As SqlCeConnection, ByVal parent As Course)
        RaiseListChangedEvents = False
        For Each item As Lesson In DeletedList
            item.DeleteSelf(cn)
        Next
        DeletedList.Clear()
        ' add/update any current child objects 
        For Each item As Lesson In Me
            If item.IsNew Then
                item.Insert(cn, parent)
            Else
                item.Update(cn, parent)
            End If
        Next
        RaiseListChangedEvents = True
    End Sub

#End Region

#Region " Shared Methods "

    ''' <summary>
    ''' Sums the HH and MM parts of every TotalTime string separately, then turns the combined
    ''' minutes into HH:MM; only the state after the last item determines the result. For lessons of
    ''' 01:30 and 00:45, the hours sum to 1 and the minutes to 75, giving 135 minutes and "02:15".
    ''' An empty list gives "00:00".
    ''' </summary>
    Public Function TotalHours()
        Dim dHrs As String
        Dim Hrs As Integer
        Dim h As Integer
        Dim Total As Integer
        Dim dMin As String
        Dim Min As Integer
        For Each item As Lesson In Me
            dHrs = Left$(item.TotalTime, 2)
            Hrs = Hrs + CInt(dHrs)

            dMin = Right$(item.TotalTime, 2)
            Min = Min + CInt(dMin)

            'Multiplicacion de horas por 60
            Dim TotalHrs As Integer = Hrs * 60

            'minutos
            Dim TotalMin As Integer = TotalHrs + Min
            Total = TotalMin
            h = Total \ 60
            Total = Total Mod 60
        Next

        Return Format(h, "00") & ":" & Format(Total, "00")

    End Function


    ''' <summary>
    ''' Sums Paid over all lessons and returns the total as a currency-formatted string with two
    ''' decimals.
    ''' </summary>
    Public ReadOnly Property TotalPayments() As Object
        Get
            Dim Total As Decimal = 0

            For Each item As Lesson In Me
                Total = Total + item.Paid
            Next
            Return FormatCurrency(Total, 2)
        End Get
    End Property


#End Region

End Class

#End Region
