' Declares the main window's controls as Friend WithEvents fields: a menu strip, a tool strip, a
' status strip with date and time labels, a timer, an image list, a tooltip and a panel. It also
' holds two shared path strings. The constructor calls InitializeComponent first, and every
' control field is Nothing until something assigns it. Because the fields are WithEvents, any
' Handles clause that names one attaches when the field is assigned. Dispose releases the
' component container first and then the base form.
Imports DevExpress.XtraEditors
Imports SolroVia.Library
Imports Infralution.Licensing
Imports DevExpress.Utils
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls. WithEvents means assigning a
    ''' new control to a field detaches handlers from the old control and attaches them to the new
    ''' one.
    ''' </summary>
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' Timer1 and ImageList1 are not visual controls, so Dispose can only release them if they were
    ''' added to _components.
    ''' </summary>
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReporToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoginToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitProgramToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StudentListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CourseListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EmployeeListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrafficSchoolListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DocumentationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReportBugToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutThisProgramToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrafficSchoolToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents RosterReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents SelectStudentToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents SearchToolStripDropDownButton As ToolStripDropDownButton
    Friend WithEvents StudentsSearchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CoursesToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    ''' <summary>
    ''' Several names below do not match their declared types. StatisticsToolStripDropDownButton is
    ''' a ToolStripLabel, ToolStripButton3 and ToolStripLabel2 are separators, and
    ''' DocumentsToolStripDropDownButton is a menu item. Go by the declared type when writing code
    ''' against them, because a label raises no drop-down events.
    ''' </summary>
    Friend WithEvents StatisticsToolStripDropDownButton As ToolStripLabel
    Friend WithEvents ToolStripButton3 As ToolStripSeparator
    Friend WithEvents LoginToolStripLabel As ToolStripLabel
    Friend WithEvents LoginToolStripButton As ToolStripButton
    Friend WithEvents ToolStripLabel2 As ToolStripSeparator
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents DMVAppointmentsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DatabaseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackupDatabaseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RestoreDatabaseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DocumentsToolStripDropDownButton As ToolStripMenuItem
    Friend WithEvents StudentsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SimultaneousToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DriversIDToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StudentLicenseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnrollmentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DMVAppointmentsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents PerDateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LessonsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PerDateToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents VoidCertificatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VoidCertificatesToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AppointmentSchedulerButton As ToolStripButton
    Friend WithEvents VoidByDateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UsersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditUsersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StudentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CourseToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents EmployeeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewStudentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditStudentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteStudentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewCourseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditCourseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteCourseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EmployeeNewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EmployeeEditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteEmployeeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrafficSchoolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewTrafficSchoolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditTrafficSchoolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteTrafficSchoolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DmvAppointmentToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents NewDMVAppointmentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditDMVAppointmentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteDMVAppointmentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VoidCertificateToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents NewVoidCertificateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditVoidCertificateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteVoidCertificateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SelectStudentToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents SelectStudentToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents BlankDmvAppointmentMenuItem As ToolStripMenuItem
    Friend WithEvents WordReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReportViewerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CompanyInformationToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Despite its name, ToolStripSeparator is a status label. It sits in the status strip next to
    ''' the date and time labels, so treat it as text rather than as a separator.
    ''' </summary>
    Friend WithEvents ToolStripSeparator As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusDate As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusTime As ToolStripStatusLabel
    Friend WithEvents CourseTypesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CertificateTypesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditCourseTypesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditCertificateTypesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PaymentsReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PaymentsPerDateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AppointmentsReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PerDayToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PerWeekToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LessonTypesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditLessonTypesToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Shared fields are set once, before MainForm is first used, and every form instance reads the
    ''' same value. This value is the folder of the running executable.
    ''' </summary>
    Private Shared _startupFolder As String = Application.StartupPath
    ''' <summary>
    ''' Despite the word "Folder", this holds a full file path: the fixed XML file name is joined to
    ''' the machine-wide application data folder with a backslash. For example, if GetFolderPath
    ''' returns C:\ProgramData, the field holds C:\ProgramData\ followed by the XML file name. The
    ''' path is built when the type initializes, even if the file does not exist yet.
    ''' </summary>
    Private Shared _commonDataFolder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\DrivingSchoolCommander.xml"

    ''' <summary>
    ''' Only code placed after InitializeComponent can safely use the control fields, since before
    ''' that call they are still Nothing.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The debugger steps over this method under Just My Code. Dispose(True) comes from an explicit
    ''' Dispose call, and Dispose(False) comes from finalization, when other managed objects may
    ''' already be gone.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on the explicit path and only if the container was created.
        ' With False, or with a Nothing container, this step is skipped and no
        ' NullReferenceException is thrown.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs in every case so the form can free its window handle and its child
        ' controls. Skipping it would leak those resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
