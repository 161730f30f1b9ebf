' Handles saving, cancelling and permission-driven button states for a course editor built on CSLA
' business objects. The course is kept in an open edit level. RunSave clones it, commits and saves
' the clone, takes the returned object as the new current course and opens a fresh edit level,
' optionally rebinding all four binding sources and the totals. OK saves without rebinding and
' closes, Apply saves with rebinding and refreshes the child buttons and lists, Cancel rolls back
' and reopens an edit level, and Close rolls back and closes. UpdateControlAuthorization runs
' after a rebind and when the principal changes.
Imports SolroVia.Library
Imports Csla

Partial Public NotInheritable Class CourseEditForm
	Inherits BaseUserControl

#Region " Controls "

#End Region

#Region " Properties "

	Private WithEvents currentCourse As Course
	Private WithEvents currentCertificate As Certificate
	Private WithEvents currentPayment As Payment

	Public ReadOnly Property DataObject() As Course
		Get
			Return Me.currentCourse
		End Get
	End Property

	Protected Overrides Function GetIdValue() As Object
		Return Me.currentCourse
	End Function

#End Region

#Region " Events "

	Public Overrides Function ToString() As String
		' For example, CourseID 42 and FullName Algebra give "Course - 42 - Algebra".
		Return "Course - " & Me.currentCourse.CourseID & " - " & Me.currentCourse.FullName
	End Function

#End Region

#Region " Form "

	Private Sub CourseEditForm_CurrentPrincipalChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.UpdateControlAuthorization()
	End Sub

	Private Sub UpdateControlAuthorization()
		Me.ReadWriteAuthorization.ResetControlAuthorization()

		' This is a shared per-type permission for the current user, not a check on this
		' particular course instance.
		Dim isAuthorized As Boolean = Course.CanEditObject

		Me.OkButton.Enabled = isAuthorized
		Me.ApplyButton.Enabled = isAuthorized
		Me.CancelButton.Enabled = isAuthorized

		Dim canEdit As Boolean = False

		' OkButton and ApplyButton need both the permission and a valid course; CancelButton
		' keeps the permission result.
		canEdit = isAuthorized AndAlso Me.currentCourse.IsValid

		Me.OkButton.Enabled = canEdit
		Me.ApplyButton.Enabled = canEdit
		Me.makePaymentButton.Enabled = canEdit
	End Sub

	Private Sub RunSave(ByVal rebind As Boolean)

		Using New WaitCursorScope(My.Resources.MessageRunSave)

			' This is a local instance to break the bidning between the form control and the edit object
			Me.CourseBindingSource.RaiseListChangedEvents = False
			Me.LessonsBindingSource.RaiseListChangedEvents = False
			Me.CertificatesBindingSource.RaiseListChangedEvents = False
			Me.PaymentsBindingSource.RaiseListChangedEvents = False

			' Saving a clone leaves currentCourse and its open edit level untouched if Save
			' throws; ApplyEdit commits the clone's level so that it can be saved.
			Dim courseEx As Course = Me.currentCourse.Clone


			courseEx.ApplyEdit()

			Try

				' Save returns a new object, so the field must take it, and the old instance no
				' longer reflects the saved state.
				Me.currentCourse = courseEx.Save

				' Continue editing
				Me.currentCourse.BeginEdit()

				' Reload the data for the items form.
				If rebind Then

					' Clearing before reassigning makes each binding source drop the old object
					' and bind afresh to the new one.
					Me.CourseBindingSource.DataSource = Nothing
					Me.CourseBindingSource.DataSource = Me.currentCourse

					' The ID box is filled by hand rather than through CourseBindingSource.
					Me.courseIdEdit.Text = Me.currentCourse.CourseID

					Me.LessonsBindingSource.DataSource = Nothing
					Me.LessonsBindingSource.DataSource = Me.currentCourse.Lessons

					Me.CertificatesBindingSource.DataSource = Nothing
					Me.CertificatesBindingSource.DataSource = Me.currentCourse.Certificates

					Me.PaymentsBindingSource.DataSource = Nothing
					Me.PaymentsBindingSource.DataSource = Me.currentCourse.Payments

					' Two decimals in the current culture, so 1234.5 shows as $1,234.50 under
					' en-US.
					Me.TotalPaymentsEdit.Text = FormatCurrency(Me.currentCourse.TotalPayments, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
					Me.balanceEdit.Text = FormatCurrency(Me.currentCourse.Balance, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

					Me.UpdateControlAuthorization()

				End If


			Catch ex As DataPortalException
				' A DataPortalException wraps the failure, and BusinessException shows the
				' underlying business error instead of the wrapper.
				MessageBox.Show(ex.BusinessException.ToString, My.Resources.MessageTitleError, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Catch ex As Exception
				MessageBox.Show(ex.ToString, My.Resources.MessageTitleError, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Finally
				' Course Edits
				Me.CourseBindingSource.RaiseListChangedEvents = True
				' Lesson Edits
				Me.LessonsBindingSource.RaiseListChangedEvents = True
				' Certificate Edits
				Me.CertificatesBindingSource.RaiseListChangedEvents = True
				' Payment Edits
				Me.PaymentsBindingSource.RaiseListChangedEvents = True
			End Try

		End Using

	End Sub

	Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
		Me.RunSave(False)
		Me.Close()
	End Sub

	Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
		Me.RunSave(True)
		' Adding children is offered only once the course has been saved and is no longer new,
		' while edit and remove need at least one child.
		Me.AddLessonButton.Enabled = Not Me.currentCourse.IsNew
		Me.AddPaymentButton.Enabled = Not Me.currentCourse.IsNew
		Me.AddCertificateButton.Enabled = Not Me.currentCourse.IsNew
		Me.EditLessonButton.Enabled = Me.currentCourse.Lessons.Count > 0
		Me.RemovePaymentButton.Enabled = Me.currentCourse.Payments.Count > 0
		Me.RemoveCertificateButton.Enabled = Me.currentCourse.Certificates.Count > 0
		Me.RemoveLessonButton.Enabled = Me.currentCourse.Lessons.Count > 0
		Me.EditPaymentButton.Enabled = Me.currentCourse.Payments.Count > 0
		Me.EditCertificateButton.Enabled = Me.currentCourse.Certificates.Count > 0
		Me.LoadLessons()
		Me.LoadPayments()
		Me.LoadCertificates()
	End Sub

	Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
		' Rolls back to the state at the last BeginEdit and opens a new edit level, so a later
		' Cancel or Apply meets one; the child counts may change, so the buttons are recomputed.
		Me.currentCourse.CancelEdit()
		Me.currentCourse.BeginEdit()
		Me.EditLessonButton.Enabled = Me.currentCourse.Lessons.Count > 0
		Me.RemovePaymentButton.Enabled = Me.currentCourse.Payments.Count > 0
		Me.RemoveCertificateButton.Enabled = Me.currentCourse.Certificates.Count > 0
		Me.RemoveLessonButton.Enabled = Me.currentCourse.Lessons.Count > 0
		Me.EditPaymentButton.Enabled = Me.currentCourse.Payments.Count > 0
		Me.EditCertificateButton.Enabled = Me.currentCourse.Certificates.Count > 0
	End Sub

	Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
		' Discards edits made since the last BeginEdit before the form closes.
		Me.currentCourse.CancelEdit()
		Me.Close()
	End Sub


#End Region

End Class
