Imports SolroVia.Library
Imports System.Security.Principal
Imports Csla
Imports System.Globalization
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraScheduler

Public NotInheritable Class TrafficSchoolForm


#Region " Private Fields "
    ' declare an instance of the business object we're editing
    Private WithEvents mTrafficSchool As SolroVia.Library.TrafficSchool
#End Region

#Region " Constructors "


    ''' <summary>
    ''' The object must not be Nothing; it is bound as is and casing is set on it before binding.
    ''' </summary>
    Sub New(ByVal TrafficSchool As SolroVia.Library.TrafficSchool)
        MyBase.New()
        InitializeComponent()
        ' assign business object to form
        mTrafficSchool = TrafficSchool

        ' set the character casing
        mTrafficSchool.Casing = CasingType.ProperCase

        '  binding Upload File & Training Instructor Fields

        TrafficSchoolBindingSource.DataSource = mTrafficSchool

        'Training Instructor
        lkuInstructor.Properties.DataSource = SolroVia.Library.EmployeeList.GetEmployeeList(EmployeeType.Instructor)
        ' Placeholder value until the binding below supplies the object's Instructor.
        lkuInstructor.EditValue = "-1" ' default
        lkuInstructor.Properties.DisplayMember = "Name"
        lkuInstructor.Properties.ValueMember = "Id"
        lkuInstructor.DataBindings.Add("EditValue", mTrafficSchool, "Instructor", False, DataSourceUpdateMode.OnPropertyChanged)

        'Reseptionist Object
        lkuReceptionist.Properties.DataSource = SolroVia.Library.EmployeeList.GetEmployeeList(EmployeeType.Receptionist)
        ' Placeholder value until the binding below supplies the object's Receptionist.
        lkuReceptionist.EditValue = "-1" ' default
        lkuReceptionist.Properties.DisplayMember = "Name"
        lkuReceptionist.Properties.ValueMember = "Id"
        lkuReceptionist.DataBindings.Add("EditValue", mTrafficSchool, "Receptionist", False, DataSourceUpdateMode.OnPropertyChanged)

        ' setup the form security
        DoSecurity()

    End Sub

#End Region

#Region " Form Fields "


    Public Function GetTrafficSchool() As SolroVia.Library.TrafficSchool

        Return mTrafficSchool

    End Function

    ''' <summary>
    ''' Returns the current instance, which is replaced after each save, so callers should not keep
    ''' the result.
    ''' </summary>
    Protected Overrides Function GetIdValue() As Object

        Return mTrafficSchool

    End Function

#End Region

#Region " ToString "


    Public Overrides Function ToString() As String

        Return "Edit " & mTrafficSchool.FullName

    End Function

#End Region

#Region " ApplicationContext Handling "

    ''' <summary>
    ''' Set control properties based 
    ''' on business object authorization
    ''' rules.
    ''' </summary>
    Private Sub DoSecurity() Handles Me.CurrentPrincipalChanged
        ' enable/disable trafficschool items
        ReadWriteAuthorization1.ResetControlAuthorization()
        ' Also runs on CurrentPrincipalChanged, so the buttons follow a change of user without reopening
        ' the panel.
        Dim CanEdit As Boolean = SolroVia.Library.TrafficSchool.CanEditObject()
        ' disable the buttons if user is not in appropriate Role(s)
        Me.OKButton.Enabled = CanEdit
        Me.ApplyButton.Enabled = CanEdit
        Me.Cancel_Button.Enabled = CanEdit

        Me.OKButton.Enabled = CanEdit AndAlso mTrafficSchool.IsValid
        Me.ApplyButton.Enabled = CanEdit AndAlso mTrafficSchool.IsValid
    End Sub


#End Region

#Region " Save/Cancel "


    ''' <summary>
    ''' Saves a clone rather than the bound object, so a failed save leaves mTrafficSchool and its
    ''' bindings untouched and still in edit mode.
    ''' </summary>
    Private Sub ApplySave(ByVal refreshBindingSource As Boolean)
        Using New WaitCursorScope("Saving...")
            ' List change events stay off while the object is swapped, so the controls are not
            ' refreshed against a half-replaced object; Finally turns them back on even when the
            ' save fails.
            TrafficSchoolBindingSource.RaiseListChangedEvents = False
            ' save the trafficschools by saving a clone
            ' we do this to prevent the trafficschool from
            ' becoming invalid and having its control bindings
            ' to trash the userinterface when we cancel the
            ' edits on the child object.
            Dim schoolClone As SolroVia.Library.TrafficSchool = mTrafficSchool.Clone
            ' Commits the clone's open edit level before Save; the original keeps its own edit
            ' level.
            schoolClone.ApplyEdit()
            Try
                ' the saved object replaces the old
                ' object being edited
                mTrafficSchool = schoolClone.Save()

                'Bind the objects with the new saved object
                mTrafficSchool.BeginEdit()

                ' The object is replaced after a successful save, so the binding source is cleared
                ' and reset to rebind every control to the new instance, and security is
                ' recomputed for it.
                If refreshBindingSource Then
                    ' after the objects are saved and rebound we
                    ' can trigger the binding sources to refresh
                    ' their data
                    TrafficSchoolBindingSource.DataSource = Nothing
                    TrafficSchoolBindingSource.DataSource = mTrafficSchool
                    ' The lookups are bound to the object itself, so they are bound again to the saved one.
                    lkuInstructor.DataBindings.Clear()
                    lkuInstructor.DataBindings.Add("EditValue", mTrafficSchool, "Instructor", False, DataSourceUpdateMode.OnPropertyChanged)
                    lkuReceptionist.DataBindings.Clear()
                    lkuReceptionist.DataBindings.Add("EditValue", mTrafficSchool, "Receptionist", False, DataSourceUpdateMode.OnPropertyChanged)
                    DoSecurity()
                End If

            Catch ex As Csla.DataPortalException
                ' Errors are shown here and not rethrown, so callers continue after a failed save.
                MessageBox.Show( _
                    ex.BusinessException.ToString, _
                    "Save error", MessageBoxButtons.OK, _
                    MessageBoxIcon.Exclamation)
            Catch ex As Exception
                MessageBox.Show( _
                    ex.ToString, "Save error", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Exclamation)

            Finally
                TrafficSchoolBindingSource.RaiseListChangedEvents = True
            End Try
        End Using
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Dim previousSchool As SolroVia.Library.TrafficSchool = mTrafficSchool
        ApplySave(False)
        ' A successful save replaces mTrafficSchool; only then does the panel close, so no rebind
        ' is done.
        If mTrafficSchool IsNot previousSchool Then Close()

    End Sub

    Private Sub ApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        ApplySave(True)
    End Sub

    ''' <summary>
    ''' Rolls back to the last BeginEdit, which after an apply is the state just saved.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' cancel edits on object, then open a new edit level for the next Cancel or save
        mTrafficSchool.CancelEdit()
        mTrafficSchool.BeginEdit()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' cancel edits on objects
        mTrafficSchool.CancelEdit()
        Close()
    End Sub

    Private Sub TrafficSchoolBindingSource_CurrentItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrafficSchoolBindingSource.CurrentItemChanged
        ' enable or disable Save button based on
        ' business rules
        OKButton.Enabled = mTrafficSchool.IsSavable
        Me.OKButton.Enabled = SolroVia.Library.TrafficSchool.CanEditObject() AndAlso mTrafficSchool.IsValid
        Me.ApplyButton.Enabled = SolroVia.Library.TrafficSchool.CanEditObject() AndAlso mTrafficSchool.IsValid

    End Sub
#End Region

    Private Sub TrafficSchoolForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Matched by exact English name; any culture not listed falls to the last branch, which
        ' removes the phone and postal masks.
        Dim lcultureName As String = System.Globalization.CultureInfo.CurrentCulture.EnglishName

        'Setup Regional Settings

        If lcultureName = "Canadian" Then
            txtPermitNumber.Properties.MaxLength = 14
            txtState.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            ' Letter-digit-letter, space, digit-letter-digit, e.g. "A1A 1A1".
            txtState.Properties.Mask.EditMask = "[a-zA-Z]\d[a-zA-Z] \d[a-zA-Z]\d"

            txtZipcode.Properties.Mask.SaveLiteral = False
            txtZipcode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            txtZipcode.Properties.Mask.EditMask = "\(000\)\s000\-0000"
        ElseIf lcultureName = "Portugal" Then
            txtPermitNumber.Properties.MaxLength = 20
            txtZipcode.Properties.Mask.SaveLiteral = False
            txtZipcode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            ' Four digits, hyphen, three digits, e.g. "1234-567".
            txtZipcode.Properties.Mask.EditMask = "\d{4}-\d{3}"
        ElseIf lcultureName = "United States" Then
            txtPermitNumber.Properties.MaxLength = 20
            txtHomePhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            txtHomePhone.Properties.Mask.EditMask = String.Empty
            txtHomePhone.Properties.MaxLength = 20
            txtWorkPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            txtWorkPhone.Properties.Mask.EditMask = String.Empty
            txtWorkPhone.Properties.MaxLength = 20
            txtCellPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            txtCellPhone.Properties.Mask.EditMask = String.Empty
            txtCellPhone.Properties.MaxLength = 20
            lblStateZipcode.Text = "Phone Number"
            txtState.Properties.Mask.EditMask = String.Empty
            txtState.Properties.MaxLength = 30
            txtZipcode.Properties.Mask.SaveLiteral = False
            txtZipcode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            ' Either five plus four digits, e.g. "12345-6789", or "123-45".
            txtZipcode.Properties.Mask.EditMask = "\d{5}-\d{4}|\d{3}-\d{2}"
        Else
            txtHomePhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            txtHomePhone.Properties.Mask.EditMask = String.Empty
            txtHomePhone.Properties.MaxLength = 20
            txtWorkPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            txtWorkPhone.Properties.Mask.EditMask = String.Empty
            txtWorkPhone.Properties.MaxLength = 20
            lblStateZipcode.Text = "Phone Number"
            txtState.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            txtState.Properties.Mask.EditMask = String.Empty
            txtState.Properties.MaxLength = 30
            txtZipcode.Properties.MaxLength = 10
            txtZipcode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            txtZipcode.Properties.Mask.EditMask = String.Empty
        End If

    End Sub
End Class
