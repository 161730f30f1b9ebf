' Loads payment rows as a read-only list, with each row joined to its student's full name and its
' payment type's name. Callers use one of the GetPaymentList overloads, which hands a criteria
' object to the CSLA DataPortal. The portal calls the DataPortal_Fetch overload whose parameter
' type matches that criteria, and that overload passes on to one Fetch overload. Every Fetch runs
' the same joined SELECT with its own WHERE clause and builds one PaymentInfo per returned row.
' The list is unlocked only while rows are being added.
Imports System.Data.SqlServerCe
Imports Csla

#Region "  Business Object  "

<Serializable()> _
Public Class PaymentInfo

    Inherits ReadOnlyBase(Of PaymentInfo)

#Region "  Properties and Methods  "

    ''' <summary>
    ''' Fields start at their type defaults and are filled only by the Friend constructor or the
    ''' Friend setters, so every instance outside this assembly holds exactly what was read from the
    ''' database.
    ''' </summary>
    Private mPaymentID As Integer = 0
    Private mPaymentDate As Date = Nothing
    Private mStudentName As String = String.Empty
    Private mPaymentType As String = String.Empty
    Private mAmount As Decimal = Nothing
    Private mDescription As String = String.Empty

    ''' <summary>
    ''' Gives CSLA's base class PaymentID as the object's identity value.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object

        Return mPaymentID

    End Function

    ''' <summary>
    ''' Setters are Friend, so code outside this assembly can read a row but never change it.
    ''' </summary>
    Public Property PaymentID() As Integer
        Get

            Return mPaymentID

        End Get
        Friend Set(ByVal Value As Integer)

            mPaymentID = Value

        End Set
    End Property

    ''' <summary>
    ''' The getter turns the stored Date into text with Visual Basic's implicit conversion, which
    ''' uses the current culture's format. The setter parses text back into a Date, so text that is
    ''' not a date fails on set.
    ''' </summary>
    Public Property PaymentDate() As String
        Get

            Return mPaymentDate

        End Get
        Friend Set(ByVal Value As String)

            mPaymentDate = Value

        End Set
    End Property

    Public Property PaymentType() As String
        Get

            Return mPaymentType

        End Get
        Friend Set(ByVal Value As String)

            mPaymentType = Value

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

    Public Property Amount() As Decimal
        Get

            Return mAmount

        End Get
        Friend Set(ByVal Value As Decimal)

            mAmount = Value

        End Set
    End Property

    Public Property Description() As String
        Get

            Return mDescription

        End Get
        Friend Set(ByVal Value As String)

            mDescription = Value

        End Set
    End Property

    ''' <summary>
    ''' Bound controls that show the object as text display the student's name.
    ''' </summary>
    Public Overrides Function ToString() As String

        Return mStudentName

    End Function

#End Region

#Region "  Constructor  "

    ''' <summary>
    ''' Keeps outside code from creating empty rows; the Fetch methods build rows through the Friend
    ''' constructor instead.
    ''' </summary>
    Private Sub New()

        ' require use of factory method.

    End Sub

    ''' <summary>
    ''' Argument order is ID, date, student name, type name, amount, note, which matches the column
    ''' order of the Fetch queries.
    ''' </summary>
    Friend Sub New(ByVal PaymentID As Integer, ByVal PaymentDate As Date, ByVal StudentName As String, ByVal PaymentType As String, ByVal Amount As Decimal, ByVal Description As String)

        mPaymentID = PaymentID
        mPaymentDate = PaymentDate
        mStudentName = StudentName
        mPaymentType = PaymentType
        mAmount = Amount
        mDescription = Description

    End Sub

#End Region

End Class

#End Region

#Region "  Collection Business Object  "

<Serializable()> _
Public Class PaymentList

    Inherits ReadOnlyListBase(Of PaymentList, PaymentInfo)

#Region "  Public Factory Methods  "

    ''' <summary>
    ''' Passes the empty Criteria, whose fetch runs the name search with an empty filter.
    ''' </summary>
    Public Shared Function GetPaymentList() As PaymentList

        Return DataPortal.Fetch(Of PaymentList)(New Criteria())

    End Function

    ''' <summary>
    ''' Returns the rows whose PaymentID equals the given number; an ID with no match gives an empty
    ''' list, not an error.
    ''' </summary>
    Public Shared Function GetPaymentList(ByVal mPaymentID As Integer) As PaymentList

        Return DataPortal.Fetch(Of PaymentList)(New NumberCriteria(mPaymentID))

    End Function
    ''' <summary>
    ''' Both ends are passed as text to a BETWEEN test, which includes both ends. A payment on the
    ''' end day whose stored time is later than the time the end text converts to falls outside the
    ''' range.
    ''' </summary>
    Public Shared Function GetPaymentList(ByVal mStartDate As String, ByVal mEndDate As String) As PaymentList

        Return DataPortal.Fetch(Of PaymentList)(New DateRangeCriteria(mStartDate, mEndDate))

    End Function

#End Region

#Region "  Constructor  "

    ''' <summary>
    ''' The DataPortal creates the list through this non-public constructor before it calls
    ''' DataPortal_Fetch.
    ''' </summary>
    Private Sub New()
        ' Require the use of factory method.
    End Sub

#End Region

#Region "  Data Access  "

#Region "  Criteria  "

    ''' <summary>
    ''' Criteria types are serializable so the DataPortal can carry them across a process boundary;
    ''' the criteria type alone selects which DataPortal_Fetch overload runs.
    ''' </summary>
    <Serializable()> _
    Private Class Criteria

        ' implement this type of criteria
        ' if you don't need any filter parameters
    End Class

    <Serializable()> _
    Private Class NumberCriteria

        Private mPaymentID As Integer
        Public ReadOnly Property PaymentID() As Integer
            Get
                Return mPaymentID
            End Get
        End Property

        Public Sub New(ByVal PaymentID As Integer)
            mPaymentID = PaymentID
        End Sub
    End Class

    <Serializable()> _
    Private Class DateRangeCriteria
        ''' <summary>
        ''' The range ends stay as the caller's text and reach the query unparsed.
        ''' </summary>
        Private mStartDate As String
        Public ReadOnly Property StartDate() As String
            Get
                Return mStartDate
            End Get
        End Property

        Private mEndDate As String
        Public ReadOnly Property EndDate() As String
            Get
                Return mEndDate
            End Get
        End Property

        Public Sub New(ByVal StartDate As String, ByVal EndDate As String)
            mStartDate = StartDate
            mEndDate = EndDate
        End Sub
    End Class
#End Region

#Region "  Data Access Portal  "

#Region "  Fetch  "

    ''' <summary>
    ''' Passing an empty string, not a number, picks the name-filter overload of Fetch.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As Criteria)

        Fetch("")

    End Sub

    ''' <summary>
    ''' The Integer argument picks the ID overload of Fetch.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As NumberCriteria)

        Fetch(criteria.PaymentID)

    End Sub

    ''' <summary>
    ''' Two string arguments pick the date-range overload of Fetch.
    ''' </summary>
    Private Sub DataPortal_Fetch(ByVal criteria As DateRangeCriteria)

        Fetch(criteria.StartDate, criteria.EndDate)

    End Sub

#End Region

#Region "  Fetch Commands  "

    Private Sub Fetch(ByVal StartDate As String, ByVal EndDate As String)

        Dim sSql As String = String.Empty

        ' Column positions matter: the readers below take 0 ID, 1 date, 2 student name, 3 type
        ' name, 4 amount, 5 note, so changing the SELECT order would shift every value. The inner
        ' joins leave out any payment whose student or payment type row is missing.
        sSql = "SELECT Payments.PaymentID, Payments.PaymentDate, Students.FirstName + ' ' + Students.LastName AS StudentName, PaymentTypes.Name, Payments.PaymentAmount AS Amount, Payments.Note FROM PaymentTypes INNER JOIN Payments ON PaymentTypes.PaymentTypeID = Payments.PaymentTypeID INNER JOIN Students ON Payments.StudentID = Students.StudentID WHERE (Payments.PaymentDate BETWEEN @StartDate AND @EndDate)"

        ' Change notifications are off while rows are added, so bound controls are not told about
        ' each row one at a time. They are turned back on after the connection closes.
        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            Using cm As SqlCeCommand = cn.CreateCommand
                cn.Open()

                cm.CommandText = sSql
                cm.CommandType = CommandType.Text
                cm.Connection = cn
                ' The range ends are bound as named parameters, not pasted into the SQL text.
                cm.Parameters.AddWithValue("@StartDate", StartDate)
                cm.Parameters.AddWithValue("@EndDate", EndDate)

                ' SafeDataReader returns type defaults for database nulls, so a missing note
                ' arrives as an empty string and a null amount as 0.
                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)

                    ' ReadOnlyListBase refuses Add while IsReadOnly is True, so the lock is lifted
                    ' only for the loop and set again right after it.
                    IsReadOnly = False
                    Do While dr.Read
                        Dim theInfo As New PaymentInfo( _
                         dr.GetInt32(0), dr.GetDateTime(1), dr.GetString(2), dr.GetString(3), dr.GetDecimal(4), dr.GetString(5))
                        Add(theInfo)
                    Loop
                    IsReadOnly = True

                End Using
            End Using
        End Using
        RaiseListChangedEvents = True

    End Sub

    ''' <summary>
    ''' Loads the payments whose student name contains NameFilter; "" loads them all.
    ''' </summary>
    Private Sub Fetch(ByVal NameFilter As String)

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text
                ' LIKE is applied to the combined "First Last" text, so one filter can span both
                ' parts. For example, "a b" matches a student whose first name ends in "a" and
                ' whose last name starts with "b".
                cm.CommandText = "SELECT Payments.PaymentID, Payments.PaymentDate, Students.FirstName + ' ' + Students.LastName AS StudentName, PaymentTypes.Name, Payments.PaymentAmount AS Amount, Payments.Note FROM PaymentTypes INNER JOIN Payments ON PaymentTypes.PaymentTypeID = Payments.PaymentTypeID INNER JOIN Students ON Payments.StudentID = Students.StudentID WHERE Students.FirstName + ' ' + Students.LastName LIKE @Name"
                ' The filter is wrapped in % on both sides, so "" becomes "%%", which matches any
                ' name. Any % or _ inside NameFilter also acts as a LIKE wildcard.
                cm.Parameters.AddWithValue("@Name", "%" & NameFilter & "%")
                Using dr As New Csla.Data.SafeDataReader(cm.ExecuteReader)
                    IsReadOnly = False
                    Do While dr.Read
                        Add(New PaymentInfo(dr.GetInt32(0), dr.GetDateTime(1), dr.GetString(2), dr.GetString(3), dr.GetDecimal(4), dr.GetString(5)))
                    Loop
                    IsReadOnly = True
                End Using
            End Using
        End Using
        RaiseListChangedEvents = True

    End Sub

    Private Sub Fetch(ByVal NumberFilter As Integer)

        RaiseListChangedEvents = False
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()
            Using cm As SqlCeCommand = cn.CreateCommand
                With cm

                    .CommandType = CommandType.Text
                    ' The number is appended as text. For example, 42 makes the clause end in
                    ' "WHERE Payments.PaymentID =42".
                    .CommandText = "SELECT Payments.PaymentID, Payments.PaymentDate, Students.FirstName + ' ' + Students.LastName AS StudentName, PaymentTypes.Name, Payments.PaymentAmount AS Amount, Payments.Note FROM PaymentTypes INNER JOIN Payments ON PaymentTypes.PaymentTypeID = Payments.PaymentTypeID INNER JOIN Students ON Payments.StudentID = Students.StudentID WHERE Payments.PaymentID =" & NumberFilter

                    Using dr As New Csla.Data.SafeDataReader(.ExecuteReader)
                        IsReadOnly = False
                        Do While dr.Read
                            Dim theInfo As New PaymentInfo( _
                          dr.GetInt32(0), dr.GetDateTime(1), dr.GetString(2), dr.GetString(3), dr.GetDecimal(4), dr.GetString(5))
                            Me.Add(theInfo)
                        Loop

                        IsReadOnly = True
                    End Using
                End With
            End Using
        End Using
        RaiseListChangedEvents = True

    End Sub

#End Region

#End Region

#End Region

End Class

#End Region
