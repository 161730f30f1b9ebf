''' <summary>
''' Checks VoidCertificateForm together with the void certificate search, report and picker dialogs.
''' SaveVoid fills in the form's type, number, date and voided-by fields, clicks OK inside Host and
''' returns the saved ID. The tests search by number and by date range and read back the report
''' rows. They also check that Cancel drops typed edits and that OK after Apply saves the later
''' change. The last test checks that the picker stays open until a row is picked.
''' </summary>
Public Class VoidCertificateTests

    Public Sub New()
        TestDatabase.Fresh()
    End Sub

    ''' <summary>
    ''' The certificate type is set to 1000 for every saved void, and the report test reads that
    ''' value back.
    ''' </summary>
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
        SaveVoid("C300", #1/15/2025#, SaveEmployee("Zed", "Zulu", EmployeeType.Instructor))
        SaveVoid("A100", #2/1/2025#, ann)
        Dim april As Integer = SaveVoid("B200", #4/1/2025#, ann)
        Using sel As New VoidCertificateSelect
            sel.Show()
            ' When the dialog opens, the C300 row, saved first, is expected last in the list;
            ' sub-item 4 holds its certificate number.
            Assert.Equal("C300", sel.lvwResults.Items.Cast(Of ListViewItem)().Last().SubItems(4).Text)
            sel.txtCertificateNumber.Text = "B200"
            sel.GetListButton.PerformClick()
            ' Item text is the void certificate ID, so the B200 search must return only the April
            ' record.
            Assert.Equal(CStr(april), Assert.Single(sel.lvwResults.Items.Cast(Of ListViewItem)()).Text)
            ' With the number cleared, the next search filters on 3/1 to 4/30, which holds only
            ' the April void.
            sel.txtCertificateNumber.Text = ""
            sel.DateEdit1.EditValue = #3/1/2025#
            sel.DateEdit2.EditValue = #4/30/2025#
            sel.GetListButton.PerformClick()
            Assert.Equal(CStr(april), Assert.Single(sel.lvwResults.Items.Cast(Of ListViewItem)()).Text)
        End Using
        Using d As New VoidDateSelect
            d.Show()
            d.StartDateEdit.EditValue = #3/1/2025#
            d.EndDateEdit.EditValue = #4/30/2025#
            d.OkButton.PerformClick()
        End Using
        ' The report rows come from VoidDateSelect for the same range; the type 1000 comes from
        ' SaveVoid.
        Dim rows As VoidCertificateList = CType(ViewerData(), VoidCertificateList)
        Assert.Equal("B200", Assert.Single(rows).CertificateNumber)
        Assert.Equal(1000, rows(0).VoidCertificateTypeID)
    End Sub

    <Fact>
    Public Sub VoidCertificateCancelledTwiceThenAppliedKeepsLaterEdits()
        Dim ann As Integer = SaveEmployee("Ann", "Teach", EmployeeType.Instructor)
        Dim bob As Integer = SaveEmployee("Bob", "Teach", EmployeeType.Instructor)
        Dim f As New VoidCertificateForm(VoidCertificate.NewVoidCertificate())
        Host(f, Sub()
                    Put(f, f.txtCertificateNumber, "A100")
                    ' Each Cancel must discard the number typed before it, so after two cancels
                    ' the number is empty again.
                    f.Cancel_Button.PerformClick()
                    Put(f, f.txtCertificateNumber, "B200")
                    f.Cancel_Button.PerformClick()
                    Assert.Equal("", f.GetVoidCertificate().CertificateNumber)
                    Put(f, f.lkuCertificateType, 1000)
                    Put(f, f.txtCertificateNumber, "C300")
                    Put(f, f.dtDateVoided, #2/1/2025#)
                    Put(f, f.lkuVoidedBy, ann)
                    ' Apply saves Ann as the voider, then Bob is set and OK clicked, so the stored
                    ' record must name Bob.
                    f.ApplyButton.PerformClick()
                    Put(f, f.lkuVoidedBy, bob)
                    f.OKButton.PerformClick()
                End Sub)
        Assert.Equal(bob, VoidCertificate.GetVoidCertificate(f.GetVoidCertificate().VoidCertificateID).VoidBy)
    End Sub

    <Fact>
    Public Sub VoidCertificatePickerStaysOpenUntilARowIsPicked()
        Dim id As Integer = SaveVoid("A100", #2/1/2025#, SaveEmployee("Ann", "Teach", EmployeeType.Instructor))
        Dim warned As Boolean = False
        ' While ShowDialog blocks, the timer answers every modal box other than sel. Once the
        ' warning has been answered, it selects row 0 and clicks OK.
        Using sel As New VoidCertificateSelect, t As New Timer With {.Interval = 200}
            ' Answers the warning; once it is answered, picks the row in the dialog if still open.
            AddHandler t.Tick, Sub()
                                   Dim boxes = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f IsNot sel).ToArray()
                                   For Each f As Form In boxes
                                       f.DialogResult = DialogResult.OK
                                   Next
                                   If boxes.Length = 0 AndAlso warned AndAlso sel.Visible Then
                                       sel.lvwResults.Items(0).Selected = True
                                       sel.OK_Button.PerformClick()
                                   End If
                               End Sub
            AddHandler sel.Shown, Sub()
                                      t.Start()
                                      ' OK with no row selected is expected to show a modal
                                      ' warning. PerformClick blocks while that warning is open,
                                      ' so warned turns True only after the timer has answered it,
                                      ' and the next tick then picks the row.
                                      sel.OK_Button.PerformClick()
                                      warned = True
                                  End Sub
            ' ShowDialog can end with OK here only through the timer's pick, and the picked ID
            ' must be the saved record's.
            Assert.Equal(DialogResult.OK, sel.ShowDialog())
            Assert.Equal(id, sel.VoidCertificateID)
        End Using
    End Sub

End Class
