' Edits one VoidCertificate through a form that binds it to a binding source and two lookups:
' certificate type and the employee who voided it. Saving works on a clone, so the live object
' changes only when the save succeeds. After each save or cancel the form calls BeginEdit again,
' so the next Cancel has a snapshot to roll back to. Button availability comes from the type-level
' edit permission and is checked again whenever the current principal changes.
Imports SolroVia.Library

Public NotInheritable Class VoidCertificateForm
    Inherits BaseUserControl

    ''' <summary>
    ''' Always the object shown on the form; Apply replaces it with the instance that Save returns.
    ''' </summary>
    Private WithEvents mVoidCertificate As VoidCertificate

    Public Sub New(ByVal VoidCertificate As VoidCertificate)
        ' Authorization is applied once at the end of construction and again each time the
        ' principal changes.
        Me.AddCurrentPrincipalChangedHandler(New System.EventHandler(AddressOf VoidCertificateForm_CurrentPrincipalChanged))
        InitializeComponent()

        mVoidCertificate = VoidCertificate
        Me.VoidCertificateBindingSource.DataSource = mVoidCertificate

        Me.lkuCertificateType.Properties.DataSource = CertificateTypeList.GetList
        Me.lkuCertificateType.EditValue = "-1"
        Me.lkuCertificateType.Properties.DisplayMember = "Value"
        Me.lkuCertificateType.Properties.ValueMember = "Key"
        ' Each lookup stores its ValueMember ("Key" here, "Id" below) in the bound property.
        ' OnPropertyChanged writes a new selection to the object right away, without waiting for
        ' the control to lose focus.
        Me.lkuCertificateType.DataBindings.Add("EditValue", mVoidCertificate, "CertificateType", False, DataSourceUpdateMode.OnPropertyChanged)

        Me.lkuVoidedBy.Properties.DataSource = EmployeeList.GetEmployeeList
        Me.lkuVoidedBy.EditValue = "-1"
        Me.lkuVoidedBy.Properties.DisplayMember = "Name"
        Me.lkuVoidedBy.Properties.ValueMember = "Id"
        Me.lkuVoidedBy.DataBindings.Add("EditValue", mVoidCertificate, "VoidBy", False, DataSourceUpdateMode.OnPropertyChanged)

        ApplyAuthorization()

    End Sub

    Public Function GetVoidCertificate() As VoidCertificate
        Return mVoidCertificate
    End Function

    Protected Overrides Function GetIdValue() As Object
        Return mVoidCertificate
    End Function

    Public Overrides Function ToString() As String

        Return "Void Certificate - " & CStr(mVoidCertificate.VoidCertificateID) & " - " & mVoidCertificate.CertificateNumber

    End Function

#Region " Authorization "

    Private Sub VoidCertificateForm_CurrentPrincipalChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ApplyAuthorization()
    End Sub

    Private Sub ApplyAuthorization()

        Me.ReadWriteAuthorization1.ResetControlAuthorization()
        ' CanEditObject is checked on the VoidCertificate type, not on this instance, so every
        ' button gets the same answer.
        Dim AllowEdit As Boolean = VoidCertificate.CanEditObject

        Me.OKButton.Enabled = AllowEdit
        Me.ApplyButton.Enabled = AllowEdit
        ' Cancel is also disabled without edit rights, so a read-only user has no Cancel to roll
        ' back with.
        Cancel_Button.Enabled = AllowEdit

    End Sub

#End Region

#Region " Apply / OK / Cancel / Close "

    Private Sub Apply(ByVal RefreshAfterApply As Boolean)

        Using New WaitCursorScope("")
            ' List-change notifications are paused while the object is cloned and saved. The
            ' Finally block turns them back on, even when the save fails.
            Me.VoidCertificateBindingSource.RaiseListChangedEvents = False

            'Create Clone of Void Certificate and apply an edit
            ' to end the current edit in progress
            Dim cloneVoidCert As VoidCertificate = mVoidCertificate.Clone
            cloneVoidCert.ApplyEdit()

            Try
                'Apply
                mVoidCertificate = cloneVoidCert.Save
                ' The saved instance starts a new edit level so that the Cancel button can roll
                ' back to the state just saved.
                mVoidCertificate.BeginEdit()

                'If refresh after apply
                If RefreshAfterApply Then
                    ' The source is cleared first so the controls bound to it detach from the old
                    ' instance before they bind to the saved one.
                    Me.VoidCertificateBindingSource.DataSource = Nothing

                    'Update Data Source
                    Me.VoidCertificateBindingSource.DataSource = mVoidCertificate
                    ' The lookups are bound to the object itself, so they are bound again to the saved one.
                    Me.lkuCertificateType.DataBindings.Clear()
                    Me.lkuCertificateType.DataBindings.Add("EditValue", mVoidCertificate, "CertificateType", False, DataSourceUpdateMode.OnPropertyChanged)
                    Me.lkuVoidedBy.DataBindings.Clear()
                    Me.lkuVoidedBy.DataBindings.Add("EditValue", mVoidCertificate, "VoidBy", False, DataSourceUpdateMode.OnPropertyChanged)
                    ApplyAuthorization()
                End If
            Catch ex As Csla.DataPortalException
                ' A data portal failure wraps the real error, so its BusinessException is shown.
                ' In either catch, mVoidCertificate stays the unsaved original with its edits.
                MessageBox.Show(ex.BusinessException.ToString, "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Save Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                Me.VoidCertificateBindingSource.RaiseListChangedEvents = True
            End Try
        End Using

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

        Dim previousVoidCertificate As VoidCertificate = mVoidCertificate
        Apply(False)
        ' The clone guarantees that a successful save yields a different reference. If the save
        ' failed, the reference is unchanged and the form stays open so the user can fix the data.
        If mVoidCertificate IsNot previousVoidCertificate Then Me.Close()

    End Sub

    Private Sub ApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click

        Apply(True)

    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' Reverts to the snapshot from the last BeginEdit and opens a new one for the next Cancel
        ' or save.
        mVoidCertificate.CancelEdit()
        mVoidCertificate.BeginEdit()

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        ' Discards any unsaved edits before the form closes.
        mVoidCertificate.CancelEdit()
        Me.Close()

    End Sub

    Private Sub mVoidCertificate_ValidationComplete(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.OKButton.Enabled = mVoidCertificate.IsSavable

    End Sub

#End Region

    Private Sub VoidCertificateForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
