<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CertificateEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCourseID = New System.Windows.Forms.Label()
        Me.lblCertificateTypeID = New System.Windows.Forms.Label()
        Me.lblCertificateNumber = New System.Windows.Forms.Label()
        Me.lblDateIssued = New System.Windows.Forms.Label()
        Me.lblStudentName = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.txtCourseID = New DevExpress.XtraEditors.TextEdit()
        Me.lkuCertificateTypeID = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtCertificateNumber = New DevExpress.XtraEditors.TextEdit()
        Me.dtDateIssued = New DevExpress.XtraEditors.DateEdit()
        Me.txtStudentName = New DevExpress.XtraEditors.TextEdit()
        Me.memoNote = New DevExpress.XtraEditors.MemoExEdit()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCourseID
        '
        Me.lblCourseID.AutoSize = True
        Me.lblCourseID.Location = New System.Drawing.Point(11, 10)
        Me.lblCourseID.Name = "lblCourseID"
        Me.lblCourseID.Text = "Course ID"
        '
        'lblCertificateTypeID
        '
        Me.lblCertificateTypeID.AutoSize = True
        Me.lblCertificateTypeID.Location = New System.Drawing.Point(11, 35)
        Me.lblCertificateTypeID.Name = "lblCertificateTypeID"
        Me.lblCertificateTypeID.Text = "Type"
        '
        'lblCertificateNumber
        '
        Me.lblCertificateNumber.AutoSize = True
        Me.lblCertificateNumber.Location = New System.Drawing.Point(11, 60)
        Me.lblCertificateNumber.Name = "lblCertificateNumber"
        Me.lblCertificateNumber.Text = "Number"
        '
        'lblDateIssued
        '
        Me.lblDateIssued.AutoSize = True
        Me.lblDateIssued.Location = New System.Drawing.Point(11, 85)
        Me.lblDateIssued.Name = "lblDateIssued"
        Me.lblDateIssued.Text = "Date Issued"
        '
        'lblStudentName
        '
        Me.lblStudentName.AutoSize = True
        Me.lblStudentName.Location = New System.Drawing.Point(11, 110)
        Me.lblStudentName.Name = "lblStudentName"
        Me.lblStudentName.Text = "Student"
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Location = New System.Drawing.Point(11, 134)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Text = "Note "
        '
        'txtCourseID
        '
        Me.txtCourseID.Enabled = False
        Me.txtCourseID.Location = New System.Drawing.Point(96, 7)
        Me.txtCourseID.Name = "txtCourseID"
        Me.txtCourseID.Size = New System.Drawing.Size(156, 20)
        Me.txtCourseID.TabIndex = 1
        '
        'lkuCertificateTypeID
        '
        Me.lkuCertificateTypeID.Location = New System.Drawing.Point(96, 32)
        Me.lkuCertificateTypeID.Name = "lkuCertificateTypeID"
        Me.lkuCertificateTypeID.Size = New System.Drawing.Size(157, 20)
        Me.lkuCertificateTypeID.TabIndex = 2
        '
        'txtCertificateNumber
        '
        Me.txtCertificateNumber.Location = New System.Drawing.Point(96, 57)
        Me.txtCertificateNumber.Name = "txtCertificateNumber"
        Me.txtCertificateNumber.Properties.MaxLength = 8
        Me.txtCertificateNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtCertificateNumber.TabIndex = 3
        '
        'dtDateIssued
        '
        Me.dtDateIssued.EditValue = Nothing
        Me.dtDateIssued.Location = New System.Drawing.Point(96, 82)
        Me.dtDateIssued.Name = "dtDateIssued"
        Me.dtDateIssued.Size = New System.Drawing.Size(156, 20)
        Me.dtDateIssued.TabIndex = 4
        '
        'txtStudentName
        '
        Me.txtStudentName.Location = New System.Drawing.Point(96, 107)
        Me.txtStudentName.Name = "txtStudentName"
        Me.txtStudentName.Properties.MaxLength = 30
        Me.txtStudentName.Size = New System.Drawing.Size(167, 20)
        Me.txtStudentName.TabIndex = 5
        '
        'memoNote
        '
        Me.memoNote.Location = New System.Drawing.Point(96, 132)
        Me.memoNote.Name = "memoNote"
        Me.memoNote.Size = New System.Drawing.Size(167, 20)
        Me.memoNote.TabIndex = 6
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(80, 160)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 29)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Image = ImageResources.GetBitmap020()
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1.Location = New System.Drawing.Point(116, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Cancel"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Image = ImageResources.GetBitmap003()
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.OK_Button.Location = New System.Drawing.Point(16, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'CertificateEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 201)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.memoNote)
        Me.Controls.Add(Me.txtStudentName)
        Me.Controls.Add(Me.dtDateIssued)
        Me.Controls.Add(Me.txtCertificateNumber)
        Me.Controls.Add(Me.lkuCertificateTypeID)
        Me.Controls.Add(Me.txtCourseID)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblStudentName)
        Me.Controls.Add(Me.lblDateIssued)
        Me.Controls.Add(Me.lblCertificateNumber)
        Me.Controls.Add(Me.lblCertificateTypeID)
        Me.Controls.Add(Me.lblCourseID)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CertificateEdit"
        Me.Text = "Certificate"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCourseID As System.Windows.Forms.Label
    Friend WithEvents lblCertificateTypeID As System.Windows.Forms.Label
    Friend WithEvents lblCertificateNumber As System.Windows.Forms.Label
    Friend WithEvents lblDateIssued As System.Windows.Forms.Label
    Friend WithEvents lblStudentName As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents txtCourseID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lkuCertificateTypeID As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtCertificateNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtDateIssued As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtStudentName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents memoNote As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
