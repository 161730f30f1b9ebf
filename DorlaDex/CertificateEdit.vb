Imports SolroVia

''' <summary>
''' Edits a Certificate that the caller hands in through Child. Load fills the type lookup and
''' copies the certificate's fields into the editors, and OK writes the editors back into that same
''' object. Button1 closes without writing anything, so the certificate keeps its values.
''' </summary>
Public Class CertificateEdit
    Dim _Certificate As Library.Certificate


    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Must be set before the form is shown, because Load reads the certificate's fields.
    ''' </summary>
    Public Property Child() As Library.Certificate

        Get

            Return _Certificate

        End Get

        Set(ByVal Value As Library.Certificate)

            _Certificate = Value

        End Set

    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The button's DialogResult is OK, so ShowDialog returns OK to the caller.
        _Certificate.CertificateTypeID = lkuCertificateTypeID.EditValue
        ' Each EditValue is an Object converted implicitly to the property's type, so a value that
        ' can't convert raises an error here.
        _Certificate.CertificateNumber = txtCertificateNumber.EditValue
        _Certificate.DateIssued = dtDateIssued.EditValue
        _Certificate.StudentName = txtStudentName.EditValue
        _Certificate.Note = memoNote.EditValue

        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub CertificateEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lookup lists key/value pairs. It shows Value and stores Key, so its EditValue is a
        ' CertificateTypeID.
        lkuCertificateTypeID.Properties.DataSource = Library.CertificateTypeList.GetList
        lkuCertificateTypeID.Properties.DisplayMember = "Value"
        lkuCertificateTypeID.Properties.ValueMember = "Key"

        ' CourseID is only shown, because OK never writes it back.
        txtCourseID.EditValue = _Certificate.CourseID
        lkuCertificateTypeID.EditValue = _Certificate.CertificateTypeID
        txtCertificateNumber.EditValue = _Certificate.CertificateNumber
        dtDateIssued.EditValue = _Certificate.DateIssued
        txtStudentName.EditValue = _Certificate.StudentName
        memoNote.EditValue = _Certificate.Note

    End Sub
End Class
