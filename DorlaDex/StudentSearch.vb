' A dialog for finding a student and returning the chosen student's Id to the caller through
' StudentID. Load fills the criterion list and shows every student, and Find runs the StudentList
' query that matches the chosen criterion. Every result set goes through FillListView, which
' rebuilds the rows and turns OK off. OK comes back on only when a click or loss of focus finds a
' selected row, and pressing it reads the Id from that row.
Imports SolroVia.Library
Public Class StudentSearch
    ''' <summary>
    ''' Stays 0 unless OK is pressed, so a caller that reads StudentID after Cancel gets 0.
    ''' </summary>
    Private _id As Integer = 0
    Private _description As String = String.Empty
    Private _phone As String = String.Empty
    Private _mobile As String = String.Empty
    Private _fax As String = String.Empty

    Private Sub StudentSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These texts must match the Case labels in btnFind_Click exactly, since a changed item
        ' falls to Case Else and lists all students.
        ComboBoxEdit1.Properties.Items.Add("Student#")
        ComboBoxEdit1.Properties.Items.Add("First Name")
        ComboBoxEdit1.Properties.Items.Add("Last Name")
        ComboBoxEdit1.Properties.Items.Add("Telephone")
        ComboBoxEdit1.Properties.Items.Add("City")
        ComboBoxEdit1.Properties.Items.Add("Zipcode")
        ComboBoxEdit1.SelectedIndex = 0
        Me.StartPosition = FormStartPosition.CenterParent
        FillListView(StudentList.GetStudentList)
    End Sub

    Public ReadOnly Property StudentID() As Integer
        Get
            Return _id
        End Get
    End Property
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Reads the first column of the first selected row, which holds the Id. This depends on OK
        ' being enabled only while a row is selected, because SelectedItems(0) fails on an empty
        ' selection.
        _id = CInt(Val(StudentsListView.SelectedItems(0).Text))
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch, adding columns in the order Id, Name, Telephone, City,
    ''' Zipcode.
    ''' </summary>
    Private Sub FillListView(ByVal data As StudentList)

        'remove all items
        Dim _blue As Boolean = True
        Me.StudentsListView.Items.Clear()
        For j As Integer = 0 To data.Count - 1

            Dim item As New ListViewItem

            ' Rows alternate starting with blue, so rows 0, 2 and 4 are light blue and rows 1 and
            ' 3 are white.
            If _blue Then
                item.BackColor = Color.LightBlue
                _blue = False
            Else
                item.BackColor = Color.White
                _blue = True
            End If

            item.Text = CStr(data(j).Id)
            item.SubItems.Add(data(j).Name)
            If data(j).Telephone = String.Empty Then
                item.SubItems.Add("n/a")
            Else
                ' Only these two culture names get the dashed format. Only the digits are used, so
                ' "5551234567" and "(555) 123 4567" both show as "555-123-4567".
                If System.Globalization.CultureInfo.CurrentCulture.EnglishName = "Spanish (Spain, Traditional Sort)" Or System.Globalization.CultureInfo.CurrentCulture.EnglishName = "Spanish (Mexico)" Then
                    item.SubItems.Add(FormatPhoneNumber(data(j).Telephone, "###-###-####"))
                Else
                    item.SubItems.Add(data(j).Telephone)
                End If

            End If

            item.SubItems.Add(data(j).City)
            item.SubItems.Add(data(j).Zipcode)
            Me.StudentsListView.Items.Add(item)

            item = Nothing
        Next j
        ' Clearing the items dropped any selection, so the user must pick a row again before OK
        ' works.
        OkButton.Enabled = False

        ' Three rows, for example, give "Record Count: 3".
        RecordCountLabel.Text = "Record Count: " & data.Count
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindButton.Click

        Select Case ComboBoxEdit1.EditValue

            Case "Student#"
                ' Text that is not a number above 0, such as "12ab", gets the message.
                If Val(TextEdit1.EditValue) > 0 AndAlso IsNumeric(TextEdit1.Text) Then
                    FillListView(StudentList.GetStudentListByStudentNumber(CInt(TextEdit1.Text)))
                Else
                    MsgBox("You must enter a valid student number.", MsgBoxStyle.Information, "Search Criteria Error")
                End If

            Case "First Name"
                ' Len of an empty or unset value is 0, so a blank box gets the message instead of
                ' a search.
                If Len(TextEdit1.EditValue) > 0 Then
                    FillListView(StudentList.GetStudentListByFirstName(TextEdit1.Text))
                Else
                    MsgBox("You must enter a first name you wish to search for.", MsgBoxStyle.Information, "Search Criteria Error")
                End If

            Case "Last Name"
                If Len(TextEdit1.EditValue) > 0 Then
                    FillListView(StudentList.GetStudentListByLastName(TextEdit1.Text))
                Else
                    MsgBox("You must enter a last name you wish to search for.", MsgBoxStyle.Information, "Search Criteria Error")
                End If

            Case "Telephone"
                ' No input check here, so even blank text is passed to the query.
                FillListView(StudentList.GetStudentListByTelephone(TextEdit1.Text))

            Case "City"
                If Len(TextEdit1.EditValue) > 0 Then
                    FillListView(StudentList.GetStudentListByCity(TextEdit1.Text))
                Else
                    MsgBox("You must enter the full or part of a city.", MsgBoxStyle.Information, "Search Criteria Error")
                End If

            Case "Zipcode"
                ' Val reads the leading number, so "02134" gives 2134 and searches with the text
                ' as typed, while "abc" or "00000" gives 0 and the message.
                If Val(TextEdit1.EditValue) > 0 Then
                    FillListView(StudentList.GetStudentListByZipcode(TextEdit1.Text))
                Else
                    MsgBox("You must enter a Zipcode and it must be numeric.", MsgBoxStyle.Information, "Search Criteria Error")
                End If

            ' Any other criterion text reloads the full list.
            Case Else
                FillListView(StudentList.GetStudentList)
        End Select
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        ' The chosen criterion is kept, and the label loses its count until the next search.
        StudentsListView.Items.Clear()
        TextEdit1.EditValue = String.Empty
        RecordCountLabel.Text = "Record Count"
        OkButton.Enabled = False
    End Sub

    Private Sub lvwStudents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StudentsListView.Click
        ' Both counts are checked so OK turns on only when a row is actually selected.
        If StudentsListView.Items.Count > 0 And StudentsListView.SelectedItems.Count > 0 Then
            OkButton.Enabled = True
        Else
            OkButton.Enabled = False
        End If
    End Sub

    Private Sub lvwStudents_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles StudentsListView.LostFocus
        ' Repeats the click check when the list loses focus, so OK stays in step with the
        ' selection after focus moves elsewhere.
        If StudentsListView.Items.Count > 0 And StudentsListView.SelectedItems.Count > 0 Then
            OkButton.Enabled = True
        Else
            OkButton.Enabled = False
        End If

    End Sub
End Class
