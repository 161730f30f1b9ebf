' Lets the user pick one traffic school from a list, then exposes the chosen ID after the dialog
' closes. On load the full list is bound; the search button rebinds a list filtered by first name,
' last name and telephone. Each bind sorts by Name and enables OK only when rows exist.
Imports System.ComponentModel
Imports SolroVia.Library

Public Class TrafficSchoolSelect

    Private m_TrafficSchoolID As Integer
    ''' <summary>
    ''' Read by the caller after closing; it keeps its earlier value, zero by default, unless OK was
    ''' clicked.
    ''' </summary>
    Public ReadOnly Property TrafficSchoolID() As Integer
        Get
            Return m_TrafficSchoolID
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        m_TrafficSchoolID = CInt(TrafficSchoolListBox.SelectedValue)

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.Close()

    End Sub

    Private Sub TrafficSchoolSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.StartPosition = FormStartPosition.CenterParent

        BindList(TrafficSchoolList.GetTrafficSchoolList)

    End Sub

    Private Sub BindList(ByVal trafficSchools As TrafficSchoolList)

        Dim slist As Csla.SortedBindingList(Of TrafficSchoolInfo)

        ' Wraps the fetched list so sorting applies to this view.
        slist = New Csla.SortedBindingList(Of TrafficSchoolInfo)(trafficSchools)

        slist.ApplySort("Name", System.ComponentModel.ListSortDirection.Ascending)

        Me.TrafficSchoolListBindingSource.DataSource = slist

        ' With no rows, OK stays disabled so it never reads an empty selection.
        If Me.TrafficSchoolListBindingSource.Count > 0 Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False
        End If

    End Sub

    Private Sub GetListButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetListButton.Click

        BindList(TrafficSchoolList.GetTrafficSchoolList(txtFirstName.Text, _
                                                        txtLastName.Text, _
                                                        txtTelephone.Text))

        ' Repeats the gate using the list box's own item count after rebinding.
        If TrafficSchoolListBox.Items.Count > 0 Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False
        End If


    End Sub

End Class
