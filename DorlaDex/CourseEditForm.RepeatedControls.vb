Imports SolroVia.Library

Partial Public NotInheritable Class CourseEditForm
    Inherits BaseUserControl

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Declared WithEvents, like every field here, so any method with a Handles clause naming the
    ''' field is wired to whatever instance the field holds; assigning a new control moves those
    ''' handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _certificatesTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _commentsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _paymentsTab As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' CSLA component that can disable or blank bound controls according to the business object's
    ''' per-property read and write rules; it acts only on controls flagged for it through its
    ''' extender property.
    ''' </summary>
    Friend WithEvents _readWriteAuthorization As Csla.Windows.ReadWriteAuthorization
    ''' <summary>
    ''' CSLA extender that makes a BindingSource re-read its current item after a control writes a
    ''' value, so values changed by business rules during the write appear at once.
    ''' </summary>
    Friend WithEvents _bindingSourceRefresh As Csla.Windows.BindingSourceRefresh
    Friend WithEvents _removeCertificateButton As System.Windows.Forms.Button
    Friend WithEvents _editCertificateButton As System.Windows.Forms.Button
    Friend WithEvents _addCertificateButton As System.Windows.Forms.Button
    Friend WithEvents _commentsMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _removePaymentButton As System.Windows.Forms.Button
    Friend WithEvents _editPaymentButton As System.Windows.Forms.Button
    Friend WithEvents _addPaymentButton As System.Windows.Forms.Button
    Friend WithEvents _lessonsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _totalHoursLabel As System.Windows.Forms.Label
    Friend WithEvents _removeLessonButton As System.Windows.Forms.Button
    Friend WithEvents _editLessonButton As System.Windows.Forms.Button
    Friend WithEvents _addLessonButton As System.Windows.Forms.Button
    ''' <summary>
    ''' The course and each repeated collection get separate BindingSource fields, so each list can
    ''' be repositioned, reset or have edits ended on its own without disturbing the others.
    ''' </summary>
    Friend WithEvents _courseBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _lessonsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _certificatesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _paymentsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents _freeFormCommentsLabel As System.Windows.Forms.Label
    Friend WithEvents _screenLabel As System.Windows.Forms.Label
    Friend WithEvents _closeButton As System.Windows.Forms.Button
    Friend WithEvents _applyButton As System.Windows.Forms.Button
    Friend WithEvents _cancelButton As System.Windows.Forms.Button
    Friend WithEvents _okButton As System.Windows.Forms.Button
    ''' <summary>
    ''' A ListView maps each subitem to a column by position, so the order of the ColumnHeader
    ''' fields in its Columns collection decides which value appears under which heading.
    ''' </summary>
    Friend WithEvents _lessonsListView As SortableListViewLib.SortableListView
    Friend WithEvents _lessonIdColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _instructorColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _fromColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _toColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _totalColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _lessonPaidColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _certificatesListView As SortableListViewLib.SortableListView
    Friend WithEvents _certificateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _courseColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _dateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _typeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _numberColumn As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Sixteen numbered detail columns run from _detailColumn1 to _detailColumn16 and carry no
    ''' meaning in their names; because subitems are positional, inserting, removing or reordering
    ''' any of them shifts every later value one heading over.
    ''' </summary>
    Friend WithEvents _detailColumn1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _detailColumn16 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The payments view follows the same pattern as the lessons and certificates views: its own
    ''' sortable list, three buttons for add, edit and remove, and a separate BindingSource.
    ''' </summary>
    Friend WithEvents _paymentsListView As SortableListViewLib.SortableListView
    Friend WithEvents _paymentColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _employeeColumn As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' With three headers here, a payment row's first value sits under _paymentColumn, the second
    ''' under _employeeColumn and the third under this one; any fourth subitem would have no column
    ''' to show in.
    ''' </summary>
    Friend WithEvents _paymentTypeColumn As System.Windows.Forms.ColumnHeader
#End Region

End Class
