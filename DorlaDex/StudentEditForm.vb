' Edits one Student business object in a bound dialog and saves it through its edit-level and save
' cycle. The constructor binds the student and the student-type lookup, then InitDialog sets the
' buttons from the user's edit rights and the object's validity. Apply and OK save a clone, and
' only on success replace the bound student with the returned object. Apply also rebinds the form
' to that object, while OK closes the form. Cancel and Close roll back uncommitted edits with
' CancelEdit, and the Load handler sets input masks and lengths by culture name.
Imports SolroVia.Library
Imports Csla
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Public NotInheritable Class StudentEditForm


#Region "Init"

    Public Sub New(ByVal obj As Student)
        InitializeComponent()
        Me.mStudent = obj
        Me.mStudent.Casing = CasingType.ProperCase
        ' The binding source drives every bound editor; the type lookup is bound separately below,
        ' so it must be rebound by hand whenever mStudent is replaced.
        Me.StudentBindingSource.DataSource = Me.mStudent
        Me.lkuStudentType.Properties.DataSource = SolroVia.Library.StudentTypeList.GetList
        ' The EditValue set here is shown before the binding to the student's type property is
        ' attached on the next lines.
        Me.lkuStudentType.EditValue = Constants.STUDENT_NEW
        Me.lkuStudentType.Properties.DisplayMember = Constants.STRING_DESCRIPTION
        Me.lkuStudentType.Properties.ValueMember = Constants.STRING_STUDENTTYPE

        Me.lkuStudentType.DataBindings.Add("EditValue", Me.mStudent, Constants.STUDENT_STUDENTTYPE, False, DataSourceUpdateMode.OnPropertyChanged)

        InitDialog()

    End Sub

    ''' <summary>
    ''' Declared WithEvents so the Handles clause below follows whichever object is assigned here,
    ''' including the one returned by Save.
    ''' </summary>
    Private WithEvents mStudent As Student

    Public ReadOnly Property Student() As Student
        Get
            Return Me.mStudent
        End Get
    End Property

    Protected Overrides Function GetIdValue() As Object
        Return Me.mStudent
    End Function

    Public Overrides Function ToString() As String
        ' Concatenating with an empty string turns a Nothing FullName into "" instead of returning
        ' Nothing.
        Return "" & Me.mStudent.FullName
    End Function

    Private Sub StudentEditForm_CurrentPrincipalChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CurrentPrincipalChanged
        InitDialog()
    End Sub

    ''' <summary>
    ''' Runs at construction and again whenever the current principal changes, so the buttons follow
    ''' the signed-in user's rights. Cancel needs only edit rights; OK and Apply also need a valid
    ''' object.
    ''' </summary>
    Private Sub InitDialog()

        Me.ReadWriteAuthorization1.ResetControlAuthorization()

        Dim canEditObject As Boolean = Student.CanEditObject

        Me.OKButton.Enabled = canEditObject
        Me.ApplyButton.Enabled = canEditObject
        Me.Cancel_Button.Enabled = canEditObject

        'Button Validation
        Me.OKButton.Enabled = canEditObject AndAlso Me.mStudent.IsValid
        Me.ApplyButton.Enabled = canEditObject AndAlso Me.mStudent.IsValid

    End Sub

#End Region

#Region "Save/Cancel"

    Private Sub ApplySave(ByVal rebind As Boolean)

        Using New WaitCursorScope("Saving student data...")

            ' List-changed events stay off while the bound object is swapped, and the Finally
            ' block turns them back on even when the save fails.
            Me.StudentBindingSource.RaiseListChangedEvents = False

            ' The save works on a clone, so a failed save leaves mStudent and its open edit level
            ' as they were, and the user's edits are kept.
            Dim newStudent As Student = Me.mStudent.Clone

            ' Commits the clone's open edit level so the data being saved holds the pending
            ' changes.
            newStudent.ApplyEdit()

            Try

                ' Save returns a new instance, and mStudent is replaced only if no exception is
                ' thrown.
                Me.mStudent = newStudent.Save

                ' Opens a fresh edit level on the saved object so a later Cancel has a point to
                ' roll back to.
                Me.mStudent.BeginEdit()
                'Reset Binding
                If rebind Then
                    ' Setting Nothing first makes the binding source drop the old object before it
                    ' takes the saved one.
                    Me.StudentBindingSource.DataSource = Nothing

                    Me.StudentBindingSource.DataSource = Me.mStudent

                    ' The lookup was bound straight to the old object, so its binding is removed
                    ' and added again for the new one.
                    Me.lkuStudentType.DataBindings.Clear()
                    Me.lkuStudentType.DataBindings.Add("EditValue", Me.mStudent, Constants.STUDENT_STUDENTTYPE, False, DataSourceUpdateMode.OnPropertyChanged)

                    Me.lblStudentData.Text = CStr(Me.mStudent.StudentID)


                    InitDialog()
                End If

            Catch ex As DataPortalException
                MessageBox.Show(ex.BusinessException.ToString, "Saving Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Saving Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Finally
                Me.StudentBindingSource.RaiseListChangedEvents = True
            End Try

        End Using
    End Sub

    Private Sub btnOK__Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click


        Dim previousStudent As Student = Me.mStudent

        ApplySave(False)

        ' The reference changes only when ApplySave succeeded. For example, a save that throws
        ' leaves mStudent the same object, so the form stays open to show the error.
        If Me.mStudent IsNot previousStudent Then
            Me.Close()
        End If

    End Sub

    Private Sub ApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click

        ApplySave(True)

        ' After a first successful save IsNew becomes false, which enables course creation for
        ' this student.
        Me.btnCreateCourse.Enabled = Not Me.mStudent.IsNew

    End Sub

    Private Sub btnCancel__Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' Cancel all changes by rejecting all changes, then open a new edit level for the next
        ' Cancel or save.
        Me.mStudent.CancelEdit()
        Me.mStudent.BeginEdit()

    End Sub

    ''' <summary>
    ''' Unlike Cancel, no new edit level is opened, because the form is closing.
    ''' </summary>
    Private Sub btnClose__Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        ' Cancel all changes by rejecting all changes
        Me.mStudent.CancelEdit()

        Me.Close()

    End Sub

    Private Sub StudentEditForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim cultureName As String = System.Globalization.CultureInfo.CurrentCulture.EnglishName

        ' The exact English name of the current culture picks the branch, and any name not listed
        ' falls to the last branch.
        If cultureName = "Singapore" Then

            'Settings For Singapore

            Me.txtPermit.Properties.MaxLength = 14

            Me.txtState.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            ' One letter followed by any number of digits; for example "A123" is accepted and
            ' "12A" is not.
            Me.txtState.Properties.Mask.EditMask = "^[a-zA-Z][0-9]*$"

            ' With SaveLiteral off, the mask's literal characters are left out of the saved value;
            ' the pattern allows digits only.
            Me.txtZipcode.Properties.Mask.SaveLiteral = False
            Me.txtZipcode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            Me.txtZipcode.Properties.Mask.EditMask = "^[0-9]*$"

        ElseIf cultureName = "Philippines" Then

            'Setting For Philippines

            Me.txtPermit.Properties.MaxLength = 20

            Me.txtZipcode.Properties.Mask.SaveLiteral = False
            Me.txtZipcode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            Me.txtZipcode.Properties.Mask.EditMask = "^[0-9]*$"

        ElseIf cultureName = "United States" Then

            'Setting for USA

            Me.txtPermit.Properties.MaxLength = 20

            Me.txtHomePhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.txtHomePhone.Properties.Mask.EditMask = String.Empty
            Me.txtHomePhone.Properties.MaxLength = 20

            Me.txtWorkPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.txtWorkPhone.Properties.Mask.EditMask = String.Empty
            Me.txtWorkPhone.Properties.MaxLength = 20

            Me.txtCellPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.txtCellPhone.Properties.Mask.EditMask = String.Empty
            Me.txtCellPhone.Properties.MaxLength = 20

            Me.lblStateZipcode.Text = "State/Zip"

            Me.txtState.Properties.Mask.EditMask = String.Empty
            Me.txtState.Properties.MaxLength = 30

            Me.txtZipcode.Properties.Mask.SaveLiteral = False
            Me.txtZipcode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            Me.txtZipcode.Properties.Mask.EditMask = "^[0-9]*$"

        Else

            'Setting for Common

            Me.txtPermit.Properties.MaxLength = 20

            Me.txtHomePhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.txtHomePhone.Properties.Mask.EditMask = String.Empty
            Me.txtHomePhone.Properties.MaxLength = 20

            Me.txtWorkPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.txtWorkPhone.Properties.Mask.EditMask = String.Empty
            Me.txtWorkPhone.Properties.MaxLength = 20

            Me.txtCellPhone.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.txtCellPhone.Properties.Mask.EditMask = String.Empty
            Me.txtCellPhone.Properties.MaxLength = 20

            Me.lblStateZipcode.Text = "State/District"

            Me.txtZipcode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
            Me.txtState.Properties.Mask.EditMask = String.Empty
            Me.txtState.Properties.MaxLength = 30
        End If

        Me.btnCreateCourse.Enabled = Not Me.mStudent.IsNew

    End Sub

    Private Sub btnCreateCourse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateCourse.Click
        ' Hands the saved student's ID to the main form to start a course, then closes this
        ' dialog.
        My.Forms.MainForm.CreateCourse(Me.mStudent.StudentID)
        Me.Close()
    End Sub

    Private Sub Student_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs) Handles mStudent.PropertyChanged
    End Sub

    ''' <summary>
    ''' Runs whenever the bound student changes, so OK and Apply follow validity as the user types
    ''' and course creation stays off until the student has been saved.
    ''' </summary>
    Private Sub Student_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudentBindingSource.CurrentItemChanged
        Me.OKButton.Enabled = Student.CanEditObject AndAlso Me.mStudent.IsValid
        Me.ApplyButton.Enabled = Student.CanEditObject AndAlso Me.mStudent.IsValid

        Me.btnCreateCourse.Enabled = Not Me.mStudent.IsNew
    End Sub

#End Region


End Class
