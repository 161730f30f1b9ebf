Imports SolroVia.Library
Public Class DMVAppointmentSelect
    Private m_selectedDMVAppointmentID As Integer
    ''' <summary>
    ''' Stays 0 until OK is clicked.
    ''' </summary>
    Public ReadOnly Property DMVAppointmentID() As Integer
        Get
            Return m_selectedDMVAppointmentID
        End Get
    End Property
    ''' <summary>
    ''' OK_Button carries DialogResult.OK, so the caller sees OK. SelectedValue is the appointment's
    ''' Id, because ValueMember is "Id".
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Me is typically not required, but shows you are accessing a member of the current instance (Form)
        Me.m_selectedDMVAppointmentID = CInt(DmvAppointmentListBox.SelectedValue)
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Me is typically not required, but shows you are accessing a member of the current instance (Form)
        Me.Close()
    End Sub
    Private Sub DMVAppointmentSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterParent
        RefreshAppointmentList(DmvAppointmentList.GetDMVAppointmentList)


    End Sub

    Private Sub RefreshAppointmentList(ByVal l As DmvAppointmentList)


        ' Sorting through a wrapping view gives the list box alphabetical names without
        ' reordering the fetched list.
        Dim l2 As New Csla.SortedBindingList(Of DmvAppointmentInfo)(l)
        l2.ApplySort("Name", System.ComponentModel.ListSortDirection.Ascending)
        DMVAppointmentBindingSource.DataSource = l2
        ' OK is enabled only when at least one appointment is listed.
        If DMVAppointmentBindingSource.Count > 0 Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False
        End If

    End Sub

    Private Sub GetListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetListButton.Click
        RefreshAppointmentList(DmvAppointmentList.GetDMVAppointmentList(Me.txtFirstName.Text, Me.txtLastName.Text, Me.txtTelephone.Text))
    End Sub
End Class
