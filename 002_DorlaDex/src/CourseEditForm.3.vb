Imports SolroVia.Library

Partial Public NotInheritable Class CourseEditForm
    Inherits BaseUserControl

    Private Sub HandleFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Course Base Control
        Dim cinfo As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
        ' Only cultures whose EnglishName is exactly "United States" or "Canada" keep the
        ' designer's phone masks. Every other culture gets free text capped at 20 characters.
        Select Case cinfo.EnglishName

            Case "United States"

            Case "Canada"
            Case Else
                ' Clearing both the mask type and the edit mask lets any phone format be typed.
                Me.ctlHomePhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.ctlHomePhone.Properties.Mask.EditMask = String.Empty
                Me.ctlHomePhone.Properties.MaxLength = 20

                Me.ctlWorkPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.ctlWorkPhone.Properties.Mask.EditMask = String.Empty
                Me.ctlWorkPhone.Properties.MaxLength = 20

                Me.ctlStudentCell.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.ctlStudentCell.Properties.Mask.EditMask = String.Empty
                Me.ctlStudentCell.Properties.MaxLength = 20
        End Select
        ' Until the course has been saved once, these buttons stay disabled.
        Me.NinthButton.Enabled = IIf(Not mCourse.IsNew, True, False)
        Me.SixthButton.Enabled = IIf(Not mCourse.IsNew, True, False)
        Me.ThirdButton.Enabled = IIf(Not mCourse.IsNew, True, False)

        'Lessons Control Variables
        Me.EighthButton.Enabled = IIf(mCourse.Lessons.Count <= 0, False, True)
        Me.FifthButton.Enabled = IIf(mCourse.Payments.Count <= 0, False, True)
        Me.SecondButton.Enabled = IIf(mCourse.Certificates.Count <= 0, False, True)

        ' Edit and delete buttons need at least one row in their list, so an empty collection
        ' disables them.
        Me.SeventhButton.Enabled = IIf(mCourse.Lessons.Count <= 0, False, True)
        Me.FourthButton.Enabled = IIf(mCourse.Payments.Count <= 0, False, True)
        Me.TwelfthButton.Enabled = IIf(mCourse.Certificates.Count <= 0, False, True)

        ' The lists are filled before their columns are resized, because resizing measures the
        ' rows that are present.
        LoadLessons()
        LoadCertificates()
        LoadPayments()

        'This section is to make sure that the listview text is visible.
        If Me.FirstListView.Items.Count > 0 Then
            Me.FirstListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Else
            ' Sizing an empty list by content would shrink the columns to nothing, so header width
            ' keeps the titles readable.
            Me.FirstListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If

        If Me.SecondListView.Items.Count > 0 Then
            Me.SecondListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Else
            Me.SecondListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If

        If Me.ThirdListView.Items.Count > 0 Then
            Me.ThirdListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Else
            Me.ThirdListView.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End If

    End Sub

#Region " Public Methods and Subs "

    ''' <summary>
    ''' Rows are added in collection order, so a row's list index equals its index in the
    ''' collection. The edit and delete handlers rely on this.
    ''' </summary>
    Private Sub LoadLessons()

        Dim FirstCycle As Boolean = True


        Me.FirstListView.Items.Clear()
        For i As Integer = 0 To mCourse.Lessons.Count - 1

            Dim LsnItem As New ListViewItem

            ' FirstCycle flips on every row, so rows 0, 2 and 4 are coloured and rows 1, 3 and 5
            ' are white.
            If FirstCycle Then
                LsnItem.BackColor = Color.LightBlue
                FirstCycle = False
            Else
                LsnItem.BackColor = Color.White
                FirstCycle = True
            End If

            With mCourse.Lessons(i)

                LsnItem.Text = .LessonID
                LsnItem.SubItems.Add(.Instructor)
                LsnItem.SubItems.Add(.LessonType.Trim)

                LsnItem.SubItems.Add(Format(.StartTime.ToString, "Short Date"))
                LsnItem.SubItems.Add(Format(.StartTime.ToString, "Medium Time"))

                LsnItem.SubItems.Add(Format(.EndTime.ToString, "Short Date"))
                LsnItem.SubItems.Add(Format(.EndTime.ToString, "Medium Time"))

                LsnItem.SubItems.Add(.TotalTime)
                LsnItem.SubItems.Add(FormatCurrency(.Paid))
                LsnItem.SubItems.Add(.Comment.Trim)


                Me.FirstListView.Items.Add(LsnItem)

            End With
            LsnItem = Nothing

        Next

        ' The total comes from the collection, not from the visible rows.
        Me.FirstLabel.Text = "Total Hours: " & mCourse.Lessons.TotalHours
    End Sub

    Private Sub LoadCertificates()
        Dim FirstCycle As Boolean = True


        Me.SecondListView.Items.Clear()
        For i As Integer = 0 To CurrentCourse.Certificates.Count - 1

            Dim LsnItem As New ListViewItem

            If FirstCycle Then
                LsnItem.BackColor = Color.LightGray
                FirstCycle = False
            Else
                LsnItem.BackColor = Color.White
                FirstCycle = True
            End If

            With CurrentCourse.Certificates(i)

                LsnItem.Text = .CertificateID
                LsnItem.SubItems.Add(.CourseID)

                LsnItem.SubItems.Add(Format(.DateIssued.Date, "Short Date"))

                LsnItem.SubItems.Add(.CertificateType)
                LsnItem.SubItems.Add(.CertificateNumber.ToString)


                Me.SecondListView.Items.Add(LsnItem)


            End With
            LsnItem = Nothing


        Next


    End Sub

    Private Sub LoadPayments()

        Dim FirstCycle As Boolean = True

        Me.ThirdListView.Items.Clear()

        For i As Integer = 0 To CurrentCourse.Payments.Count - 1

            Dim LsnItem As New ListViewItem

            If FirstCycle Then
                LsnItem.BackColor = Color.LemonChiffon
                FirstCycle = False
            Else
                LsnItem.BackColor = Color.White
                FirstCycle = True
            End If

            With CurrentCourse.Payments(i)

                LsnItem.Text = .PaymentID
                LsnItem.SubItems.Add(.Employee)
                LsnItem.SubItems.Add(.PaymentType)
                LsnItem.SubItems.Add(Format(.PaymentDate.ToString, "Short Date"))
                LsnItem.SubItems.Add(.PaymentAmount)
                LsnItem.SubItems.Add(.Note)


                Me.ThirdListView.Items.Add(LsnItem)


            End With
            LsnItem = Nothing

        Next

    End Sub

#End Region

#Region " Lessons Control Event Handlers "
    Private Sub AddLessonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim LsnEdit As LessonEditForm
        Dim newLesson As Lesson

        ' AddNew puts the lesson in the collection before the dialog opens. It then gets the
        ' course and student IDs the dialog needs.
        newLesson = mCourse.Lessons.AddNew

        newLesson.CourseID = mCourse.CourseID
        newLesson.StudentID = mCourse.StudentID
        LsnEdit = New LessonEditForm(newLesson)

        If LsnEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
            LoadLessons()
        End If

    End Sub

    Private Sub OnPlaceholderClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub EditLessonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim LsnEdit As LessonEditForm
        Dim sl As Long

        If Me.FirstListView.SelectedIndices.Count > 0 Then

            ' The selected row index is used directly as the collection index. This works only
            ' while the list mirrors the collection order.
            sl = Me.FirstListView.SelectedIndices.Item(0)
            Dim selLesson As Lesson = mCourse.Lessons(sl)

            LsnEdit = New LessonEditForm(selLesson)

            ' BeginEdit takes a snapshot, so CancelEdit can restore the lesson's values if the
            ' dialog is dismissed.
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

    Private Sub AddCertificateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim csertEdit As New CertificateEdit

        csertEdit.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        ' The new certificate is added to the collection here. The panel's name and IDs are filled
        ' from the course after AssignChild and before the dialog opens.
        AssignChild(mCourse.Certificates.AddNew())

        CertificatePanel.StudentName = mCourse.FullName
        CertificatePanel.StudentID = mCourse.StudentID
        CertificatePanel.CourseID = mCourse.CourseID
        csertEdit.Child = CertificatePanel
        ' OK commits the edit on the whole course, and any other result cancels it.
        If csertEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mCourse.ApplyEdit()
        Else
            mCourse.CancelEdit()
        End If

        ' The list is reloaded after either result, so it matches the collection again.
        LoadCertificates()

    End Sub

    Private Sub EditCertificateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' Without a selection, SelectedIndices.Item(0) would throw, so the handler returns early.
        If Me.SecondListView.SelectedIndices.Count <= 0 Then

            MsgBox("No certificate selected", MsgBoxStyle.Exclamation, "Error")
            Return
        End If

        Dim csertEdit As New CertificateEdit
        csertEdit.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        Dim sl As Long = Me.SecondListView.SelectedIndices.Item(0)
        csertEdit.Child = mCourse.Certificates(sl)
        csertEdit.ShowDialog()
        LoadCertificates()

    End Sub

    Private Sub DeleteCertificateClick(ByVal sender As System.Object, ByVal e As System.EventArgs)


        If Me.SecondListView.SelectedIndices.Count <= 0 Then

            MsgBox("No certificate selected", MsgBoxStyle.Exclamation, "Error")
            Return

        End If

        Dim CertificateID As Long


        ' The row text is converted implicitly to Long, so a non-numeric ID raises a conversion
        ' error here.
        CertificateID = Me.SecondListView.FocusedItem.Text

        If MsgBox("Are you sure you would like to delete certificate " & CertificateID & "?", _
            MsgBoxStyle.YesNo, "Delete Certificate") = MsgBoxResult.Yes Then

            Dim crt As Certificate = _
            mCourse.Certificates(Me.SecondListView.SelectedIndices.Item(0))
            ' Removal uses the selected row's index in the collection. The ID shown in the prompt
            ' comes from the focused row.
            mCourse.Certificates.Remove(crt)

        End If

        ' The list reloads whether or not the user confirmed the delete.
        LoadCertificates()

    End Sub

#End Region

#Region " Payments Control Event Handlers "

    Private Sub AddPaymentClick(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim PmtEdit As New PaymentEdit

        PmtEdit.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        ' As with certificates, AddNew adds the payment before the dialog opens, and the panel
        ' gets the course and student IDs.
        AssignChild(mCourse.Payments.AddNew())

        PaymentPanel.CourseID = mCourse.CourseID
        PaymentPanel.StudentID = mCourse.StudentID
        PmtEdit.Child = PaymentPanel

        If PmtEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mCourse.ApplyEdit()
        Else
            mCourse.CancelEdit()
        End If


        LoadPayments()


    End Sub


    Private Sub EditPaymentClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.ThirdListView.SelectedIndices.Count <= 0 Then
            MsgBox("No payment selected.", MsgBoxStyle.Exclamation, "Error")
            Return
        End If

        Dim PayEdit As New PaymentEdit

        PayEdit.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        Dim sl As Long = Me.ThirdListView.SelectedIndices.Item(0)

        PayEdit.Child = mCourse.Payments(sl)
        PayEdit.ShowDialog()
        LoadPayments()


    End Sub

    Private Sub DeletePaymentClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.ThirdListView.SelectedIndices.Count <= 0 Then

            MsgBox("No payment selected.", MsgBoxStyle.Exclamation, "Error")
            Return
        End If

        Dim PaymentId As Long


        ' As with certificates, the focused row's text must convert to Long.
        PaymentId = Me.ThirdListView.FocusedItem.Text

        If MsgBox("Are you surre you would like to delete the payment " & _
            PaymentId & "?", MsgBoxStyle.YesNo, "Delete Payment") = MsgBoxResult.Yes Then

            Dim pmt As Payment = _
                mCourse.Payments(Me.ThirdListView.SelectedIndices.Item(0))
            mCourse.Payments.Remove(pmt)


        End If


        LoadPayments()

    End Sub

#End Region

    ''' <summary>
    ''' The three buttons follow IsValid, so they stay off while the course breaks any validation
    ''' rule.
    ''' </summary>
    Private Sub UpdateButtonStates(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim bv As Boolean = False
        bv = mCourse.IsValid

        Me.FirstButton.Enabled = bv
        Me.EleventhButton.Enabled = bv
        Me.TenthButton.Enabled = bv

    End Sub

    Private Sub SelectStudentClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim StdDlg As New AssociatedStudentSelect

        If StdDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Try


                With mCourse
                    ' Only StudentID is written to the course. The name, address and phone values
                    ' go into the editors for display.
                    .StudentID = StdDlg.StudentID
                    Me.ctlStudentName.EditValue = StdDlg.AssociatedStudent.Name
                    Me.ctlStudentAddress.EditValue = StdDlg.AssociatedStudent.FullAddress.Trim
                    Me.ctlHomePhone.EditValue = StdDlg.AssociatedStudent.HomePhone
                    Me.ctlWorkPhone.EditValue = StdDlg.AssociatedStudent.WorkPhone
                    Me.ctlStudentCell.EditValue = StdDlg.AssociatedStudent.CellPhone
                End With


            Catch ex As System.InvalidOperationException

                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception

                MessageBox.Show(ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End Try

        End If

    End Sub

    Private Sub AddPaymentEntryClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim PmtEdit As New PaymentEdit

        PmtEdit.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent

        ' This handler repeats AddPaymentClick step for step, including committing or cancelling
        ' the edit on the whole course.
        AssignChild(mCourse.Payments.AddNew())
        PaymentPanel.CourseID = mCourse.CourseID
        PaymentPanel.StudentID = mCourse.StudentID
        PmtEdit.Child = PaymentPanel

        If PmtEdit.ShowDialog() = Windows.Forms.DialogResult.OK Then
            mCourse.ApplyEdit()
        Else
            mCourse.CancelEdit()
        End If

        LoadPayments()

    End Sub


End Class
