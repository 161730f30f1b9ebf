' Edits one DmvAppointment on a form: the constructor binds the object to a binding source and
' four lookup editors, and the OK and Apply buttons persist it through TrySave. TrySave saves a
' clone and swaps the returned object into mDMV, so every later handler works on the saved
' instance rather than the one passed in. Edit levels are kept paired: after a successful save,
' and after Cancel, a new level is opened so the next Cancel has something to roll back to. The
' print buttons are refreshed when the principal changes and after each rebind.
Imports Csla
Imports Csla.Windows
Imports SolroVia.Library

Public NotInheritable Class DmvAppointmentEditForm

    ''' <summary>
    ''' The appointment being edited. It is replaced by the object Save returns, so a caller holding
    ''' the constructor argument keeps the pre-save instance.
    ''' </summary>
    Private WithEvents mDMV As DmvAppointment

    Public Sub New(ByVal appointment As DmvAppointment)
        MyBase.New()
        InitializeComponent()

        Me.mDMV = appointment
        Me.mDMV.Casing = CasingType.ProperCase
        Me.AppointmentBindingSource.DataSource = Me.mDMV

        ' ApoitmentStatus Combobox Load
        Me.lkuAppointmentStatus.Properties.DataSource = AppointmentStatusList.GetList
        ' Cleared before the binding below is added. Once bound, the lookup takes its value from
        ' AppointmentStatusID, matched against each list item's Key while its Value is shown.
        Me.lkuAppointmentStatus.EditValue = String.Empty
        Me.lkuAppointmentStatus.Properties.DisplayMember = "Value"
        Me.lkuAppointmentStatus.Properties.ValueMember = "Key"
        ' OnPropertyChanged pushes each selection into the object immediately instead of waiting
        ' for the editor to be validated.
        Me.lkuAppointmentStatus.DataBindings.Add("EditValue", Me.mDMV, "AppointmentStatusID", False, DataSourceUpdateMode.OnPropertyChanged)

        'lkuPaymentMthod
        Me.PaymentMethodLookUp.Properties.DataSource = PaymentTypeList.GetList
        Me.PaymentMethodLookUp.EditValue = String.Empty
        Me.PaymentMethodLookUp.Properties.DisplayMember = "Value"
        Me.PaymentMethodLookUp.Properties.ValueMember = "Key"
        Me.PaymentMethodLookUp.DataBindings.Add("EditValue", Me.mDMV, "PaymentTypeID", False, DataSourceUpdateMode.OnPropertyChanged)

        'Instructor Combobox Load
        Me.InstructorLookUp.Properties.DataSource = EmployeeList.GetEmployeeList(EmployeeType.Instructor)
        Me.InstructorLookUp.EditValue = String.Empty
        Me.InstructorLookUp.Properties.DisplayMember = "Name"
        Me.InstructorLookUp.Properties.ValueMember = "Id"
        Me.InstructorLookUp.DataBindings.Add("EditValue", Me.mDMV, "InstructorID", False, DataSourceUpdateMode.OnPropertyChanged)

        'Receptionist Combobox Load
        Me.ReceptionistLookUp.Properties.DataSource = EmployeeList.GetEmployeeList(EmployeeType.Receptionist)
        Me.ReceptionistLookUp.EditValue = String.Empty
        Me.ReceptionistLookUp.Properties.DisplayMember = "Name"
        Me.ReceptionistLookUp.Properties.ValueMember = "Id"
        Me.ReceptionistLookUp.DataBindings.Add("EditValue", Me.mDMV, "ReceptionistID", False, DataSourceUpdateMode.OnPropertyChanged)

        ' Runs after the bindings exist, so the print buttons reflect whether the passed-in
        ' appointment is new.
        ApplyAuthorizationRules()
    End Sub

    Public Function GetAppointment() As DmvAppointment
        Return Me.mDMV
    End Function

    ''' <summary>
    ''' The identity value is the appointment object itself, not a key, so it changes after each
    ''' successful save.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return Me.mDMV
    End Function

    Public Overrides Function ToString() As String
        Return "SolroVia - " & Me.mDMV.FullName
    End Function

#Region " Authorization Rules "

    ''' <summary>
    ''' Authorization is re-applied whenever the current principal changes, which also re-evaluates
    ''' the print buttons.
    ''' </summary>
    Private Sub DmvAppointmentEditForm_AuthorizationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.CurrentPrincipalChanged
        ApplyAuthorizationRules()
    End Sub

    Private Sub ApplyAuthorizationRules()
        Me.AuthorizationRules.ResetControlAuthorization()
        ' The printouts read the saved appointment back by its id.
        Me.PrintReport1Button.Enabled = Not Me.mDMV.IsNew
        Me.PrintReport2Button.Enabled = Not Me.mDMV.IsNew
    End Sub

#End Region

#Region " Save/Apply "

    Private Sub TrySave(ByVal rebind As Boolean)
        ' The scope is disposed when the Using block ends, including after an exception has been
        ' caught and shown.
        Using _busyDialog As New WaitCursorScope("Saving...")
            ' List-change notifications are muted for the whole save so that the clone and replace
            ' steps do not refresh bound controls midway. The Finally restores them even when Save
            ' throws.
            Me.AppointmentBindingSource.RaiseListChangedEvents = False
            ' Saving a clone leaves mDMV untouched if Save fails, so the user's edits and open
            ' edit level remain and can be retried. ApplyEdit commits the clone's pending edit
            ' level before it is saved.
            Dim appointmentClone As DmvAppointment = Me.mDMV.Clone()
            appointmentClone.ApplyEdit()
            Try
                ' mDMV is reassigned only when Save returns. SaveAndClose_Click relies on this
                ' reference change to detect success.
                Me.mDMV = appointmentClone.Save()
                ' start a new edit session
                Me.mDMV.BeginEdit()
                ' The binding source is pointed at the saved object only when rebind is True.
                ' Clearing DataSource first makes it drop the old instance before rebinding.
                If rebind Then
                    ' rebind the saved object to the binding source
                    Me.AppointmentBindingSource.DataSource = Nothing
                    Me.AppointmentBindingSource.DataSource = Me.mDMV
                    ' The lookups are bound to the object itself, so they are bound again to the saved one.
                    Me.lkuAppointmentStatus.DataBindings.Clear()
                    Me.lkuAppointmentStatus.DataBindings.Add("EditValue", Me.mDMV, "AppointmentStatusID", False, DataSourceUpdateMode.OnPropertyChanged)
                    Me.PaymentMethodLookUp.DataBindings.Clear()
                    Me.PaymentMethodLookUp.DataBindings.Add("EditValue", Me.mDMV, "PaymentTypeID", False, DataSourceUpdateMode.OnPropertyChanged)
                    Me.InstructorLookUp.DataBindings.Clear()
                    Me.InstructorLookUp.DataBindings.Add("EditValue", Me.mDMV, "InstructorID", False, DataSourceUpdateMode.OnPropertyChanged)
                    Me.ReceptionistLookUp.DataBindings.Clear()
                    Me.ReceptionistLookUp.DataBindings.Add("EditValue", Me.mDMV, "ReceptionistID", False, DataSourceUpdateMode.OnPropertyChanged)
                    ApplyAuthorizationRules()
                End If
            Catch ex As DataPortalException
                ' Shows the business exception carried inside the data portal exception rather
                ' than the wrapper itself.
                MessageBox.Show(ex.BusinessException.ToString, "Save object", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Save object", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                Me.AppointmentBindingSource.RaiseListChangedEvents = True
            End Try
        End Using
    End Sub

    Private Sub SaveAndClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Passing False skips the rebind before Close runs. Close runs only when the save
        ' succeeded, which replaces mDMV.
        Dim previousDMV As DmvAppointment = Me.mDMV
        TrySave(False)
        ' If Save threw, mDMV still equals previousDMV. The error box has already been shown, so
        ' the form stays open with the edits intact.
        If Me.mDMV IsNot previousDMV Then Me.Close()
    End Sub

    Private Sub Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        ' Apply keeps the form open, so the saved object must be rebound for further edits to
        ' reach it.
        TrySave(True)
    End Sub

    Private Sub CancelEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' CancelEdit rolls back to the last edit level, such as the one TrySave opens after each
        ' successful save. A new edit level is opened for the next Cancel or save.
        Me.mDMV.CancelEdit()
        Me.mDMV.BeginEdit()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' pre-approve the close - no need to check IsDirty
        Me.mDMV.CancelEdit()
        Me.Close()
    End Sub

    Private Sub SetSaveButtonState(ByVal sender As Object, ByVal e As System.EventArgs)
        ' OK is enabled only while the object reports itself savable.
        Me.OKButton.Enabled = Me.mDMV.IsSavable
    End Sub

#End Region

    Private Sub DmvAppointmentEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' EnglishName is compared with exact strings, so any culture whose name differs even
        ' slightly falls to the Else branch.
        Dim CultureName As String = System.Globalization.CultureInfo.CurrentCulture.EnglishName

        ' The United States and Australia branches change nothing, so the designer-set masks stay
        ' in force.
        If CultureName = "English (United States)" Then

        ElseIf CultureName = "English (Australia)" Then

        ElseIf CultureName = "English (Canada)" Then
            ''-----PHONE SETTINGS --------------
            Me.HomePhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.HomePhoneEdit.Properties.Mask.EditMask = String.Empty
            Me.HomePhoneEdit.Properties.MaxLength = 20

            Me.WorkPhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.WorkPhoneEdit.Properties.Mask.EditMask = String.Empty
            Me.WorkPhoneEdit.Properties.MaxLength = 20

            Me.CellPhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.CellPhoneEdit.Properties.Mask.EditMask = String.Empty
            Me.CellPhoneEdit.Properties.MaxLength = 20
            ''-----PHONE SETTINGS --------------

            ''-----LABELS --------------
            Me.PickupStateZipcodeLabel.Text = "Address"
            Me.PickupStateEdit.Properties.Mask.EditMask = String.Empty
            Me.PickupStateEdit.Properties.MaxLength = 30
            ''-----LABELS --------------

            ''-----ZIPCODE --------------
            Me.PickupZipcodeEdit.Properties.Mask.SaveLiteral = False
            Me.PickupZipcodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            ' Accepts exactly six letters or digits, for example A1B2C3. A five-digit value does
            ' not satisfy it.
            Me.PickupZipcodeEdit.Properties.Mask.EditMask = "[a-zA-Z0-9]{6}"
            ''-----ZIPCODE --------------

        Else
            ''-----PHONE SETTINGS --------------
            Me.HomePhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.HomePhoneEdit.Properties.Mask.EditMask = String.Empty
            Me.HomePhoneEdit.Properties.MaxLength = 20

            Me.WorkPhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.WorkPhoneEdit.Properties.Mask.EditMask = String.Empty
            Me.WorkPhoneEdit.Properties.MaxLength = 20

            Me.CellPhoneEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.CellPhoneEdit.Properties.Mask.EditMask = String.Empty
            Me.CellPhoneEdit.Properties.MaxLength = 20
            ''-----PHONE SETTINGS --------------

            ''-----LABELS --------------
            Me.PickupStateZipcodeLabel.Text = "Address"
            Me.PickupStateEdit.Properties.MaxLength = 30
            Me.PickupStateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.PickupStateEdit.Properties.Mask.EditMask = String.Empty
            ''-----LABELS --------------
        End If
    End Sub

    Private Sub PrintReport1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintReport1Button.Click
        Dim frm As New DorlaDex.ReportViewer()
        frm.ReportKind = 1
        ' The id is the ToString of the binding source's first item, converted by CLng. The
        ' conversion throws if that text is not numeric.
        frm.DmvAppointmentID = CLng(Me.AppointmentBindingSource.Item(0).ToString)
        ' The viewer is shown only when the appointment is valid. Otherwise it is dropped without
        ' being shown.
        If GetAppointment.IsValid Then
            frm.Show()
        Else
            frm = Nothing
        End If
    End Sub

    Private Sub PrintReport2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintReport2Button.Click
        Dim frm As New DorlaDex.ReportViewer()
        frm.ReportKind = 2
        frm.DmvAppointmentID = CLng(Me.AppointmentBindingSource.Item(0).ToString)
        If GetAppointment.IsValid Then
            frm.Show()
        Else
            frm = Nothing
        End If
    End Sub

    Private Sub CopyAddressButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAddressButton.Click
        ' These values are written to the object rather than to the controls. The pickup fields
        ' are overwritten even when the source fields are empty.
        Me.mDMV.PickupAddress1 = Me.mDMV.Address1
        Me.mDMV.PickupAddress2 = Me.mDMV.Address2
        Me.mDMV.PickupCity = Me.mDMV.City
        Me.mDMV.PickupState = Me.mDMV.State
        Me.mDMV.PickupZipcode = Me.mDMV.Zipcode
        Me.mDMV.PickupXStreet = Me.mDMV.XStreet
    End Sub

    Private Sub SelectStudentButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectStudentButton.Click
        Dim frmAssociatedStudentSelect As New DorlaDex.AssociatedStudentSelect()
        ' Only an OK result changes anything. Cancelling the picker leaves the appointment as it
        ' is.
        If frmAssociatedStudentSelect.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Try
                ' Only StudentID is set on the object. The name, address and phone editors are
                ' written directly, with the name and address trimmed.
                Me.mDMV.StudentID = frmAssociatedStudentSelect.StudentID
                Me.StudentNameEdit.EditValue = frmAssociatedStudentSelect.AssociatedStudent.Name.Trim()
                Me.FullAddressMemo.EditValue = frmAssociatedStudentSelect.AssociatedStudent.FullAddress.Trim()
                Me.HomePhoneEdit.EditValue = frmAssociatedStudentSelect.AssociatedStudent.HomePhone
                Me.WorkPhoneEdit.EditValue = frmAssociatedStudentSelect.AssociatedStudent.WorkPhone
                Me.CellPhoneEdit.EditValue = frmAssociatedStudentSelect.AssociatedStudent.CellPhone
            Catch ex As InvalidOperationException
                ' An InvalidOperationException is reported with an information icon and anything
                ' else with an exclamation icon, both under the same title.
                MessageBox.Show(ex.ToString(), "Account Save", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show(ex.ToString(), "Account Save", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub
End Class
