' Stand-in for the CSLA .NET framework, written from this project's callers: bindable collections.

Namespace Csla.Core

  ''' <summary>A binding list that refuses changes while IsReadOnly is True.</summary>
  <Serializable()> _
  Public MustInherit Class ReadOnlyBindingList(Of C)
    Inherits BindingList(Of C)

    Private mIsReadOnly As Boolean = True

    Protected Sub New()
      AllowEdit = False
      AllowNew = False
      AllowRemove = False
    End Sub

    Protected Property IsReadOnly() As Boolean
      Get
        Return mIsReadOnly
      End Get
      Set(ByVal value As Boolean)
        mIsReadOnly = value
      End Set
    End Property

    Private Sub CheckReadOnly()
      If mIsReadOnly Then Throw New NotSupportedException("The list is read-only")
    End Sub

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As C)
      CheckReadOnly()
      MyBase.InsertItem(index, item)
    End Sub

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
      CheckReadOnly()
      MyBase.RemoveItem(index)
    End Sub

    Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As C)
      CheckReadOnly()
      MyBase.SetItem(index, item)
    End Sub

    Protected Overrides Sub ClearItems()
      CheckReadOnly()
      MyBase.ClearItems()
    End Sub

  End Class

End Namespace

Namespace Csla

  <Serializable()> _
  Public MustInherit Class ReadOnlyListBase(Of T As ReadOnlyListBase(Of T, C), C)
    Inherits Core.ReadOnlyBindingList(Of C)
  End Class

  <Serializable()> _
  Public MustInherit Class NameValueListBase(Of K, V)
    Inherits Core.ReadOnlyBindingList(Of NameValueListBase(Of K, V).NameValuePair)

    Public Function Value(ByVal key As K) As V
      For Each item As NameValuePair In Me
        If item.Key.Equals(key) Then Return item.Value
      Next
      Return Nothing
    End Function

    Public Function Key(ByVal value As V) As K
      For Each item As NameValuePair In Me
        If item.Value.Equals(value) Then Return item.Key
      Next
      Return Nothing
    End Function

    <Serializable()> _
    Public Class NameValuePair
      Private mKey As K
      Private mValue As V

      Public Sub New(ByVal key As K, ByVal value As V)
        mKey = key
        mValue = value
      End Sub

      Public ReadOnly Property Key() As K
        Get
          Return mKey
        End Get
      End Property

      Public ReadOnly Property Value() As V
        Get
          Return mValue
        End Get
      End Property

      Public Overrides Function ToString() As String
        Return mValue.ToString()
      End Function
    End Class

    <Serializable()> _
    Public Class Criteria
      ''' <summary>
      ''' Unlike CSLA's Criteria, this one stores the collection type but exposes no CollectionType
      ''' property, so a DataPortal_Fetch can't read it back.
      ''' </summary>
      Private mCollectionType As Type

      Public Sub New(ByVal collectionType As Type)
        mCollectionType = collectionType
      End Sub

    End Class

  End Class

  ''' <summary>Editable list: removed children go to DeletedList, saving runs DataPortal_Update.</summary>
  <Serializable()> _
  Public MustInherit Class BusinessListBase(Of T As BusinessListBase(Of T, C), C As Core.BusinessBase)
    Inherits BindingList(Of C)
    Implements ICloneable

    Private mDeletedList As New List(Of C)
    Private mIsChild As Boolean

    Protected ReadOnly Property DeletedList() As List(Of C)
      Get
        Return mDeletedList
      End Get
    End Property

    Public ReadOnly Property IsChild() As Boolean
      Get
        Return mIsChild
      End Get
    End Property

    Protected Sub MarkAsChild()
      mIsChild = True
    End Sub

    Public Overridable ReadOnly Property IsDirty() As Boolean
      Get
        Return mDeletedList.Count > 0 OrElse Me.Any(Function(child) child.IsDirty)
      End Get
    End Property

    Public Overridable ReadOnly Property IsValid() As Boolean
      Get
        Return Me.All(Function(child) child.IsValid)
      End Get
    End Property

    Public Overridable ReadOnly Property IsSavable() As Boolean
      Get
        Return IsDirty AndAlso IsValid
      End Get
    End Property

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
      Dim child As C = Me(index)
      child.MarkDeleted()
      mDeletedList.Add(child)
      MyBase.RemoveItem(index)
    End Sub

    ''' <summary>
    ''' Unlike CSLA's Save, this one never refuses a list whose edit is still open, since the stub
    ''' keeps no edit level.
    ''' </summary>
    Public Overridable Function Save() As T
      If IsChild Then Throw New NotSupportedException("Can not directly save a child list")
      If Not IsValid Then Throw New Validation.ValidationException("Object is not valid and can not be saved")
      If Not IsDirty Then Return DirectCast(Me, T)
      Return DirectCast(DataPortal.Update(Me), T)
    End Function

    Protected Overridable Sub DataPortal_Update()
      Throw New NotSupportedException("DataPortal_Update is not implemented")
    End Sub

    Public Overridable Function Clone() As T
      Return DirectCast(Core.DeepClone(Me), T)
    End Function

    Private Function CloneObject() As Object Implements ICloneable.Clone
      Return Clone()
    End Function

  End Class

  ''' <summary>A sorted copy of a list that binds like the original.</summary>
  Public Class SortedBindingList(Of T)
    Inherits BindingList(Of T)

    Private mSortProperty As PropertyDescriptor
    Private mDirection As ListSortDirection

    ''' <summary>
    ''' The items are copied into a new list, unlike CSLA's SortedBindingList, which is a live
    ''' sorted view: adding, removing or replacing items here or in the source doesn't reach the
    ''' other list, and a source change doesn't re-sort.
    ''' </summary>
    Public Sub New(ByVal list As IList(Of T))
      MyBase.New(New List(Of T)(list))
    End Sub

    Public Sub ApplySort(ByVal propertyName As String, ByVal direction As ListSortDirection)
      ApplySortCore(TypeDescriptor.GetProperties(GetType(T)).Find(propertyName, False), direction)
    End Sub

    Protected Overrides Sub ApplySortCore(ByVal prop As PropertyDescriptor, ByVal direction As ListSortDirection)
      mSortProperty = prop
      mDirection = direction
      Dim sign As Integer = If(direction = ListSortDirection.Descending, -1, 1)
      DirectCast(Items, List(Of T)).Sort(Function(a, b) sign * System.Collections.Comparer.Default.Compare(prop.GetValue(a), prop.GetValue(b)))
      ResetBindings()
    End Sub

    ''' <summary>
    ''' RemoveSortCore isn't overridden, so RemoveSort falls to BindingList's and throws
    ''' NotSupportedException, where CSLA's restores the source order.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportsSortingCore() As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides ReadOnly Property IsSortedCore() As Boolean
      Get
        Return mSortProperty IsNot Nothing
      End Get
    End Property

    Protected Overrides ReadOnly Property SortPropertyCore() As PropertyDescriptor
      Get
        Return mSortProperty
      End Get
    End Property

    Protected Overrides ReadOnly Property SortDirectionCore() As ListSortDirection
      Get
        Return mDirection
      End Get
    End Property

  End Class

End Namespace
