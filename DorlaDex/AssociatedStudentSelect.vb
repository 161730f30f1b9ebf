Imports SolroVia.Library

''' <summary>
''' Lets the user pick one associated student from a bound list. OK keeps the chosen row, which the
''' caller then reads through StudentID or AssociatedStudent.
''' </summary>
Public Class AssociatedStudentSelect
    Private _Student As AssociatedStudentInfo

    ''' <summary>
    ''' Read only after the dialog has closed through OK, the only place _Student is set.
    ''' </summary>
    Public ReadOnly Property StudentID() As Integer
        Get
            Return _Student.StudentID
        End Get
    End Property

    Public ReadOnly Property AssociatedStudent() As AssociatedStudentInfo
        Get
            Return _Student
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' The list box's items are the AssociatedStudentInfo rows of the bound list.
        _Student = CType(Me.StudentListBox.SelectedItem, AssociatedStudentInfo)
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub AssociatedStudentSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterParent
        StudentListBindingSource.DataSource = AssociatedStudentList.GetStudentList
        ' OK stays disabled while the list is empty, so no student can be confirmed from an empty
        ' list.
        OkButton.Enabled = StudentListBox.Items.Count > 0
    End Sub
End Class
