Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

''' <summary>
''' Editable calendar list of Appointment children. It loads either every row or one instructor's
''' rows, and it is saved as a whole.
''' </summary>
<Serializable()> _
Public Class Appointments
    Inherits BusinessListBase(Of Appointments, Appointment)

#Region " Collection Business Methods "

    ''' <summary>
    ''' Removes the first item whose UniqueID matches and does nothing when none does. Removing
    ''' inside For Each is possible only because the loop exits right after the removal.
    ''' </summary>
    Public Overloads Sub Remove(ByVal id As Integer)

        For Each item As Appointment In Me

            If item.UniqueID = id Then
                Me.Remove(item)
                Exit For
            End If

        Next

    End Sub

    ''' <summary>
    ''' Returns Nothing when no item has the given UniqueID.
    ''' </summary>
    Public Overloads Function GetAppointmentById(ByVal id As Integer) As Appointment
        For Each appointment As Appointment In MyBase.Items
            If appointment.UniqueID = id Then
                Return appointment
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Called when data binding adds a row (AllowNew is set in the constructor). The new item is
    ''' added to this list before it is returned.
    ''' </summary>
    Protected Overrides Function AddNewCore() As Object

        Dim item As Appointment = Appointment.NewAppointment()
        Me.Add(item)
        Return item

    End Function

#End Region

#Region " Authorization Rules "

    ''' <summary>
    ''' Every authorization check here returns True, so any user may add, load, delete and edit.
    ''' </summary>
    Public Shared Function CanAddObject() As Boolean
        ' return true if the user should be authorized to 
        ' create objects of this type
        Return True

    End Function

    Public Shared Function CanGetObject() As Boolean
        ' return true if the user should be authorized to 
        ' load objects of this type
        Return True
    End Function

    Public Shared Function CanDeleteObject() As Boolean
        ' return true if the user should be authorized to 
        ' remove objects of this type
        Return True
    End Function

    Public Shared Function CanEditObject() As Boolean
        ' return true if the user should be authorized to change
        ' objects of this type
        Return True
    End Function

#End Region

#Region " Data Access "

    ' this private type is just a container for the criteria parameters
    <Serializable()> _
    Private Class Criteria
    End Class
    ' this private type is just a container for the criteria parameters
    <Serializable()> _
        Private Class InstructorCriteria
        ''' <summary>
        ''' Matched against the ResourceID column when fetching.
        ''' </summary>
        Public InstructorID As Integer
        Public Sub New(ByVal InstructorID As Integer)
            Me.InstructorID = InstructorID

        End Sub
    End Class


    ' this shared method is called to get the data 
    Public Shared Function GetAppointments() As Appointments

        ' Without criteria, every appointment for every resource is loaded.
        Return DataPortal.Fetch(Of Appointments)()

    End Function
    ' this shared method is called to get the data 
    Public Shared Function GetAppointments(ByVal InstructorID As Integer) As Appointments

        Return DataPortal.Fetch(Of Appointments)(New InstructorCriteria(InstructorID))

    End Function

    ' this is the constructor; notice it is private
    Private Sub New()

        ' prevent direct creation
        Me.AllowNew = True

    End Sub

    ''' <summary>
    ''' Refuses to save when CanEditObject is False, before the base save runs.
    ''' </summary>
    Public Overrides Function Save() As Appointments

        'is user authorized to save this type of object?
        If Not CanEditObject() Then
            Throw New System.Security.SecurityException("User not authorized to save Appointments")
        Else

            Return MyBase.Save()

        End If

    End Function
    ' this method gets called by GetAppointments
    Private Overloads Sub DataPortal_Fetch(ByVal criteria As InstructorCriteria)

        Me.RaiseListChangedEvents = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()

            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text

                ' Only rows whose ResourceID equals the instructor are returned. With no ORDER BY,
                ' row order is up to the database.
                cm.CommandText = "SELECT [Appointments].[UniqueID]," & _
                        "[Appointments].[Type]," & _
                        "[Appointments].[StartDate]," & _
                        "[Appointments].[EndDate]," & _
                        "[Appointments].[AllDay]," & _
                        "[Appointments].[Subject]," & _
                        "[Appointments].[Location]," & _
                        "[Appointments].[Description]," & _
                        "[Appointments].[Status]," & _
                        "[Appointments].[Label]," & _
                        "[Appointments].[ResourceID]," & _
                        "[Appointments].[ReminderInfo]," & _
                        "[Appointments].[RecurrenceInfo]," & _
                        "[Appointments].[CustomField1] " & _
                        "FROM [Appointments] Where ResourceID=@InstructorID"
                cm.Parameters.AddWithValue("@InstructorID", criteria.InstructorID)
                Using dr As New SafeDataReader(cm.ExecuteReader)

                    While dr.Read()

                        Me.Add(Appointment.GetAppointment(dr))

                    End While

                End Using

            End Using

        End Using

        Me.RaiseListChangedEvents = True

    End Sub

    ' this method gets called by GetAppointments
    Private Overloads Sub DataPortal_Fetch()

        Me.RaiseListChangedEvents = False

        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()

            Using cm As SqlCeCommand = cn.CreateCommand
                cm.CommandType = CommandType.Text

                ' Same column list as the instructor fetch, but with no filter.
                cm.CommandText = "SELECT [Appointments].[UniqueID]," & _
                        "[Appointments].[Type]," & _
                        "[Appointments].[StartDate]," & _
                        "[Appointments].[EndDate]," & _
                        "[Appointments].[AllDay]," & _
                        "[Appointments].[Subject]," & _
                        "[Appointments].[Location]," & _
                        "[Appointments].[Description]," & _
                        "[Appointments].[Status]," & _
                        "[Appointments].[Label]," & _
                        "[Appointments].[ResourceID]," & _
                        "[Appointments].[ReminderInfo]," & _
                        "[Appointments].[RecurrenceInfo]," & _
                        "[Appointments].[CustomField1] " & _
                        "FROM [Appointments];"

                Using dr As New SafeDataReader(cm.ExecuteReader)

                    While dr.Read()

                        Me.Add(Appointment.GetAppointment(dr))

                    End While

                End Using

            End Using

        End Using

        Me.RaiseListChangedEvents = True

    End Sub
    ''' <summary>
    ''' Deletions run first, then inserts and updates, all on one open connection. DeletedList is
    ''' cleared once its rows are deleted, so a later save does not delete them again.
    ''' </summary>
    <Transactional(TransactionalTypes.TransactionScope)> _
    Protected Overrides Sub DataPortal_Update()

        Me.RaiseListChangedEvents = False
        ' update child objects
        Using cn As New SqlCeConnection(Database.SolroViaDBConnection)
            cn.Open()


            For Each item As Appointment In DeletedList
                item.DeleteSelf(cn)
            Next
            DeletedList.Clear()

            ' IsNew selects INSERT or UPDATE for each remaining item.
            For Each item As Appointment In Me
                If item.IsNew Then
                    item.Insert(cn)
                Else
                    item.Update(cn)
                End If
            Next

        End Using
        Me.RaiseListChangedEvents = True
    End Sub

#End Region

End Class
