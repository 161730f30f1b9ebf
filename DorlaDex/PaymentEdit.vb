' Edits a payment object that the caller hands in through Child before the form loads. On load,
' the employee and payment type lookups get their lists and are bound to the payment, and every
' editor is filled from the payment's current values. OK copies the editor values back onto the
' payment and calls ApplyEdit. Button1 closes without calling ApplyEdit.
Imports SolroVia

Public Class PaymentEdit
    Dim _Course As Integer = 0
    Dim _Employee As Integer = 0
    Dim _PaymentType As Integer = 0
    Dim _PaymentDate As Date
    Dim _Amount As Decimal = 0.0
    Dim _note As String = String.Empty
    Dim _Payment As Library.Payment


    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Child must be set before Load runs, because Load binds to and reads from _Payment.
    ''' </summary>
    Public Property Child() As Library.Payment

        Get

            Return _Payment

        End Get

        Set(ByVal Value As Library.Payment)

            _Payment = Value

        End Set

    End Property

    ''' <summary>
    ''' Each editor value is copied onto the matching payment property, and ApplyEdit is called only
    ''' after all of them are set.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        _Payment.CourseID = txtCourseID.Text
        _Payment.EmployeeID = lkuEmployeeID.EditValue
        _Payment.PaymentTypeID = lkuPaymentTypeID.EditValue


        _Payment.PaymentDate = dtPaymentDate.EditValue
        _Payment.PaymentAmount = txtAmount.EditValue
        _Payment.Note = memoNote.EditValue
        _Payment.ApplyEdit()

        Me.Close()
    End Sub

    ''' <summary>
    ''' The bound lookups may already have written their values into the payment.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub PaymentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lkuEmployeeID.Properties.DataSource = Library.EmployeeList.GetEmployeeList
        lkuEmployeeID.EditValue = "ID"
        lkuEmployeeID.Properties.DisplayMember = "Name"
        lkuEmployeeID.Properties.ValueMember = "ID"
        ' With OnPropertyChanged, a new lookup selection reaches EmployeeID as soon as it changes,
        ' not only when OK is pressed.
        lkuEmployeeID.DataBindings.Add("editvalue", _Payment, "EmployeeID", False, DataSourceUpdateMode.OnPropertyChanged)

        lkuPaymentTypeID.Properties.DataSource = Library.PaymentTypeList.GetList
        lkuPaymentTypeID.EditValue = "ID"
        lkuPaymentTypeID.Properties.DisplayMember = "Value"
        lkuPaymentTypeID.Properties.ValueMember = "Key"
        lkuPaymentTypeID.DataBindings.Add("editvalue", _Payment, "PaymentTypeID", False, DataSourceUpdateMode.OnPropertyChanged)

        dtPaymentDate.EditValue = FormatDateTime(Now, DateFormat.ShortDate)
        ' Filling the editors from the payment replaces the placeholder values set above.
        txtCourseID.EditValue = _Payment.CourseID
        lkuEmployeeID.EditValue = _Payment.EmployeeID
        lkuPaymentTypeID.EditValue = _Payment.PaymentTypeID
        dtPaymentDate.EditValue = _Payment.PaymentDate
        txtAmount.EditValue = _Payment.PaymentAmount
        memoNote.EditValue = _Payment.Note

    End Sub
End Class
