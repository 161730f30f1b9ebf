''' <summary>
''' Hosts the panes and dialogs of these tests and fills the data they need.
''' </summary>
Friend Module Panes
    ''' <summary>
    ''' The pane runs its work while its form is shown. Ending the Using disposes the form together
    ''' with the pane it contains, so callers read results from the pane's objects and not from its
    ''' controls.
    ''' </summary>
    Friend Sub Host(ByVal pane As Control, ByVal work As Action)
        Using f As New Form
            f.Controls.Add(pane)
            f.Show()
            work()
        End Using
    End Sub

    ''' <summary>
    ''' Enters one value as a user would: the editor is validated before the next is filled.
    ''' </summary>
    Friend Sub Put(ByVal pane As ContainerControl, ByVal edit As Control, ByVal value As Object)
        ' CallByName sets EditValue late-bound, so any editor that has a property of that name
        ' works here. An editor without such a property makes the call throw a
        ' MissingMemberException.
        CallByName(edit, "EditValue", CallType.Let, value)
        pane.ValidateChildren()
    End Sub

    Friend Function SaveEmployee(ByVal first As String, ByVal last As String, ByVal type As EmployeeType) As Integer
        Dim ee As New EmployeeEdit(Employee.NewEmployee())
        Host(ee, Sub()
                     Put(ee, ee.FirstNameBox, first)
                     Put(ee, ee.LastNameBox, last)
                     ' The list is given the enum's integer value, and the integer is also what
                     ' the tests compare EmployeeTypeID with.
                     Put(ee, ee.EmployeeTypeList, CInt(type))
                     ee.OkButton.PerformClick()
                 End Sub)
        ' The ID is read after Host has disposed the pane, so it comes from the employee that the
        ' OK click left in the pane's object.
        Return ee.GetEmployee().EmployeeID
    End Function

    Friend Sub NameCompany()
        Dim c As Company = Company.GetCompany()
        c.CompanyName = "Best Driving"
        c.Save()
    End Sub

    ''' <summary>
    ''' The report window the last click opened, closed once its data source is read.
    ''' </summary>
    Friend Function ViewerData() As Object
        ' Last raises InvalidOperationException when no report window is open. The data source is
        ' read before the Using disposes the window, so the returned object outlives it.
        Using rv As ReportViewer = Application.OpenForms.OfType(Of ReportViewer)().Last()
            Return rv.BindingSource.DataSource
        End Using
    End Function
End Module

Public Class EmployeeTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    <Fact>
    Public Sub EmployeesAreFoundAndOfferedByType()
        Dim ann As Integer = SaveEmployee("Ann", "Teach", EmployeeType.Instructor)
        Dim rob As Integer = SaveEmployee("Rob", "Desk", EmployeeType.Receptionist)
        Assert.Equal(CInt(EmployeeType.Receptionist), Employee.GetEmployee(rob).EmployeeTypeID)
        Using lb As New EmployeesListBrowse
            lb.Show()
            ' Rob was saved second, so he is expected in the second row, at index 1, with his
            ' first name in the second column.
            Assert.Equal("Rob", lb.DataGridView1.Rows(1).Cells(1).Value)
        End Using
        Dim tsf As New TrafficSchoolForm(TrafficSchool.NewTrafficSchool())
        Host(tsf, Sub()
                      ' Each lookup is expected to offer exactly one employee: Ann, the
                      ' instructor, in the instructor lookup and Rob, the receptionist, in the
                      ' receptionist lookup.
                      Assert.Equal(ann, Assert.Single(CType(tsf.lkuInstructor.Properties.DataSource, EmployeeList)).Id)
                      Assert.Equal(rob, Assert.Single(CType(tsf.lkuReceptionist.Properties.DataSource, EmployeeList)).Id)
                  End Sub)
        Using sel As New EmployeeSelect
            sel.Show()
            sel.NameTextBox.Text = "Rob"
            sel.GetListButton.PerformClick()
            sel.OkButton.PerformClick()
            Assert.Equal(rob, sel.EmployeeID)
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeTypeChangedAfterApplyIsSaved()
        Dim ee As New EmployeeEdit(Employee.NewEmployee())
        Host(ee, Sub()
                     Put(ee, ee.FirstNameBox, "Ann")
                     Put(ee, ee.LastNameBox, "Teach")
                     Put(ee, ee.EmployeeTypeList, CInt(EmployeeType.Instructor))
                     ' Apply stores the employee first, and the type changed after it must still
                     ' reach the store through OK, which the final check confirms.
                     ee.ApplyButton.PerformClick()
                     Put(ee, ee.EmployeeTypeList, CInt(EmployeeType.Receptionist))
                     ee.OkButton.PerformClick()
                 End Sub)
        Assert.Equal(CInt(EmployeeType.Receptionist), Employee.GetEmployee(ee.GetEmployee().EmployeeID).EmployeeTypeID)
    End Sub

End Class
