' Shows a dialog for picking a course. On load it lists every course from CourseList, and the user
' can narrow the list with one of five search types. On OK it stores the selected row's course
' number in CourseID and closes. FillListview draws every result set; the search handlers only
' choose which CourseList query feeds it. Each refill disables the OK button, and only a click or
' focus loss on the list re-enables it when a row is selected, which guards OkButton_Click's read
' of the first selected item.
Imports SolroVia.Library
Public Class CourseSelect

#Region " PRIVATE VARIABLES "
    ''' <summary>
    ''' Stays 0 when the dialog is closed with Cancel, because only OkButton_Click assigns it.
    ''' </summary>
    Private mCourseID As Integer = 0
    Private msOrderBy As String = String.Empty
    Private msCriteria As String = String.Empty
    Private mintStudentID As Integer = 0

    Private msLastEdit_Time As String = String.Empty

#End Region

#Region " FORM EVENTS "
    Private Sub CourseSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' FindButton_Click compares against these exact strings, and
        ' SearchTypeCombo_SelectedIndexChanged switches on their positions (0 Course Nr through 4
        ' Zipcode), so renaming or reordering an entry must be matched in both handlers.
        Me.SearchTypeCombo.Properties.Items.Add("Course Nr")
        Me.SearchTypeCombo.Properties.Items.Add("Enrollment Date")
        Me.SearchTypeCombo.Properties.Items.Add("Student Name")
        Me.SearchTypeCombo.Properties.Items.Add("Student Nr")
        Me.SearchTypeCombo.Properties.Items.Add("Zipcode")
        Me.SearchTypeCombo.SelectedIndex = 0
        Me.StartPosition = FormStartPosition.CenterParent
        Me.FillListview(SolroVia.Library.CourseList.GetCourseList())
    End Sub
#End Region

#Region " PUBLIC PROPERTIES "
    Public ReadOnly Property CourseID() As Integer
        Get
            Return Me.mCourseID
        End Get

    End Property

    Public ReadOnly Property StudentID() As Integer
        Get
            Return Me.mintStudentID
        End Get

    End Property

#End Region

#Region " BUTTON EVENTS "
    '''<summary>
    '''	Select course
    '''</summary>
    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Val takes the leading number of the first column, so "123" gives 123 and non-numeric
        ' text gives 0.
        Me.mCourseID = CInt(Val(Me.CourseListView.SelectedItems(0).Text))
        Me.Close()
    End Sub

    '''<summary>
    '''	Close dialog
    '''</summary>
    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub
#End Region

#Region " PRIVATE SUBS AND FUNCTIONS "

    Private Sub FillListview(ByVal col As SolroVia.Library.CourseList)
        ' Toggles on every row, so rows alternate light blue and white, starting with light blue.
        Dim bBack As Boolean = True
        Dim item As ListViewItem
        Dim i As Integer
        ' remove rows
        Me.CourseListView.Items.Clear()
        For i = 0 To col.Count - 1
            item = New ListViewItem
            If bBack Then
                item.BackColor = Color.LightBlue
                bBack = False
            Else
                item.BackColor = Color.White
                bBack = True
            End If
            ' The course number must stay in the first column, because OkButton_Click reads it
            ' back from the item text.
            item.Text = col(i).CourseID
            ' An empty date gives an empty cell instead of passing an empty string to CDate; other
            ' dates show as day-month-year with two-digit day and month.
            If col(i).EnrollmentDate = String.Empty Then
                item.SubItems.Add(String.Empty)
            Else
                item.SubItems.Add(Format(CDate(col(i).EnrollmentDate), "dd-MM-yyyy"))
            End If
            item.SubItems.Add(col(i).StudentID)
            item.SubItems.Add(col(i).Name)
            ' An empty number shows the NOTAVAILABLE text. Only Dutch Belgian or Dutch Netherlands
            ' cultures apply the TELEPHONE_NL pattern, which needs CDbl to read the number as
            ' numeric; every other culture shows the stored text unchanged.
            If col(i).Telephone = String.Empty Then
                item.SubItems.Add(My.Resources.NOTAVAILABLE)
            ElseIf System.Globalization.CultureInfo.CurrentCulture.EnglishName = "Dutch, BE" Or _
                    System.Globalization.CultureInfo.CurrentCulture.EnglishName = "Dutch, NL" Then
                item.SubItems.Add(Format(CDbl(col(i).Telephone), My.Resources.TELEPHONE_NL))
            Else
                item.SubItems.Add(col(i).Telephone)
            End If
            item.SubItems.Add(col(i).Description)
            item.SubItems.Add(col(i).Zipcode)
            Me.CourseListView.Items.Add(item)
            item = Nothing
        Next
        ' Refilling drops the previous selection, so OK stays off until a row is chosen again.
        Me.OkButton.Enabled = False
        ' The count is appended directly after the RECORDCOUNT resource text.
        Me.RecordCountLabel.Text = My.Resources.RECORDCOUNT & col.Count

    End Sub

    Private Sub FindButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindButton.Click
        Dim value As Object = SearchTypeCombo.EditValue

        If value = "Course Nr" Then
            Me.FillListview(CourseList.GetCourseListByCourseID(Me.SearchTextEdit.Text))

        ElseIf value = "Enrollment Date" Then
            ' A date search reads the date editor, not SearchTextEdit, which is hidden for this
            ' search type.
            Me.FillListview(CourseList.GetCourseListByEnrollment(Me.EnrollmentDateEdit.Text))

        ElseIf value = "Student Name" Then
            ' Nothing is searched while the box is empty or still shows the gray placeholder.
            If Me.SearchTextEdit.Text = String.Empty Or Me.SearchTextEdit.Text = My.Resources.ENTERTEXT_SEARCHFIELD Then Exit Sub
            ' Splits on a comma: "Smith,John" gives last name "Smith" and first name "John", while
            ' "Smith" alone has upper bound 0 and searches with an empty first name. Spaces are
            ' not trimmed, and text after a second comma is ignored.
            Dim arr() As String = Me.SearchTextEdit.Text.Split(",")
            If UBound(arr) < 1 Then
                ' zonder voornaam
                Me.FillListview(CourseList.GetCourseListByName(arr(0), String.Empty))
            Else
                Me.FillListview(CourseList.GetCourseListByName(arr(0), arr(1)))
            End If

        ElseIf value = "Student Nr" Then
            Me.FillListview(CourseList.GetCourseListByStudentID(Me.SearchTextEdit.Text))

        ElseIf value = "Zipcode" Then
            Me.FillListview(CourseList.GetCourseListByZipcode(Me.SearchTextEdit.Text))
        Else
            ' Any other value falls back to the full course list.
            Me.FillListview(CourseList.GetCourseList())
        End If

    End Sub

    ''' <summary>
    ''' Only the Student Name case fills the box with the gray placeholder. Case 1 hides the text
    ''' box and places the date editor at left 265, top 12; the remaining cases show an empty black
    ''' text box.
    ''' </summary>
    Private Sub SearchTypeCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTypeCombo.SelectedIndexChanged
        Select Case SearchTypeCombo.SelectedIndex
            Case 0
                Me.SearchTextEdit.Visible = True
                Me.EnrollmentDateEdit.Visible = False
                Me.SearchTextEdit.ForeColor = Color.Black
                Me.SearchTextEdit.Text = String.Empty

            Case 1
                Me.SearchTextEdit.Visible = False
                Me.EnrollmentDateEdit.Visible = True
                Me.EnrollmentDateEdit.Left = 265
                Me.EnrollmentDateEdit.Top = 12

            Case 2
                Me.SearchTextEdit.Visible = True
                Me.EnrollmentDateEdit.Visible = False
                Me.SearchTextEdit.ForeColor = Color.Gray
                Me.SearchTextEdit.Text = My.Resources.ENTERTEXT_SEARCHFIELD
            Case 3
                Me.SearchTextEdit.Visible = True
                Me.EnrollmentDateEdit.Visible = False
                Me.SearchTextEdit.Text = String.Empty
                Me.SearchTextEdit.ForeColor = Color.Black
            Case 4
                Me.SearchTextEdit.Visible = True
                Me.EnrollmentDateEdit.Visible = False
                Me.SearchTextEdit.Text = String.Empty
                Me.SearchTextEdit.ForeColor = Color.Black
        End Select
    End Sub

    ''' <summary>
    ''' Clears the placeholder on the first click, so the user types into an empty field in normal
    ''' color.
    ''' </summary>
    Private Sub SearchTextEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTextEdit.Click
        If Me.SearchTextEdit.Text = My.Resources.ENTERTEXT_SEARCHFIELD Then
            Me.SearchTextEdit.Text = String.Empty
            Me.SearchTextEdit.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' OK is enabled only while the list has rows and at least one of them is selected.
    ''' </summary>
    Private Sub CourseListView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CourseListView.Click
        If Me.CourseListView.Items.Count > 0 And Me.CourseListView.SelectedItems.Count > 0 Then
            ' item(s) in list selected
            Me.OkButton.Enabled = True
        Else
            Me.OkButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same rule as the click handler, so the OK state also follows selections made
    ''' without a mouse click.
    ''' </summary>
    Private Sub CourseListView_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CourseListView.LostFocus
        If Me.CourseListView.Items.Count > 0 And Me.CourseListView.SelectedItems.Count > 0 Then
            ' item(s) in list selected
            Me.OkButton.Enabled = True
        Else
            Me.OkButton.Enabled = False
        End If
    End Sub

#End Region


End Class
