' Holds references to the form's controls: a main menu with file, lists, reports, tools, window
' and help entries, a tool strip with drop-downs, labels and buttons, a status bar, a content
' panel, a tooltip, an image list and a timer. Every field is declared WithEvents, so methods of
' this class can bind to their events with Handles clauses. Assigning a different object to a
' field moves those bindings to the new object. The fields hold Nothing until something assigns
' them, so event wiring and any use of a control only take effect after that assignment.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "control variables & functionality"

    ''' <summary>
    ''' Friend makes each field reachable from any code in the same assembly, not only from this
    ''' form, and renaming a field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can update controls such
    ''' as the status and toolbar labels directly without Invoke.
    ''' </summary>
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' An ImageList hands out images by index or key, so reordering its images changes what any
    ''' control that refers to them by index displays.
    ''' </summary>
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoginMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitProgramMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StudentListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CourseListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrafficSchoolListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartupFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DmvWebSiteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This is a separate object from TrafficSchoolListMenuItem, so clicking it runs only handlers
    ''' bound to this field, and each entry needs its own Handles clause or a shared one.
    ''' </summary>
    Friend WithEvents TrafficSchoolSecondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolsDropDown As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AddStudentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GovernmentRecordsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateCourseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewDropDown As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents OpenStudentMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CoursesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecentSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatisticsLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolbarSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UserLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents LogoutButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitProgramButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents DmvAppointmentListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatabaseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupDatabaseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreDatabaseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertificateReportsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DriverEducationCertificatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtwCertificatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StudentLicenseCertificatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdTrainingCertificatesMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Likewise distinct from DmvAppointmentListMenuItem, so a handler bound to only one of the two
    ''' does not run for the other.
    ''' </summary>
    Friend WithEvents DmvAppointmentsMenuItemTwo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtraMenuItem As System.Windows.Forms.ToolStripMenuItem

#End Region

End Class
