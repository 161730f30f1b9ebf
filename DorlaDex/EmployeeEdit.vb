' Edits one Employee business object in a bound user control. The constructor binds the object and
' two lookup lists, sets button states from an object-level edit permission, and re-runs that
' check when the current principal changes. Saving works on a clone, so a failed save leaves the
' bound object and its edit level as they were. A successful save swaps in the returned object and
' opens a new edit level for Cancel. On load, input limits and masks for the license, phone, state
' and zip boxes are chosen by the current culture's English name.
Imports SolroVia.Library

Public Class EmployeeEdit
    Inherits BaseUserControl

    ''' <summary>
    ''' The caller supplies the employee, and the control keeps that reference and binds to it
    ''' directly, so edits go into the caller's object until a save replaces it.
    ''' </summary>
    Public Sub New(ByVal emp As Employee)
        AddCurrentPrincipalChangedHandler(New System.EventHandler(AddressOf EmployeeEdit_CurrentPrincipalChanged))

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        mEmployee = emp

        mEmployee.Casing = CasingType.ProperCase

        EmployeeSource.DataSource = mEmployee

        EmployeeStatusList.Properties.DataSource = SolroVia.Library.EmployeeStatusList.GetList()
        ' -1 is just a starting value; the binding added below replaces it with the employee's
        ' EmployeeStatusID.
        EmployeeStatusList.EditValue = "-1"
        EmployeeStatusList.Properties.DisplayMember = "Value"
        EmployeeStatusList.Properties.ValueMember = "Key"
        ' OnPropertyChanged writes each selection into the employee at once instead of waiting for
        ' the editor to validate, and the lookup's Key is what gets stored.
        EmployeeStatusList.DataBindings.Add("EditValue", mEmployee, "EmployeeStatusID", False, DataSourceUpdateMode.OnPropertyChanged)


        EmployeeTypeList.Properties.DataSource = SolroVia.Library.EmployeeTypeList.GetList()
        EmployeeTypeList.EditValue = "-1"
        EmployeeTypeList.Properties.DisplayMember = "Value"
        EmployeeTypeList.Properties.ValueMember = "Key"
        ' Same pattern as the status list: the editor shows Value and stores Key in
        ' EmployeeTypeID.
        EmployeeTypeList.DataBindings.Add("EditValue", mEmployee, "EmployeeTypeID", False, DataSourceUpdateMode.OnPropertyChanged)

        SetControlState()
    End Sub

    ' 추가(전역 개체로 배웠음)
    Dim WithEvents mEmployee As Employee


    ' 개체 참조를 반환
    Public Function GetEmployee() As Employee

        Return Me.mEmployee

    End Function

    ' 일반화된 메서드를 구현하여 개체를 반환 유형으로 작성
    Protected Overrides Function GetIdValue() As Object
        ' Returns the employee object itself as the identity value, so identity follows the object
        ' reference, which changes after each successful save.
        Return Me.mEmployee
    End Function

    ' 개체를 문자열로 표시할 때 적절한 텍스트를 표시하도록 ToString()을 재정의
    Public Overrides Function ToString() As String
        ' VB's & turns a Nothing name part into an empty string, so FirstName "A" with LastName
        ' Nothing gives "Employee A ".
        Return "Employee " & mEmployee.FirstName & " " & mEmployee.LastName
    End Function


    Private Sub EmployeeEdit_CurrentPrincipalChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetControlState()
    End Sub

    ''' <summary>
    ''' Called from the constructor, after a rebinding save and whenever the principal changes. The
    ''' three buttons all follow one permission result, and CloseButton is not touched here.
    ''' </summary>
    Private Sub SetControlState()
        ' 권한에 따라 컨트롤을 설정
        Me.Authorization.ResetControlAuthorization()

        ' 단순화를 위해 객체 수준 검사
        Dim isAllowed As Boolean = SolroVia.Library.Student.CanEditObject()

        ' 그에 따라 메뉴 설정
        Me.OkButton.Enabled = isAllowed
        Me.ApplyButton.Enabled = isAllowed
        Me.CancelButton.Enabled = isAllowed

    End Sub

    ' 변경 사항을 DB에 저장하는 일반 루틴
    Private Sub HandleSaveAction(ByVal rebind As Boolean)
        ' The wait cursor is restored when the Using block ends, on error paths as well.
        Using New WaitCursorScope("")
            ' Suppresses list-change notifications while the bound object may be replaced. The
            ' Finally block turns them back on whether the save succeeds or fails.
            EmployeeSource.RaiseListChangedEvents = False
            ' Saving a clone means an exception leaves mEmployee untouched with its open edit
            ' level, so the user can keep editing or cancel.
            Dim employeeClone As Employee = mEmployee.Clone()
            ' Commits the clone's open edit level so the clone is not still inside an edit when it
            ' is saved.
            employeeClone.ApplyEdit()
            Try
                ' Save returns a new object, and from here mEmployee points at it, which
                ' OkButton_Click uses to detect success.
                mEmployee = employeeClone.Save()
                ' BeginEdit 동안 취소할 수 있도록 유지
                mEmployee.BeginEdit()
                ' 바인딩 갱신
                If rebind Then
                    ' Clearing and resetting DataSource makes the BindingSource drop the old
                    ' object and read every property from the saved one.
                    EmployeeSource.DataSource = Nothing
                    EmployeeSource.DataSource = mEmployee
                    ' The lists are bound to the object itself, so they are bound again to the saved one.
                    EmployeeStatusList.DataBindings.Clear()
                    EmployeeStatusList.DataBindings.Add("EditValue", mEmployee, "EmployeeStatusID", False, DataSourceUpdateMode.OnPropertyChanged)
                    EmployeeTypeList.DataBindings.Clear()
                    EmployeeTypeList.DataBindings.Add("EditValue", mEmployee, "EmployeeTypeID", False, DataSourceUpdateMode.OnPropertyChanged)
                    ' Button states are recomputed against the newly bound object.
                    SetControlState()
                End If
            Catch ex As Csla.DataPortalException
                ' BusinessException holds the exception raised inside the data portal, not the
                ' wrapper. mEmployee is still the unsaved original here.
                MessageBox.Show(ex.BusinessException.ToString, "Save Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "Save Error", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Warning)
            Finally
                EmployeeSource.RaiseListChangedEvents = True
            End Try
        End Using
    End Sub


    ' 저장 후 창 닫기(종료 버튼 클릭과 같음)
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' HandleSaveAction reports save errors itself and replaces mEmployee only on success, so
        ' Close() runs only then.
        Dim previousEmployee As Employee = mEmployee
        ' False skips rebinding: on success the control closes, and on failure the bound object
        ' has not changed.
        HandleSaveAction(False)
        If mEmployee IsNot previousEmployee Then Close()
    End Sub

    ' 저장하지만 창을 닫지 않음
    Private Sub ApplyButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        ' 저장 수행
        HandleSaveAction(True)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Rolls back to the latest BeginEdit. After a save that is the one taken right after Save,
        ' so saved values are not undone. A new edit level is opened for the next Cancel or save.
        Me.mEmployee.CancelEdit()
        Me.mEmployee.BeginEdit()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Discards edits made since the last BeginEdit before closing; values already saved
        ' through Apply stay saved.
        Me.mEmployee.CancelEdit()
        Close()
    End Sub

    '변경시 상태 업데이트
    Private Sub ApplyButton_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.OkButton.Enabled = Me.mEmployee.IsSavable
    End Sub


    Private Sub EmployeeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' EnglishName is matched against exact strings. For example, en-US gives "English (United
        ' States)" and takes the third case, while a culture not listed, such as en-GB, falls to
        ' Case Else.
        Dim strCulture As String = Globalization.CultureInfo.CurrentCulture.EnglishName

        Select Case strCulture
            Case "Korean (South Korea)"

                Me.DriverLicenseBox.Properties.MaxLength = 14
                Me.StateBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                Me.StateBox.Properties.Mask.EditMask = "\d{5}"

                Me.ZipcodeBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                Me.ZipcodeBox.Properties.Mask.EditMask = "\d{6}"
                ' SaveLiteral False keeps any literal mask characters out of the bound value.
                Me.ZipcodeBox.Properties.Mask.SaveLiteral = False

            Case "English (Canada)"

                Me.DriverLicenseBox.Properties.MaxLength = 20

                Me.ZipcodeBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                Me.ZipcodeBox.Properties.Mask.EditMask = "\d{5}"
                Me.ZipcodeBox.Properties.Mask.SaveLiteral = False

            Case "English (United States)"

                Me.SsnLabel.Text = "Middle Name"

                ' Setting MaskType to None and clearing EditMask removes whatever mask the
                ' designer set, leaving free text limited by MaxLength, so the SSN box then takes
                ' up to 9 characters.
                Me.SsnBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.SsnBox.Properties.Mask.EditMask = String.Empty
                Me.SsnBox.Properties.MaxLength = 9

                Me.DriverLicenseBox.Properties.MaxLength = 20

                Me.HomePhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.HomePhoneBox.Properties.Mask.EditMask = String.Empty
                Me.HomePhoneBox.Properties.MaxLength = 20

                Me.OtherPhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.OtherPhoneBox.Properties.Mask.EditMask = String.Empty
                Me.OtherPhoneBox.Properties.MaxLength = 20

                Me.CellPhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.CellPhoneBox.Properties.Mask.EditMask = String.Empty
                Me.CellPhoneBox.Properties.MaxLength = 20

                Me.EmergencyPhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.EmergencyPhoneBox.Properties.Mask.EditMask = String.Empty
                Me.EmergencyPhoneBox.Properties.MaxLength = 20

                Me.StateZipLabel.Text = "State/Zipcode:"

                ' StateBox keeps its designer MaskType here; its mask text is cleared and its
                ' length is capped at 30.
                Me.StateBox.Properties.Mask.EditMask = String.Empty
                Me.StateBox.Properties.MaxLength = 30

                Me.ZipcodeBox.Properties.Mask.SaveLiteral = False

                Me.ZipcodeBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                Me.ZipcodeBox.Properties.Mask.EditMask = "\d{5}"



            Case Else

                Me.DriverLicenseBox.Properties.MaxLength = 20

                Me.HomePhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.HomePhoneBox.Properties.Mask.EditMask = String.Empty
                Me.HomePhoneBox.Properties.MaxLength = 20

                Me.OtherPhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.OtherPhoneBox.Properties.Mask.EditMask = String.Empty
                Me.OtherPhoneBox.Properties.MaxLength = 20

                Me.CellPhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.CellPhoneBox.Properties.Mask.EditMask = String.Empty
                Me.CellPhoneBox.Properties.MaxLength = 20

                Me.EmergencyPhoneBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.EmergencyPhoneBox.Properties.Mask.EditMask = String.Empty
                Me.EmergencyPhoneBox.Properties.MaxLength = 20

                Me.StateZipLabel.Text = "State/Zipcode:"

                Me.StateBox.Properties.Mask.EditMask = String.Empty
                Me.StateBox.Properties.MaxLength = 30

                ' Outside the listed cultures, the zip box has no mask and accepts up to 10
                ' characters of any kind.
                Me.ZipcodeBox.Properties.MaxLength = 10
                Me.ZipcodeBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Me.ZipcodeBox.Properties.Mask.EditMask = String.Empty

        End Select

    End Sub

End Class
