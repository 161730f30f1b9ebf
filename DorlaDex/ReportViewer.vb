' Builds a local RDLC report in the hosted ReportViewer1 control from values the caller stores
' through write-only properties. The company record is read when the form is constructed. Load
' stops with a message when the company name is blank. Otherwise ReportKind chooses one branch,
' which fetches a business-object list into BindingSource, names a ReportDataSource after the
' report's dataset, picks the embedded .rdlc, passes company header parameters and calls
' RefreshReport. When rendering finishes, the RenderingComplete handler switches the control to
' print layout. Each branch reads only its own subset of the stored values, so properties a branch
' does not use can be left at their defaults.
Option Strict On

Imports SolroVia.Library
Imports Microsoft.Reporting.WinForms
Imports System.Globalization

''' <summary>
''' Shows one of eight reports, picked by ReportKind. The settings are write-only and are read only in
''' Load, so set them before the form is shown. Setting them afterwards has no effect on the report
''' already loaded.
''' </summary>
Public Class ReportViewer

    ''' <summary>
    ''' Read once, in Load, to pick the branch; zero, its default, matches no case.
    ''' </summary>
    Private m_nReportKind As Integer
    ''' <summary>
    ''' Held as Long but narrowed with CInt in cases 1 and 2, so a value above Integer.MaxValue
    ''' (2147483647) raises OverflowException there, before any data is bound.
    ''' </summary>
    Private _DmvAppointmentID As Long
    ''' <summary>
    ''' A field initializer, so the company record is fetched when the form is constructed, before
    ''' any property is set or Load runs; every branch reads its header data from this one instance.
    ''' </summary>
    Private _company As Company = Company.GetCompany

    ''' <summary>
    ''' Filled only by case 4, from the Instructor number, and then read for the teacher parameters.
    ''' </summary>
    Private _Instructor As Employee
    ''' <summary>
    ''' These empty-string defaults, and those of the roster fields, are passed unchanged to the
    ''' list fetches when the caller never sets a date.
    ''' </summary>
    Private _StartDate As String = String.Empty
    Private _EndDate As String = String.Empty
    ''' <summary>
    ''' Zero unless Instructor is set; case 4 passes it both to the roster fetch and to
    ''' Employee.GetEmployee.
    ''' </summary>
    Private _nInstructor As Integer = 0
    Private _StartRoster As String = String.Empty
    Private _EndRoster As String = String.Empty
    ''' <summary>
    ''' Stays Nothing until Instructors is set, and is handed as it is to the appointment list
    ''' fetches in cases 7 and 8.
    ''' </summary>
    Private _Instructors() As Integer
    ''' <summary>
    ''' Zero unless CertificateType is set; only case 5 reads it, as the third argument of
    ''' GetCertificateList.
    ''' </summary>
    Private _CertificateType As Integer = 0

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Handles the form's Load event, so each form instance builds at most one report and adds at
    ''' most one data source to the LocalReport collection.
    ''' </summary>
    Private Sub ReportViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' One ReportDataSource serves whichever branch runs. Its Name must equal the dataset name
        ' declared inside the chosen .rdlc, or the report cannot bind its rows.
        Dim MyDataSource As New ReportDataSource

        ' A blank or whitespace-only company name stops the load before any report is chosen,
        ' leaving the viewer empty with only the message shown.
        If _company.CompanyName.Trim = String.Empty Then
            MsgBox(My.Resources.CompanyMsgBox3, MsgBoxStyle.Exclamation, My.Resources.CompanyMsgBoxCaption)
            Exit Sub
        End If

        ' ReportKind picks the report. Any value outside 1 to 8 matches no case and leaves the viewer
        ' blank.
        Select Case m_nReportKind
            Case 1 'Driver License Report

                ' The wait cursor is restored only at the end of the branch, after RefreshReport
                ' has been called.
                Me.Cursor = Cursors.WaitCursor
                ' The appointment record goes into BindingSource, and the report data source
                ' exposes the BindingSource rather than the record itself.
                Me.BindingSource.DataSource = DmvAppointment.GetDmvAppointment(CInt(_DmvAppointmentID))

                MyDataSource.Name = "DmvAppointment"
                MyDataSource.Value = Me.BindingSource
                ' Cases 1, 2 and 4 add the data source before setting parameters, and the other
                ' cases add it after SetParameters. Either way it is in place before RefreshReport
                ' processes the report.
                Me.ReportViewer1.LocalReport.DataSources.Add(MyDataSource)

                ' The embedded resource name is the default namespace plus the .rdlc file name. It
                ' is set before SetParameters, which checks parameter names against the loaded
                ' report definition.
                ReportViewer1.LocalReport.ReportEmbeddedResource = "DorlaDex.DmvAppointment.rdlc"

                'The following code sets the report parameters.
                Dim parameters1(2) As ReportParameter
                ' Dim parameters1(2) gives three slots, indices 0 to 2, one for each parameter
                ' built below.
                Dim param1 As New ReportParameter("CompanyName", _company.CompanyName)
                ' Replace folds a multi-line address onto one line: "Street" & vbCrLf & "Town"
                ' becomes "Street, Town". A break made with vbLf alone is not a CR LF pair and
                ' stays in the text.
                Dim param2 As New ReportParameter("CompanyAdress", _company.FullAddress.Replace(vbCrLf, ", "))
                Dim phonenumbers As String = String.Empty
                ' Only these two culture names reformat the phones; every other culture prints
                ' Telephone1 and Fax exactly as stored. Dashes, spaces and parentheses are dropped
                ' before the digits are laid out; a value without digits is printed as stored.
                Select Case CultureInfo.CurrentCulture.EnglishName
                    ' EnglishName is compared as exact text, so a culture such as English (United
                    ' States) takes the Case Else branch.
                    Case "Spanish (Mexico)", "Spanish (U.S.)"
                        ' The same mask, (###) ### - ####, is applied to both the telephone and
                        ' the fax.
                        phonenumbers = "Tel. " & FormatPhoneNumber(_company.Telephone1, "(###) ### - ####") & " - Fax " & FormatPhoneNumber(_company.Fax, "(###) ### - ####")
                    Case Else
                        phonenumbers = "Tel. " & _company.Telephone1 & " - Fax " & _company.Fax
                End Select
                ' All three parameter names, including the spelling CompanyAdress, must match
                ' parameters declared in the .rdlc, or SetParameters rejects them.
                Dim param3 As New ReportParameter("CompanyPhoneNumbers", phonenumbers)
                parameters1(0) = param1
                parameters1(1) = param2
                parameters1(2) = param3
                ReportViewer1.LocalReport.SetParameters(parameters1)

                ' RefreshReport starts processing; RenderingComplete fires when it ends and
                ' switches the view to print layout.
                ReportViewer1.RefreshReport()
                Me.Cursor = Cursors.Default
            ' Fetches the same record and sends the same three parameters as case 1; only the
            ' embedded report definition differs.
            Case 2 'Permis Report

                Me.Cursor = Cursors.WaitCursor
                Me.BindingSource.DataSource = DmvAppointment.GetDmvAppointment(CInt(_DmvAppointmentID))

                MyDataSource.Name = "DmvAppointment"
                MyDataSource.Value = Me.BindingSource
                Me.ReportViewer1.LocalReport.DataSources.Add(MyDataSource)

                ReportViewer1.LocalReport.ReportEmbeddedResource = "DorlaDex.DmvAppointment-Qc.rdlc"

                'The following code sets the report parameters.
                Dim parameters1(2) As ReportParameter
                Dim param1 As New ReportParameter("CompanyName", _company.CompanyName)
                Dim param2 As New ReportParameter("CompanyAdress", _company.FullAddress.Replace(vbCrLf, ", "))
                Dim phonenumbers As String = String.Empty
                Select Case CultureInfo.CurrentCulture.EnglishName
                    Case "Spanish (Mexico)", "Spanish (U.S.)"
                        phonenumbers = "Tel. " & FormatPhoneNumber(_company.Telephone1, "(###) ### - ####") & " - Fax " & FormatPhoneNumber(_company.Fax, "(###) ### - ####")
                    Case Else
                        phonenumbers = "Tel. " & _company.Telephone1 & " - Fax " & _company.Fax
                End Select
                Dim param3 As New ReportParameter("CompanyPhoneNumbers", phonenumbers)
                parameters1(0) = param1
                parameters1(1) = param2
                parameters1(2) = param3
                ReportViewer1.LocalReport.SetParameters(parameters1)

                ReportViewer1.RefreshReport()
                Me.Cursor = Cursors.Default
            Case 3 'Void Certificate

                Me.Cursor = Cursors.WaitCursor

                ' The window title joins a resource prefix, the start date, a resource separator
                ' and the end date, so both dates show exactly as the caller passed them.
                Me.Text = My.Resources.VoidCertificateFromTo & _StartDate & My.Resources.DateTitleTo & _EndDate

                ' The dates are passed as strings; any parsing or range checking is left to
                ' GetVoidCertificateList.
                Me.BindingSource.DataSource = VoidCertificateList.GetVoidCertificateList(_StartDate, _EndDate)

                MyDataSource.Name = "VoidCertificateList"
                MyDataSource.Value = Me.BindingSource

                ReportViewer1.LocalReport.ReportEmbeddedResource = "DorlaDex.VoidCertificateList.rdlc"

                'The following code sets the report parameters.
                Dim parameters1(2) As ReportParameter
                Dim param1 As New ReportParameter("CompanyName", _company.CompanyName)
                Dim param2 As New ReportParameter("CompanyAdress", _company.FullAddress.Replace(vbCrLf, ", "))
                Dim phonenumbers As String = String.Empty
                Select Case CultureInfo.CurrentCulture.EnglishName
                    Case "Spanish (Mexico)", "Spanish (U.S.)"
                        phonenumbers = "Tel. " & FormatPhoneNumber(_company.Telephone1, "(###) ### - ####") & " - Fax " & FormatPhoneNumber(_company.Fax, "(###) ### - ####")
                    Case Else
                        phonenumbers = "Tel. " & _company.Telephone1 & " - Fax " & _company.Fax
                End Select
                Dim param3 As New ReportParameter("CompanyPhoneNumbers", phonenumbers)
                parameters1(0) = param1
                parameters1(1) = param2
                parameters1(2) = param3
                ReportViewer1.LocalReport.SetParameters(parameters1)

                Me.ReportViewer1.LocalReport.DataSources.Add(MyDataSource)

                ReportViewer1.RefreshReport()
                Me.Cursor = Cursors.Default
            ' Unlike the other branches, this one sends no phone parameter and fills eight
            ' parameters with instructor and course details.
            Case 4 'TrafficSchool

                Me.Cursor = Cursors.WaitCursor

                Me.Text = My.Resources.TrafficSchoolRoster & _StartRoster & My.Resources.DateTitleTo & _EndRoster

                ' The roster is fetched for one instructor number and the StartRoster to EndRoster
                ' range.
                Me.BindingSource.DataSource = TrafficSchools.GetTrafficSchools(_nInstructor, _StartRoster, _EndRoster)

                ' The instructor is looked up by the same number, so the teacher fields describe
                ' the instructor whose roster is shown.
                _Instructor = Employee.GetEmployee(_nInstructor)

                MyDataSource.Name = "TrafficSchool"
                MyDataSource.Value = Me.BindingSource
                Me.ReportViewer1.LocalReport.DataSources.Add(MyDataSource)

                ReportViewer1.LocalReport.ReportEmbeddedResource = "DorlaDex.TrafficSchool.rdlc"

                'The following code sets the report parameters.
                Dim parameters1(7) As ReportParameter
                ' Dim parameters1(7) gives eight slots, indices 0 to 7, matching param1 through
                ' param8 below.
                Dim param1 As New ReportParameter("LicenseNumber", _company.TrafficSchoolLicense.Trim)
                Dim param2 As New ReportParameter("CompanyName", _company.CompanyName.Trim)
                ' Only Trim is applied here, so any line breaks in the address stay in the
                ' parameter, unlike the other branches.
                Dim param3 As New ReportParameter("CompanyAdress", _company.FullAddress.Trim)
                ' TeacherLicenseNumber, CourseID and CourseName are fixed literals, not read from
                ' the company or the employee record.
                Dim param4 As New ReportParameter("TeacherLicenseNumber", "A0000000")
                ' DriverLicense is passed untrimmed, while the name parts and company fields are
                ' trimmed.
                Dim param5 As New ReportParameter("dmv_Number", _Instructor.DriverLicense)
                ' The name is laid out first name, comma, last name: FirstName " X " and LastName
                ' "Y " give "X, Y".
                Dim param6 As New ReportParameter("TeacherName", _Instructor.FirstName.Trim & ", " & _Instructor.LastName.Trim)
                Dim param7 As New ReportParameter("CourseID", "TOME 10026A")
                Dim param8 As New ReportParameter("CourseName", "CONDUCTA AL VOLANTE CBT")
                parameters1(0) = param1
                parameters1(1) = param2
                parameters1(2) = param3
                parameters1(3) = param4
                parameters1(4) = param5
                parameters1(5) = param6
                parameters1(6) = param7
                parameters1(7) = param8

                ReportViewer1.LocalReport.SetParameters(parameters1)

                ReportViewer1.RefreshReport()
                Me.Cursor = Cursors.Default

            Case 5 'Certificate

                Me.Cursor = Cursors.WaitCursor

                Me.Text = My.Resources.CertificateHeader & _StartDate & My.Resources.DateTitleTo & _EndDate

                ' The same StartDate and EndDate pair that bounds cases 3 and 6 bounds this list,
                ' with the certificate type as an extra filter.
                Me.BindingSource.DataSource = CertificateList.GetCertificateList(_StartDate, _EndDate, _CertificateType)

                MyDataSource.Name = "CertificateList"
                MyDataSource.Value = Me.BindingSource

                ReportViewer1.LocalReport.ReportEmbeddedResource = "DorlaDex.CertificateList.rdlc"

                'The following code sets the report parameters.
                Dim parameters1(2) As ReportParameter
                Dim param1 As New ReportParameter("CompanyName", _company.CompanyName)
                Dim param2 As New ReportParameter("CompanyAdress", _company.FullAddress.Replace(vbCrLf, ", "))
                Dim phonenumbers As String = String.Empty
                Select Case CultureInfo.CurrentCulture.EnglishName
                    Case "Spanish (Mexico)", "Spanish (U.S.)"
                        phonenumbers = "Tel. " & FormatPhoneNumber(_company.Telephone1, "(###) ### - ####") & " - Fax " & FormatPhoneNumber(_company.Fax, "(###) ### - ####")
                    Case Else
                        phonenumbers = "Tel. " & _company.Telephone1 & " - Fax " & _company.Fax
                End Select
                Dim param3 As New ReportParameter("CompanyPhoneNumbers", phonenumbers)
                parameters1(0) = param1
                parameters1(1) = param2
                parameters1(2) = param3
                ReportViewer1.LocalReport.SetParameters(parameters1)

                Me.ReportViewer1.LocalReport.DataSources.Add(MyDataSource)

                ReportViewer1.RefreshReport()
                Me.Cursor = Cursors.Default
            Case 6 'Payment List

                Me.Cursor = Cursors.WaitCursor

                ' The payment list shares the title pattern, header parameters and phone
                ' formatting of the other dated list reports.
                Me.Text = My.Resources.PaymentList & _StartDate & My.Resources.DateTitleTo & _EndDate

                Me.BindingSource.DataSource = PaymentList.GetPaymentList(_StartDate, _EndDate)

                MyDataSource.Name = "PaymentList"
                MyDataSource.Value = Me.BindingSource

                ReportViewer1.LocalReport.ReportEmbeddedResource = "DorlaDex.PaymentList.rdlc"

                'The following code sets the report parameters.
                Dim parameters1(2) As ReportParameter
                Dim param1 As New ReportParameter("CompanyName", _company.CompanyName)
                Dim param2 As New ReportParameter("CompanyAdress", _company.FullAddress.Replace(vbCrLf, ", "))
                Dim phonenumbers As String = String.Empty
                Select Case CultureInfo.CurrentCulture.EnglishName
                    Case "Spanish (Mexico)", "Spanish (U.S.)"
                        phonenumbers = "Tel. " & FormatPhoneNumber(_company.Telephone1, "(###) ### - ####") & " - Fax " & FormatPhoneNumber(_company.Fax, "(###) ### - ####")
                    Case Else
                        phonenumbers = "Tel. " & _company.Telephone1 & " - Fax " & _company.Fax
                End Select
                Dim param3 As New ReportParameter("CompanyPhoneNumbers", phonenumbers)
                parameters1(0) = param1
                parameters1(1) = param2
                parameters1(2) = param3
                ReportViewer1.LocalReport.SetParameters(parameters1)

                Me.ReportViewer1.LocalReport.DataSources.Add(MyDataSource)

                ReportViewer1.RefreshReport()
                Me.Cursor = Cursors.Default


            Case 7 'Appointment List Daily

                Me.Cursor = Cursors.WaitCursor

                ' The daily list uses only the start date. EndRoster is ignored here, and the
                ' title shows just one date.
                Me.Text = My.Resources.AppointmentsTo & _StartRoster
                Me.BindingSource.DataSource = AppointmentList.GetAppointmentList(_Instructors, _StartRoster)

                ' Cases 7 and 8 use the same data source name, AppointmentList, so both of their
                ' report definitions must declare a dataset under that name.
                MyDataSource.Name = "AppointmentList"
                MyDataSource.Value = Me.BindingSource

                ReportViewer1.LocalReport.ReportEmbeddedResource = "DorlaDex.AppointmentList.rdlc"

                'The following code sets the report parameters.
                Dim parameters1(2) As ReportParameter
                Dim param1 As New ReportParameter("CompanyName", _company.CompanyName)
                Dim param2 As New ReportParameter("CompanyAdress", _company.FullAddress.Replace(vbCrLf, ", "))
                Dim phonenumbers As String = String.Empty
                Select Case CultureInfo.CurrentCulture.EnglishName
                    Case "Spanish (Mexico)", "Spanish (U.S.)"
                        phonenumbers = "Tel. " & FormatPhoneNumber(_company.Telephone1, "(###) ### - ####") & " - Fax " & FormatPhoneNumber(_company.Fax, "(###) ### - ####")
                    Case Else
                        phonenumbers = "Tel. " & _company.Telephone1 & " - Fax " & _company.Fax
                End Select
                Dim param3 As New ReportParameter("CompanyPhoneNumbers", phonenumbers)
                parameters1(0) = param1
                parameters1(1) = param2
                parameters1(2) = param3
                ReportViewer1.LocalReport.SetParameters(parameters1)


                Me.ReportViewer1.LocalReport.DataSources.Add(MyDataSource)

                ReportViewer1.RefreshReport()
                Me.Cursor = Cursors.Default

            Case 8 'Appointment List Weekly

                Me.Cursor = Cursors.WaitCursor

                Me.Text = My.Resources.AppointmentsTo & _StartRoster & My.Resources.DateTitleTo & _EndRoster

                ' The weekly list uses both roster dates, matching the two-date title.
                Me.BindingSource.DataSource = AppointmentList.GetAppointmentList(_Instructors, _StartRoster, _EndRoster)

                MyDataSource.Name = "AppointmentList"
                MyDataSource.Value = Me.BindingSource

                ReportViewer1.LocalReport.ReportEmbeddedResource = "DorlaDex.AppointmentListDaily.rdlc"

                'The following code sets the report parameters.
                Dim parameters1(2) As ReportParameter
                Dim param1 As New ReportParameter("CompanyName", _company.CompanyName)
                Dim param2 As New ReportParameter("CompanyAdress", _company.FullAddress.Replace(vbCrLf, ", "))
                Dim phonenumbers As String = String.Empty
                Select Case CultureInfo.CurrentCulture.EnglishName
                    Case "Spanish (Mexico)", "Spanish (U.S.)"
                        phonenumbers = "Tel. " & FormatPhoneNumber(_company.Telephone1, "(###) ### - ####") & " - Fax " & FormatPhoneNumber(_company.Fax, "(###) ### - ####")
                    Case Else
                        phonenumbers = "Tel. " & _company.Telephone1 & " - Fax " & _company.Fax
                End Select
                Dim param3 As New ReportParameter("CompanyPhoneNumbers", phonenumbers)
                parameters1(0) = param1
                parameters1(1) = param2
                parameters1(2) = param3
                ReportViewer1.LocalReport.SetParameters(parameters1)

                Me.ReportViewer1.LocalReport.DataSources.Add(MyDataSource)

                ReportViewer1.RefreshReport()
                Me.Cursor = Cursors.Default

        End Select
    End Sub

    ''' <summary>
    ''' 1 Driver License, 2 Permis, 3 Void Certificate, 4 Traffic School, 5 Certificate, 6 Payment
    ''' List, 7 daily appointments, 8 weekly appointments.
    ''' </summary>
    Public WriteOnly Property ReportKind() As Integer
        Set(ByVal Value As Integer)
            m_nReportKind = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only by case 5, where it filters the certificate list.
    ''' </summary>
    Public WriteOnly Property CertificateType() As Integer
        Set(ByVal Value As Integer)
            _CertificateType = Value
        End Set

    End Property


    ''' <summary>
    ''' Read only by cases 1 and 2, which both fetch the same appointment record.
    ''' </summary>
    Public WriteOnly Property DmvAppointmentID() As Long
        Set(ByVal Value As Long)
            _DmvAppointmentID = Value
        End Set

    End Property

    ''' <summary>
    ''' StartDate and EndDate feed cases 3, 5 and 6, both for the window title and for the list
    ''' fetch.
    ''' </summary>
    Public WriteOnly Property StartDate() As String
        Set(ByVal Value As String)
            _StartDate = Value
        End Set
    End Property


    ''' <summary>
    ''' Paired with StartDate; nothing here checks that it falls after the start.
    ''' </summary>
    Public WriteOnly Property EndDate() As String
        Set(ByVal Value As String)
            _EndDate = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only by case 4, for the roster fetch and the instructor lookup.
    ''' </summary>
    Public WriteOnly Property Instructor() As Integer
        Set(ByVal Value As Integer)
            _nInstructor = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only by cases 7 and 8.
    ''' </summary>
    Public WriteOnly Property Instructors() As Integer()
        Set(ByVal Value As Integer())
            _Instructors = Value
        End Set
    End Property

    ''' <summary>
    ''' StartRoster feeds cases 4, 7 and 8; EndRoster feeds only cases 4 and 8.
    ''' </summary>
    Public WriteOnly Property StartRoster() As String
        Set(ByVal Value As String)
            _StartRoster = Value
        End Set
    End Property

    Public WriteOnly Property EndRoster() As String
        Set(ByVal Value As String)
            _EndRoster = Value
        End Set
    End Property


    ''' <summary>
    ''' Each report opens in the control's default mode; once rendering completes, this handler
    ''' switches the view to print layout so the pages show as they will print.
    ''' </summary>
    Private Sub ReportViewer1_RenderingComplete(ByVal sender As System.Object, ByVal e As Microsoft.Reporting.WinForms.RenderingCompleteEventArgs) Handles ReportViewer1.RenderingComplete
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
    End Sub
End Class
