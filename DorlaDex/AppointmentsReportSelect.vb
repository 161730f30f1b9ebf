''' <summary>
''' Lists employees in a combo box, then opens a ReportViewer of kind 4 for the chosen instructor
''' and roster date range and closes this form.
''' </summary>
Public Class AppointmentsReportSelect

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub AppointmentsReportSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim list As SolroVia.Library.Employees
        list = SolroVia.Library.Employees.GetList

        Dim employeeCount As Integer = list.Count - 1
        For i = 0 To employeeCount
            ' The key goes first so that Val can read it back on click; for example, "12 --- name"
            ' gives 12.
            InstructorComboBox.Properties.Items.Add(list.Item(i).Key & " --- " & list.Item(i).Value)
        Next
    End Sub

    Private Sub LoadReportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadReportButton.Click

        Dim r As New ReportViewer

        Cursor = Cursors.WaitCursor

        r.ReportKind = 4
        ' Val stops at the first character that is not numeric, so an entry whose key has no
        ' leading digits yields 0.
        r.Instructor = Val(InstructorComboBox.EditValue)
        r.StartRoster = StartRosterDateEdit.EditValue
        r.EndRoster = EndRosterDateEdit.EditValue
        r.Show()
        Me.Close()

    End Sub

End Class
