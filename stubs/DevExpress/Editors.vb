' Stand-in for the DevExpress XtraEditors controls, written from this program's callers: WinForms controls whose
' EditValue raises EditValueChanged, so that data binding writes back. Masks, formats and buttons are stored, not enforced.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Class EditorButton
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The kind is ignored and no Kind is kept, so every button is alike. The DevExpress
        ''' constructor gives the button the kind passed in.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        Simple
        RegEx
        Numeric
        Regular
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
        Public Property SaveLiteral As Boolean
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property ShowPlaceHolders As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Class DXErrorProvider
        Inherits ErrorProvider
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>An editor's settings; those WinForms has act on the owning control.</summary>
    Public Class RepositoryItem
        Implements ISupportInitialize
        Protected ReadOnly Owner As Control
        Private mVista As RepositoryItem
        Public ReadOnly Property Mask As New MaskProperties
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property PopupStartSize As Size

        Friend Sub New(owner As Control)
            Me.Owner = owner
            Appearance = New AppearanceObject(owner)
        End Sub

        Public ReadOnly Property VistaTimeProperties As RepositoryItem
            Get
                ' The time settings are a second RepositoryItem over the same owner, so their
                ' ReadOnly, MaxLength or Appearance change the DateEdit's own text box. In
                ' DevExpress they configure only the time editor in the drop-down.
                If mVista Is Nothing Then mVista = New RepositoryItem(Owner)
                Return mVista
            End Get
        End Property

        ''' <summary>
        ''' MaxLength, ReadOnly and PasswordChar cast the owner to TextBox, so on a ComboBoxEdit,
        ''' LookUpEdit or CheckEdit they throw InvalidCastException. DevExpress offers ReadOnly on
        ''' every editor's settings, and MaxLength on the combo box settings too.
        ''' </summary>
        Public Property MaxLength As Integer
            Get
                Return DirectCast(Owner, TextBox).MaxLength
            End Get
            Set(value As Integer)
                DirectCast(Owner, TextBox).MaxLength = value
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return DirectCast(Owner, TextBox).ReadOnly
            End Get
            Set(value As Boolean)
                DirectCast(Owner, TextBox).ReadOnly = value
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return DirectCast(Owner, TextBox).PasswordChar
            End Get
            Set(value As Char)
                DirectCast(Owner, TextBox).PasswordChar = value
            End Set
        End Property

        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(value As String)
                Owner.Text = value
            End Set
        End Property

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return DirectCast(Owner, ComboBox).Items
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItem
        Private mDataSource As Object
        Private mDisplayMember, mValueMember As String
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default

        Friend Sub New(owner As LookUpEdit)
            MyBase.New(owner)
        End Sub

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                DirectCast(Owner, LookUpEdit).LoadRows()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return mDisplayMember
            End Get
            Set(value As String)
                mDisplayMember = value
                DirectCast(Owner, LookUpEdit).LoadRows()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return mValueMember
            End Get
            Set(value As String)
                mValueMember = value
                DirectCast(Owner, LookUpEdit).LoadRows()
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Friend Module EnterKey
        ''' <summary>EnterMoveNextControl: Enter moves the focus on as Tab does.</summary>
        Sub MoveOnEnter(c As Control, e As KeyEventArgs)
            If e.KeyCode <> Keys.Enter Then Return
            e.SuppressKeyPress = True
            CType(c.GetContainerControl(), Control).SelectNextControl(c, True, True, True, True)
        End Sub
    End Module

    ''' <summary>A text box; EditValue is the value set from code, or the typed text.</summary>
    Public Class TextEdit
        Inherits TextBox
        Private mValue As Object
        Private mTyped, mSetting As Boolean
        Public Event EditValueChanged As EventHandler
        Public Property EnterMoveNextControl As Boolean
        Public ReadOnly Property Properties As RepositoryItem

        Public Sub New()
            Properties = New RepositoryItem(Me)
            AddHandler DataBindings.CollectionChanged, AddressOf BindingAdded
        End Sub

        ''' <summary>Mono writes an EditValue binding back on every validation and cannot turn Nothing into a String
        ''' member, which keeps the focus in the editor; such members get the shown text instead.</summary>
        Private Sub BindingAdded(sender As Object, e As CollectionChangeEventArgs)
            Dim b = TryCast(e.Element, Binding)
            If e.Action = CollectionChangeAction.Add AndAlso b IsNot Nothing AndAlso String.Equals(b.PropertyName, "EditValue", StringComparison.OrdinalIgnoreCase) Then AddHandler b.Parse, AddressOf ParseToString
        End Sub

        Private Sub ParseToString(sender As Object, e As ConvertEventArgs)
            If e.DesiredType Is GetType(String) Then e.Value = Display(ToValue(If(IsDBNull(e.Value), Nothing, e.Value)))
        End Sub

        Public Property EditValue As Object
            Get
                If mTyped Then mValue = Parse(Text, mValue) : mTyped = False
                Return mValue
            End Get
            Set(value As Object)
                value = ToValue(value)
                Dim changed = mTyped OrElse Not Equals(value, mValue)
                mValue = value
                mTyped = False
                mSetting = True
                Text = Display(value)
                mSetting = False
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overridable Function ToValue(value As Object) As Object
            Return value
        End Function

        Protected Overridable Function Parse(text As String, old As Object) As Object
            Return text
        End Function

        Protected Overridable Function Display(value As Object) As String
            Return Convert.ToString(value)
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not mSetting Then mTyped = True : RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If EnterMoveNextControl Then MoveOnEnter(Me, e)
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub
    End Class

    Public Class MemoExEdit
        Inherits TextEdit
    End Class

    ''' <summary>A text box holding a date: EditValue is a Date, or Nothing when empty or unreadable. Strings are parsed.
    ''' Date.MinValue is the empty date (NullDate) and shows as empty.</summary>
    Public Class DateEdit
        Inherits TextEdit

        Protected Overrides Function ToValue(value As Object) As Object
            Dim d As Date
            If TypeOf value Is Date Then Return value
            Return If(Date.TryParse(Convert.ToString(value), d), CObj(d), Nothing)
        End Function

        ''' <summary>Typing the date keeps the time of day of the value it replaces.</summary>
        Protected Overrides Function Parse(text As String, old As Object) As Object
            Dim d = ToValue(text)
            If d Is Nothing OrElse Not TypeOf old Is Date Then Return d
            Return Join(CDate(old), CDate(d))
        End Function

        Protected Overridable Function Join(old As Date, typed As Date) As Date
            Return typed.Date + old.TimeOfDay
        End Function

        Protected Overridable ReadOnly Property Pattern As String
            Get
                Return "d"
            End Get
        End Property

        Protected Overrides Function Display(value As Object) As String
            Return If(value Is Nothing OrElse CDate(value) = Date.MinValue, "", CDate(value).ToString(Pattern))
        End Function
    End Class

    ''' <summary>A DateEdit showing the time of day; typing the time keeps the date of the value it replaces.</summary>
    Public Class TimeEdit
        Inherits DateEdit

        Protected Overrides Function Join(old As Date, typed As Date) As Date
            Return old.Date + typed.TimeOfDay
        End Function

        Protected Overrides ReadOnly Property Pattern As String
            Get
                Return If(Properties.EditFormat.FormatString <> "", Properties.EditFormat.FormatString, "t")
            End Get
        End Property
    End Class

    ''' <summary>A drop-down list of the DataSource rows' DisplayMember; EditValue is the chosen row's ValueMember.
    ''' A value that matches no row is kept but selects nothing and raises no EditValueChanged.</summary>
    Public Class LookUpEdit
        Inherits ComboBox
        Private ReadOnly mRows As New List(Of Object)
        Private mValue As Object
        Private mSetting As Boolean
        Public Event EditValueChanged As EventHandler
        Public Property EnterMoveNextControl As Boolean
        Public ReadOnly Property Properties As RepositoryItemLookUpEdit

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Properties = New RepositoryItemLookUpEdit(Me)
        End Sub

        Public Property EditValue As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                Dim changed = Not Equals(value, mValue)
                Dim i = mRows.FindIndex(Function(r) Equals(DataRows.Value(r, Properties.ValueMember), value))
                mValue = value
                mSetting = True
                SelectedIndex = i
                mSetting = False
                If changed AndAlso i >= 0 Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Setting the text chooses the row that shows it.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim i = FindStringExact(value)
                If i >= 0 Then SelectedIndex = i
            End Set
        End Property

        Friend Sub LoadRows()
            mSetting = True
            Items.Clear()
            mRows.Clear()
            For Each row In DataRows.Rows(Properties.DataSource)
                mRows.Add(row)
                Items.Add(Convert.ToString(DataRows.Value(row, Properties.DisplayMember)))
            Next
            mSetting = False
            EditValue = mValue
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            If Not mSetting AndAlso SelectedIndex >= 0 Then
                mValue = DataRows.Value(mRows(SelectedIndex), Properties.ValueMember)
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End If
            MyBase.OnSelectedIndexChanged(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If EnterMoveNextControl Then MoveOnEnter(Me, e)
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ''' <summary>A drop-down list of strings; EditValue is the chosen string.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Public Event EditValueChanged As EventHandler
        Public ReadOnly Property Properties As RepositoryItem

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Properties = New RepositoryItem(Me)
        End Sub

        Public Property EditValue As Object
            Get
                Return SelectedItem
            End Get
            Set(value As Object)
                ' A value not in Items selects nothing, so EditValue then reads back Nothing. The
                ' DevExpress ComboBoxEdit keeps and shows a value outside its list and lets the
                ' user type one, which the DropDownList style set here forbids.
                SelectedIndex = Items.IndexOf(value)
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            MyBase.OnSelectedIndexChanged(e)
        End Sub
    End Class

    ''' <summary>A check box; EditValue is Checked.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Public Event EditValueChanged As EventHandler
        Public ReadOnly Property Properties As RepositoryItem

        Public Sub New()
            Properties = New RepositoryItem(Me)
        End Sub

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = Not (value Is Nothing OrElse IsDBNull(value)) AndAlso CBool(value)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As AppearanceObject

        Public Sub New()
            Appearance = New AppearanceObject(Me)
        End Sub
    End Class

End Namespace
