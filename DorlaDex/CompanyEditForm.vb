' Edits one Company business object through a data-bound user control, and sets phone, fax, state
' and postal code input masks to suit the current culture when the control is built. The
' constructor stores the company, binds it to companyBindingSource and applies authorization.
' Apply and OK both call SaveChanges, which saves a clone and puts the returned object into
' mCompany. Cancel and Close undo unsaved edits with CancelEdit, and Cancel then reopens an edit
' level. Button states are recomputed when the principal changes and on each company property
' change.
Imports SolroVia.Library

Public NotInheritable Class CompanyEditForm
    Inherits BaseUserControl

#Region " Main Form "

    Public Sub New(ByVal Company As SolroVia.Library.Company)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The culture is matched by its exact English name, so a culture not listed here, such as
        ' English (Canada), takes the Else branch.
        Dim tmpCult As String = System.Globalization.CultureInfo.CurrentCulture.EnglishName
        If tmpCult = "English (United States)" Then
            ' These patterns come from the gUSAPhoneFormat and gUSAZipformat globals rather than
            ' literals written here.
            Me.telephone1TextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            Me.telephone1TextEdit.Properties.Mask.EditMask = gUSAPhoneFormat
            Me.telephone2TextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            Me.telephone2TextEdit.Properties.Mask.EditMask = gUSAPhoneFormat
            Me.faxTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            Me.faxTextEdit.Properties.Mask.EditMask = gUSAPhoneFormat


            ' With SaveLiteral False, mask literal characters are left out of the value written
            ' back to the bound property.
            Me.zipcodeTextEdit.Properties.Mask.SaveLiteral = False
            Me.zipcodeTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            Me.zipcodeTextEdit.Properties.Mask.EditMask = gUSAZipformat


        ElseIf tmpCult = "English (United Kingdom)" Then
            ' For this culture only the postal code gets a mask; phone, fax and state keep their
            ' designer settings.
            Me.zipcodeTextEdit.Properties.Mask.SaveLiteral = False
            Me.zipcodeTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            Me.zipcodeTextEdit.Properties.Mask.EditMask = gUKPoscode

        ElseIf tmpCult = "Catalan (Spain)" Then
            ' In this branch phone and fax become free text of up to 20 characters, while the
            ' postal code keeps a RegEx mask with an inline pattern.
            Me.telephone1TextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.telephone1TextEdit.Properties.Mask.EditMask = String.Empty
            Me.telephone1TextEdit.Properties.MaxLength = 20

            Me.telephone2TextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.telephone1TextEdit.Properties.Mask.EditMask = String.Empty
            Me.telephone2TextEdit.Properties.MaxLength = 20

            Me.faxTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.faxTextEdit.Properties.Mask.EditMask = String.Empty
            Me.faxTextEdit.Properties.MaxLength = 20

            Me.stateZipcodeLabel.Text = "State/Postal Code:"
            Me.stateTextEdit.Properties.Mask.EditMask = String.Empty
            Me.stateTextEdit.Properties.MaxLength = 30
            Me.zipcodeTextEdit.Properties.Mask.SaveLiteral = False
            Me.zipcodeTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            Me.zipcodeTextEdit.Properties.Mask.EditMask = "(([A-CEGHJ-PR-TV-Z]|[a-ceghj-pr-tv-z]){1}\d(\d|[A-Za-z])? \d[A-Za-z] {2})|(\d{2,5})"
        Else
            ' Every culture not named above gets unmasked fields capped at 20 characters for
            ' phones and fax, 30 for state and 10 for postal code.
            Me.telephone1TextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.telephone1TextEdit.Properties.Mask.EditMask = String.Empty
            Me.telephone1TextEdit.Properties.MaxLength = 20

            Me.telephone2TextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.telephone1TextEdit.Properties.Mask.EditMask = String.Empty
            Me.telephone2TextEdit.Properties.MaxLength = 20

            Me.faxTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.faxTextEdit.Properties.Mask.EditMask = String.Empty
            Me.faxTextEdit.Properties.MaxLength = 20
            Me.stateZipcodeLabel.Text = "State/Pincode:"
            Me.stateTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.stateTextEdit.Properties.Mask.EditMask = String.Empty
            Me.stateTextEdit.Properties.MaxLength = 30
            Me.zipcodeTextEdit.Properties.MaxLength = 10
            Me.zipcodeTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.zipcodeTextEdit.Properties.Mask.EditMask = String.Empty
        End If
        ' Add any initialization after the InitializeComponent() call'

        Me.mCompany = Company

        Me.mCompany.Casing = CasingType.UpperCase

        ' The binding source reads and writes through to mCompany; SaveChanges rebinds it when the
        ' object is replaced.
        Me.companyBindingSource.DataSource = Me.mCompany


        ' Authorization is applied after binding, and again whenever the principal changes.
        SetupAuthorization()

    End Sub

#End Region

#Region " Business Methods "

    ''' <summary>
    ''' WithEvents lets Company_PropertyChanged receive this object's events, and when SaveChanges
    ''' assigns a new object the handler follows that new object.
    ''' </summary>
    Private WithEvents mCompany As SolroVia.Library.Company

    ''' <summary>
    ''' The company instance itself serves as the id value.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object
        Return Me.mCompany
    End Function

    Public Function GetCompany() As SolroVia.Library.Company
        Return Me.mCompany
    End Function

    Public Overrides Function ToString() As String
        Return "Company Profile Master - " & Me.mCompany.CompanyName
    End Function

    Private Sub CompanyEditForm_CurrentPrincipalChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.CurrentPrincipalChanged
        Me.SetupAuthorization()
    End Sub

    ''' <summary>
    ''' All three buttons share one flag, so Cancel is disabled for users who may not edit.
    ''' </summary>
    Private Sub SetupAuthorization()

        Me.readWriteAuthorization.ResetControlAuthorization()

        Dim canEdit As Boolean = SolroVia.Library.Company.CanEditObject()

        okButton.Enabled = canEdit
        applyButton.Enabled = canEdit
        cancelButton.Enabled = canEdit


    End Sub

#End Region

#Region " Menu and ToolBar command handlers "

#Region " File menu "

    ''' <summary>
    ''' Saves a clone so that a failed save leaves the edited original untouched, then takes the
    ''' object returned by Save as the new mCompany.
    ''' </summary>
    Private Sub SaveChanges(ByVal StayEditing As Boolean)

        Using New WaitCursorScope(gWaitMessage)

            ' Disable ListChangedEvents.
            Me.companyBindingSource.RaiseListChangedEvents = False

            ' Clone the Company object before saving so that the original continues to be editable after saving completes.'
            Dim tmpCompany As SolroVia.Library.Company = Me.mCompany.Clone

            ' This commits the clone's edit level so that the object passed to Save is no longer
            ' in an edit.
            tmpCompany.ApplyEdit()

            ' If Save throws, the assignment never happens and mCompany keeps the original with
            ' its edits; OKButton_Click relies on this to stay open.
            Try
                ' Apply changes.
                ' Setting Company property to saved object.
                mCompany = tmpCompany.Save

                ' Call BeginEdit to make edits in cloned object even after save.'
                Me.mCompany.BeginEdit()

                ' Rebind the saved object to pick up any object references which may have changed.'
                If StayEditing Then
                    ' Clearing first drops the bindings to the old object before the saved one is
                    ' attached.
                    Me.companyBindingSource.DataSource = Nothing
                    Me.companyBindingSource.DataSource = Me.mCompany

                    ' Authorization is re-applied after rebinding because the bound controls now
                    ' point at a new object.
                    Me.SetupAuthorization()
                End If

            Catch ex As Csla.DataPortalException
                ' DataPortalException wraps the exception raised during the save, so the inner
                ' BusinessException is shown; this catch must come before the general one.
                MessageBox.Show(ex.BusinessException.ToString, gApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, gApplicationName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                ' Re-enable ListChangedEvents.
                Me.companyBindingSource.RaiseListChangedEvents = True
            End Try
        End Using

    End Sub

    Private Sub ApplyButton_Click(ByVal Sender As Object, ByVal e As System.EventArgs) _
        Handles applyButton.Click

        ' Save changes and keep editing.
        SaveChanges(True)
    End Sub

    Private Sub OKButton_Click(ByVal Sender As Object, ByVal e As System.EventArgs) _
        Handles okButton.Click

        ' A successful save replaces mCompany; after a failure the message box shows and the
        ' edits stay open.
        Dim previousCompany As SolroVia.Library.Company = mCompany
        SaveChanges(False)
        If mCompany IsNot previousCompany Then Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal Sender As Object, ByVal e As System.EventArgs) _
        Handles cancelButton.Click

        ' Cancel changes, then open a new edit level for the next Cancel or save.
        mCompany.CancelEdit()
        ' Without a new BeginEdit, the next Cancel would have no edit level to roll back.
        mCompany.BeginEdit()

    End Sub

    Private Sub CloseButton_Click(ByVal Sender As Object, ByVal e As System.EventArgs) _
        Handles closeButton.Click

        ' Unsaved edits are discarded before the control closes.
        mCompany.CancelEdit()
        Close()

    End Sub

#End Region

    Private Sub Company_PropertyChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles mCompany.PropertyChanged
        ' Recomputed on every property change, so an invalid object disables OK and Apply even for
        ' users allowed to edit; Cancel is not touched here.
        Me.okButton.Enabled = SolroVia.Library.Company.CanEditObject() AndAlso Me.mCompany.IsValid
        Me.applyButton.Enabled = SolroVia.Library.Company.CanEditObject() AndAlso Me.mCompany.IsValid
    End Sub

#End Region

    Private Sub CompanyEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
