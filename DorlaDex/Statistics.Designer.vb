<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Statistics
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.StatisticsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblNewStudents = New System.Windows.Forms.Label
        Me.lblLessonToday = New System.Windows.Forms.Label
        Me.lblTotalPayment = New System.Windows.Forms.Label
        CType(Me.StatisticsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "새로 등록한 학생수"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "오늘 수업한 학생수"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "오늘 측정된 매출금"
        '
        'StatisticsBindingSource
        '
        Me.StatisticsBindingSource.DataSource = GetType(SolroVia.Library.Statistics)
        '
        'lblNewStudents
        '
        Me.lblNewStudents.BackColor = System.Drawing.Color.White
        Me.lblNewStudents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNewStudents.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StatisticsBindingSource, "TodayStudents", True))
        Me.lblNewStudents.Location = New System.Drawing.Point(144, 4)
        Me.lblNewStudents.Name = "lblNewStudents"
        Me.lblNewStudents.Size = New System.Drawing.Size(102, 20)
        Me.lblNewStudents.TabIndex = 9
        Me.lblNewStudents.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLessonToday
        '
        Me.lblLessonToday.BackColor = System.Drawing.Color.White
        Me.lblLessonToday.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLessonToday.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StatisticsBindingSource, "TodayLessons", True))
        Me.lblLessonToday.Location = New System.Drawing.Point(144, 25)
        Me.lblLessonToday.Name = "lblLessonToday"
        Me.lblLessonToday.Size = New System.Drawing.Size(102, 20)
        Me.lblLessonToday.TabIndex = 10
        Me.lblLessonToday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalPayment
        '
        Me.lblTotalPayment.BackColor = System.Drawing.Color.White
        Me.lblTotalPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalPayment.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.StatisticsBindingSource, "TodayPayments", True))
        Me.lblTotalPayment.Location = New System.Drawing.Point(144, 46)
        Me.lblTotalPayment.Name = "lblTotalPayment"
        Me.lblTotalPayment.Size = New System.Drawing.Size(102, 20)
        Me.lblTotalPayment.TabIndex = 11
        Me.lblTotalPayment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Statistics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(268, 78)
        Me.Controls.Add(Me.lblTotalPayment)
        Me.Controls.Add(Me.lblLessonToday)
        Me.Controls.Add(Me.lblNewStudents)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Statistics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "오늘의 통계"
        CType(Me.StatisticsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents StatisticsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblNewStudents As System.Windows.Forms.Label
    Friend WithEvents lblLessonToday As System.Windows.Forms.Label
    Friend WithEvents lblTotalPayment As System.Windows.Forms.Label
End Class
