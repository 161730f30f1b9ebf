Public Class VoidCertificateTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    Private Shared Function SaveVoid(ByVal number As String, ByVal voided As Date, ByVal by As Integer) As Integer
        Dim f As New VoidCertificateForm(VoidCertificate.NewVoidCertificate())
        Host(f, Sub()
                    Put(f, f.lkuCertificateType, 1000)
                    Put(f, f.txtCertificateNumber, number)
                    Put(f, f.dtDateVoided, voided)
                    Put(f, f.lkuVoidedBy, by)
                    f.OKButton.PerformClick()
                End Sub)
        Return f.GetVoidCertificate().VoidCertificateID
    End Function

    <Fact>
    Public Sub VoidCertificatesFoundByNumberAndDateAndReported()
        NameCompany()
        Dim ann As Integer = SaveEmployee("Ann", "Teach", EmployeeType.Instructor)
        SaveVoid("A100", #2/1/2025#, ann)
        Dim april As Integer = SaveVoid("B200", #4/1/2025#, ann)
        Using sel As New VoidCertificateSelect
            sel.Show()
            sel.txtCertificateNumber.Text = "B200"
            sel.GetListButton.PerformClick()
            Assert.Equal(CStr(april), Assert.Single(sel.lvwResults.Items.Cast(Of ListViewItem)()).Text)
            sel.txtCertificateNumber.Text = ""
            sel.DateEdit1.EditValue = #3/1/2025#
            sel.DateEdit2.EditValue = #4/30/2025#
            sel.GetListButton.PerformClick()
            Assert.Equal(CStr(april), Assert.Single(sel.lvwResults.Items.Cast(Of ListViewItem)()).Text)
        End Using
        Using d As New VoidDateSelect
            d.Show()
            d.StartDate.EditValue = #3/1/2025#
            d.EndDate.EditValue = #4/30/2025#
            d.OkButton.PerformClick()
        End Using
        Dim rows As VoidCertificateList = CType(ViewerData(), VoidCertificateList)
        Assert.Equal("B200", Assert.Single(rows).CertificateNumber)
        Assert.Equal(1000, rows(0).VoidCertificateTypeID)
    End Sub

End Class
