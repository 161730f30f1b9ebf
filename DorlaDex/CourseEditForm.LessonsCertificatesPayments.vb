' Partial form class for editing a course and its lessons, certificates and payments. On load it
' sets up the phone editors and button states, then fills three list views from currentCourse's
' child collections. Each Add, Edit and Remove handler changes currentCourse or one of its
' children, usually through a modal dialog. It then rebuilds the matching list view. The handlers
' find the child by list position, so each list view must keep the same order as its collection.
' The currentCertificate and currentPayment fields hold the child being added between AddNew and
' the dialog's result.
Imports SolroVia.Library

Partial Public NotInheritable Class CourseEditForm
    Inherits BaseUserControl

    ''' <summary>
    ''' Runs once when the control loads. The order matters: button states are set from the
    ''' collection counts first, then the lists are filled, then their columns are sized to what was
    ''' loaded.
    ''' </summary>
    Private Sub HandleFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Course Base Control
        Dim cinfo As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
        ' Only an EnglishName exactly equal to one of the two listed strings leaves the phone
        ' editors as the designer set them. Any other name falls to Case Else, which removes the
        ' input mask from all three phone editors and lets each take up to 20 characters of free
        ' text.
        Select Case cinfo.EnglishName

            Case "United States"

            Case "Canada"
            Case Else
                Me.HomePhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.HomePhoneEdit.Properties.Mask.EditMask = String.Empty
                Me.HomePhoneEdit.Properties.MaxLength = 20

                Me.WorkPhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.WorkPhoneEdit.Properties.Mask.EditMask = String.Empty
                Me.WorkPhoneEdit.Properties.MaxLength = 20

                Me.CellPhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.CellPhoneEdit.Properties.Mask.EditMask = String.Empty
                Me.CellPhoneEdit.Properties.MaxLength = 20
        End Select
        ' The add handlers copy currentCourse.CourseID into each new child. These buttons stay
        ' disabled while the course still reports IsNew.
        Me.AddLessonButton.Enabled = Not currentCourse.IsNew
        Me.AddPaymentButton.Enabled = Not currentCourse.IsNew
        Me.AddCertificateButton.Enabled = Not currentCourse.IsNew

        'Lessons Control Variables
        Me.EditLessonButton.Enabled = currentCourse.Lessons.Count > 0
        Me.RemovePaymentButton.Enabled = currentCourse.Payments.Count > 0
        Me.RemoveCertificateButton.Enabled = currentCourse.Certificates.Count > 0

        Me.RemoveLessonButton.Enabled = currentCourse.Lessons.Count > 0
        Me.EditPaymentButton.Enabled = currentCourse.Payments.Count > 0
        Me.EditCertificateButton.Enabled = currentCourse.Certificates.Count > 0

        LoadLessons()
        LoadCertificates()
        LoadPayments()

        'This section is to make sure that the listview text is visible.
        If Me.LessonsListView.Items.Count > 0 Then
            Me.LessonsListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Else
            Me.LessonsListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If

        If Me.CertificatesListView.Items.Count > 0 Then
            Me.CertificatesListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Else
            Me.CertificatesListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If

        If Me.PaymentsListView.Items.Count > 0 Then
            Me.PaymentsListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Else
            Me.PaymentsListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If

    End Sub

#Region " Public Methods and Subs "

    ''' <summary>
    ''' Refreshes all three list views in one call, in the same order as form load.
    ''' </summary>
    Private Sub InitializeCourseLists()
        LoadLessons()
        LoadCertificates()
        LoadPayments()
    End Sub

    ''' <summary>
    ''' Rebuilds the lessons list from scratch, in collection order. Item i in the view is always
    ''' Lessons(i), and the Edit and Remove handlers depend on that. Anything that reorders the
    ''' view's items would break the mapping. The total hours label is refreshed at the end.
    ''' </summary>
    Private Sub LoadLessons()

        Dim shadeRow As Boolean = True


        Me.LessonsListView.Items.Clear()
        For i As Integer = 0 To currentCourse.Lessons.Count - 1

            Dim LsnItem As New ListViewItem

            ' shadeRow flips on every row, so rows 0, 2 and 4 are coloured and rows 1, 3 and 5
            ' are white.
            If shadeRow Then
                LsnItem.BackColor = Color.LightBlue
                shadeRow = False
            Else
                LsnItem.BackColor = Color.White
                shadeRow = True
            End If

            With currentCourse.Lessons(i)

                LsnItem.Text = .LessonID
                LsnItem.SubItems.Add(.Instructor)
                LsnItem.SubItems.Add(Trim(.LessonType))

                ' Start and end each get two columns, date then time, so every row has ten cells
                ' from LessonID to Comment.
                LsnItem.SubItems.Add(Format(.StartTime.ToString, "Short Date"))
                LsnItem.SubItems.Add(Format(.StartTime.ToString, "Medium Time"))

                LsnItem.SubItems.Add(Format(.EndTime.ToString, "Short Date"))
                LsnItem.SubItems.Add(Format(.EndTime.ToString, "Medium Time"))

                LsnItem.SubItems.Add(.TotalTime)
                ' FormatCurrency uses the current culture's currency symbol and decimal places.
                ' TotalTime just before it is added without formatting.
                LsnItem.SubItems.Add(FormatCurrency(.Paid))
                LsnItem.SubItems.Add(.Comment.Trim)


                Me.LessonsListView.Items.Add(LsnItem)

            End With
            LsnItem = Nothing

        Next

        ' The total comes from the collection's own TotalHours, not from summing the TotalTime
        ' cells shown above.
        Me.TotalHoursLabel.Text = "Total Hours: " & currentCourse.Lessons.TotalHours
    End Sub

    ''' <summary>
    ''' Same rebuild pattern as LoadLessons, with light gray striping. View index i maps to
    ''' Certificates(i). No summary label is updated.
    ''' </summary>
    Private Sub LoadCertificates()
        Dim shadeRow As Boolean = True


        Me.CertificatesListView.Items.Clear()
        For i As Integer = 0 To CurrentCourse.Certificates.Count - 1

            Dim certificateItem As New ListViewItem

            If shadeRow Then
                certificateItem.BackColor = Color.LightGray
                shadeRow = False
            Else
                certificateItem.BackColor = Color.White
                shadeRow = True
            End If

            With CurrentCourse.Certificates(i)

                certificateItem.Text = .CertificateID
                certificateItem.SubItems.Add(.CourseID)

                ' Only the date part of DateIssued is passed to Format, so any time of day is
                ' dropped.
                certificateItem.SubItems.Add(Format(.DateIssued.Date, "Short Date"))

                certificateItem.SubItems.Add(.CertificateType)
                certificateItem.SubItems.Add(.CertificateNumber.ToString)


                Me.CertificatesListView.Items.Add(certificateItem)


            End With
            certificateItem = Nothing


        Next


    End Sub

    ''' <summary>
    ''' Same rebuild pattern, with LemonChiffon striping. The amount cell gets PaymentAmount as is,
    ''' without the currency formatting used for lesson payments.
    ''' </summary>
    Private Sub LoadPayments()

        Dim shadeRow As Boolean = True

        Me.PaymentsListView.Items.Clear()

        For i As Integer = 0 To CurrentCourse.Payments.Count - 1

            Dim paymentItem As New ListViewItem

            If shadeRow Then
                paymentItem.BackColor = Color.LemonChiffon
                shadeRow = False
            Else
                paymentItem.BackColor = Color.White
                shadeRow = True
            End If

            With CurrentCourse.Payments(i)

                paymentItem.Text = .PaymentID
                paymentItem.SubItems.Add(.Employee)
                paymentItem.SubItems.Add(.PaymentType)
                paymentItem.SubItems.Add(Format(.PaymentDate.ToString, "Short Date"))
                paymentItem.SubItems.Add(.PaymentAmount)
                paymentItem.SubItems.Add(.Note)


                Me.PaymentsListView.Items.Add(paymentItem)


            End With
            paymentItem = Nothing

        Next

    End Sub

#End Region

#Region " Lessons Control Event Handlers "
    ''' <summary>
    ''' AddNew puts the lesson into currentCourse.Lessons before the dialog opens. That is why the
    ''' cancel path must remove it again, or an empty lesson would remain in the course.
    ''' </summary>
    Private Sub AddLessonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddLessonButton.Click

        Dim LsnEdit As LessonEditForm
        Dim newLesson As Lesson

        newLesson = currentCourse.Lessons.AddNew

        ' The new lesson takes the course's CourseID and StudentID before the dialog shows it.
        newLesson.CourseID = currentCourse.CourseID
        newLesson.StudentID = currentCourse.StudentID
        LsnEdit = New LessonEditForm(newLesson)

        If LsnEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' On OK only the list is rebuilt. Unlike the certificate and payment add handlers,
            ' ApplyEdit is not called on the course here.
            LoadLessons()
        Else
            currentCourse.Lessons.Remove(newLesson)
        End If

    End Sub

    ''' <summary>
    ''' Deletes the first selected lesson after a Yes/No prompt. The index in the view is used
    ''' directly as the collection index.
    ''' </summary>
    Private Sub RemoveLessonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveLessonButton.Click

        If Me.LessonsListView.SelectedIndices.Count <= 0 Then
            MsgBox("No lesson selected.", MsgBoxStyle.Exclamation, "Error")
            Return
        End If

        If MsgBox("Are you sure you would like to delete lesson " & Me.LessonsListView.SelectedItems(0).Text & "?", _
            MsgBoxStyle.YesNo, "Delete Lesson") = MsgBoxResult.Yes Then
            currentCourse.Lessons.Remove(currentCourse.Lessons(Me.LessonsListView.SelectedIndices.Item(0)))
        End If

        ' Runs whether or not the user confirmed, so the view is rebuilt after a No too.
        LoadLessons()

    End Sub

    Private Sub OnPlaceholderClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Edits the lesson object itself. BeginEdit is called before the dialog, so the object can
    ''' commit its changes with ApplyEdit on OK, or roll them back with CancelEdit on any other
    ''' result.
    ''' </summary>
    Private Sub EditLessonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditLessonButton.Click

        Dim LsnEdit As LessonEditForm
        Dim selectedIndex As Long

        If Me.LessonsListView.SelectedIndices.Count > 0 Then

            selectedIndex = Me.LessonsListView.SelectedIndices.Item(0)
            Dim selLesson As Lesson = currentCourse.Lessons(selectedIndex)

            LsnEdit = New LessonEditForm(selLesson)

            selLesson.BeginEdit()

            If LsnEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
                selLesson.ApplyEdit()
                LoadLessons()
            Else
                selLesson.CancelEdit()
            End If


        Else

            MsgBox("No lesson selected.", MsgBoxStyle.Exclamation, "Error")

        End If


    End Sub
#End Region

#Region " Certificates Control Handlers "

    ''' <summary>
    ''' Adds a certificate through the CertificateEdit dialog, which is centred on this form.
    ''' </summary>
    Private Sub AddCertificateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCertificateButton.Click

        Dim certificateDialog As New CertificateEdit

        certificateDialog.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        ' The new certificate is added to the collection here. Its name and IDs are filled from
        ' the course before the dialog opens.
        currentCertificate = currentCourse.Certificates.AddNew()

        currentCertificate.StudentName = currentCourse.FullName
        currentCertificate.StudentID = currentCourse.StudentID
        currentCertificate.CourseID = currentCourse.CourseID
        certificateDialog.Child = currentCertificate
        ' OK commits the edit on the whole course, and any other result drops the new certificate.
        If certificateDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            currentCourse.ApplyEdit()
        Else
            currentCourse.Certificates.Remove(currentCertificate)
        End If

        ' Rebuilt after both OK and cancel, so a removed, cancelled certificate also disappears
        ' from the view.
        LoadCertificates()

    End Sub

    ''' <summary>
    ''' The dialog works on the certificate object in the collection. Its result is not checked and
    ''' no BeginEdit or CancelEdit is used, so whatever the dialog changed stays, and the list is
    ''' always rebuilt.
    ''' </summary>
    Private Sub EditCertificateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCertificateButton.Click


        If Me.CertificatesListView.SelectedIndices.Count <= 0 Then

            MsgBox("No certificate selected", MsgBoxStyle.Exclamation, "Error")
            Return
        End If

        Dim certificateDialog As New CertificateEdit
        certificateDialog.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        Dim selectedIndex As Long = Me.CertificatesListView.SelectedIndices.Item(0)
        certificateDialog.Child = currentCourse.Certificates(selectedIndex)
        certificateDialog.ShowDialog()
        LoadCertificates()

    End Sub

    ''' <summary>
    ''' Deletes the certificate at the first selected index after a Yes/No prompt, then rebuilds the
    ''' list whatever the answer.
    ''' </summary>
    Private Sub DeleteCertificateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveCertificateButton.Click


        If Me.CertificatesListView.SelectedIndices.Count <= 0 Then

            MsgBox("No certificate selected", MsgBoxStyle.Exclamation, "Error")
            Return

        End If

        Dim CertificateID As Long


        ' The ID for the prompt comes from the focused row's first column, converted to Long.
        CertificateID = Me.CertificatesListView.FocusedItem.Text

        If MsgBox("Are you sure you would like to delete certificate " & CertificateID & "?", _
            MsgBoxStyle.YesNo, "Delete Certificate") = MsgBoxResult.Yes Then

            Dim crt As Certificate = _
            currentCourse.Certificates(Me.CertificatesListView.SelectedIndices.Item(0))
            currentCourse.Certificates.Remove(crt)

        End If

        LoadCertificates()

    End Sub

#End Region

#Region " Payments Control Event Handlers "

    ''' <summary>
    ''' Same sequence as AddCertificateClick. The new payment is stored in the shared currentPayment
    ''' field, takes the course's IDs, is committed with ApplyEdit on OK, and is removed otherwise.
    ''' </summary>
    Private Sub AddPaymentClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddPaymentButton.Click


        Dim PmtEdit As New PaymentEdit

        PmtEdit.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        currentPayment = currentCourse.Payments.AddNew()

        currentPayment.CourseID = currentCourse.CourseID
        currentPayment.StudentID = currentCourse.StudentID
        PmtEdit.Child = currentPayment

        If PmtEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
            currentCourse.ApplyEdit()
        Else
            currentCourse.Payments.Remove(currentPayment)
        End If


        LoadPayments()


    End Sub


    ''' <summary>
    ''' The dialog edits the payment object directly and its result is ignored. The list is rebuilt
    ''' afterwards either way.
    ''' </summary>
    Private Sub EditPaymentClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditPaymentButton.Click

        If Me.PaymentsListView.SelectedIndices.Count <= 0 Then
            MsgBox("No payment selected.", MsgBoxStyle.Exclamation, "Error")
            Return
        End If

        Dim PayEdit As New PaymentEdit

        PayEdit.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        Dim selectedIndex As Long = Me.PaymentsListView.SelectedIndices.Item(0)

        PayEdit.Child = currentCourse.Payments(selectedIndex)
        PayEdit.ShowDialog()
        LoadPayments()


    End Sub

    ''' <summary>
    ''' Deletes the payment at the first selected index after confirmation. The prompt shows the
    ''' focused row's ID, and the list is rebuilt whatever the answer.
    ''' </summary>
    Private Sub DeletePaymentClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemovePaymentButton.Click

        If Me.PaymentsListView.SelectedIndices.Count <= 0 Then

            MsgBox("No payment selected.", MsgBoxStyle.Exclamation, "Error")
            Return
        End If

        Dim PaymentId As Long


        PaymentId = Me.PaymentsListView.FocusedItem.Text

        If MsgBox("Are you surre you would like to delete the payment " & _
            PaymentId & "?", MsgBoxStyle.YesNo, "Delete Payment") = MsgBoxResult.Yes Then

            Dim pmt As Payment = _
                currentCourse.Payments(Me.PaymentsListView.SelectedIndices.Item(0))
            currentCourse.Payments.Remove(pmt)


        End If


        LoadPayments()

    End Sub

#End Region

    ''' <summary>
    ''' Runs each time the binding source reports a change to its current item. OK, Apply and Cancel
    ''' are all enabled or disabled together from currentCourse.IsValid.
    ''' </summary>
    Private Sub UpdateButtonStates(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CourseBindingSource.CurrentItemChanged

        Dim isValid As Boolean = False
        isValid = currentCourse.IsValid

        Me.OkButton.Enabled = isValid
        Me.ApplyButton.Enabled = isValid
        Me.CancelButton.Enabled = isValid

    End Sub

    ''' <summary>
    ''' Only StudentID is written to the course. The name, address and phone values go straight into
    ''' the editors, so the selected student's details show without reloading the course.
    ''' </summary>
    Private Sub SelectStudentClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectStudentButton.Click

        Dim StdDlg As New AssociatedStudentSelect

        If StdDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Try


                With currentCourse
                    .StudentID = StdDlg.StudentID
                    Me.StudentNameEdit.EditValue = StdDlg.AssociatedStudent.Name
                    Me.FullAddressMemo.EditValue = StdDlg.AssociatedStudent.FullAddress.Trim
                    Me.HomePhoneEdit.EditValue = StdDlg.AssociatedStudent.HomePhone
                    Me.WorkPhoneEdit.EditValue = StdDlg.AssociatedStudent.WorkPhone
                    Me.CellPhoneEdit.EditValue = StdDlg.AssociatedStudent.CellPhone
                End With


            Catch ex As System.InvalidOperationException

                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception

                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Handles MakePaymentButton, a second button that opens the same payment dialog as
    ''' AddPaymentButton and also writes into the shared currentPayment field.
    ''' </summary>
    Private Sub AddPaymentEntryClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakePaymentButton.Click

        Dim PmtEdit As New PaymentEdit

        PmtEdit.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        ' This handler repeats AddPaymentClick step for step, including committing the edit or
        ' dropping the new payment.
        currentPayment = currentCourse.Payments.AddNew()
        currentPayment.CourseID = currentCourse.CourseID
        currentPayment.StudentID = currentCourse.StudentID
        PmtEdit.Child = currentPayment

        If PmtEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
            currentCourse.ApplyEdit()
        Else
            currentCourse.Payments.Remove(currentPayment)
        End If

        LoadPayments()

    End Sub


End Class
