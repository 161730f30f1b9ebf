<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentScheduler
    Inherits BaseUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator
        Me.lblInstructors = New DevExpress.XtraEditors.LabelControl
        Me.ResourcesComboBoxControl1 = New DevExpress.XtraScheduler.UI.ResourcesComboBoxControl
        Me.btnNewAppointment = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.AppointmentsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmployeesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.DateNavigator1, Me.lblInstructors, Me.ResourcesComboBoxControl1, Me.btnNewAppointment, Me.btnSave, Me.btnExit})
        Me.SplitContainer1.Panel2.Controls.Add(Me.SchedulerControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(898, 515)
        Me.SplitContainer1.SplitterDistance = 240
        Me.DateNavigator1.Location = New System.Drawing.Point(8, 8)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.lblInstructors.Location = New System.Drawing.Point(8, 180)
        Me.lblInstructors.Name = "lblInstructors"
        Me.lblInstructors.Text = "Instructor:"
        Me.ResourcesComboBoxControl1.Location = New System.Drawing.Point(8, 198)
        Me.ResourcesComboBoxControl1.Name = "ResourcesComboBoxControl1"
        Me.ResourcesComboBoxControl1.Size = New System.Drawing.Size(220, 21)
        Me.btnNewAppointment.Location = New System.Drawing.Point(8, 235)
        Me.btnNewAppointment.Name = "btnNewAppointment"
        Me.btnNewAppointment.Size = New System.Drawing.Size(102, 23)
        Me.btnNewAppointment.Text = "&New"
        Me.btnSave.Location = New System.Drawing.Point(8, 264)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(102, 23)
        Me.btnSave.Text = "&Save"
        Me.btnExit.Location = New System.Drawing.Point(8, 293)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(102, 23)
        Me.btnExit.Text = "E&xit"
        Me.SchedulerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerStorage1.Appointments.DataSource = Me.AppointmentsBindingSource
        Me.SchedulerStorage1.Appointments.Mappings.AppointmentId = "UniqueID"
        Me.SchedulerStorage1.Appointments.Mappings.Start = "StartDate"
        Me.SchedulerStorage1.Appointments.Mappings.End = "EndDate"
        Me.SchedulerStorage1.Appointments.Mappings.AllDay = "AllDay"
        Me.SchedulerStorage1.Appointments.Mappings.Subject = "Subject"
        Me.SchedulerStorage1.Appointments.Mappings.Location = "Location"
        Me.SchedulerStorage1.Appointments.Mappings.Description = "Description"
        Me.SchedulerStorage1.Appointments.Mappings.Status = "Status"
        Me.SchedulerStorage1.Appointments.Mappings.Label = "Label"
        Me.SchedulerStorage1.Appointments.Mappings.ResourceId = "ResourceID"
        Me.SchedulerStorage1.Appointments.Mappings.ReminderInfo = "ReminderInfo"
        Me.SchedulerStorage1.Appointments.Mappings.RecurrenceInfo = "RecurrenceInfo"
        Me.SchedulerStorage1.Appointments.Mappings.Type = "Type"
        Me.SchedulerStorage1.Resources.DataSource = Me.EmployeesBindingSource
        Me.SchedulerStorage1.Resources.Mappings.Id = "EmployeeID"
        Me.SchedulerStorage1.Resources.Mappings.Caption = "Name"
        Me.SchedulerControl1.Storage = Me.SchedulerStorage1
        Me.DateNavigator1.SchedulerControl = Me.SchedulerControl1
        Me.ResourcesComboBoxControl1.SchedulerControl = Me.SchedulerControl1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "AppointmentScheduler"
        Me.Size = New System.Drawing.Size(898, 515)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNewAppointment As System.Windows.Forms.Button
    Friend WithEvents lblInstructors As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResourcesComboBoxControl1 As DevExpress.XtraScheduler.UI.ResourcesComboBoxControl

    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents AppointmentsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeesBindingSource As System.Windows.Forms.BindingSource
End Class
