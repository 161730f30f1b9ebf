' Stand-in for the CSLA .NET framework, written from this project's callers: business object bases.

Namespace Csla.Core

  Friend Module Helpers
    ' Name of the property whose getter or setter called the caller of this function.
    <MethodImpl(MethodImplOptions.NoInlining)> _
    Friend Function CallerProperty() As String
      Dim name As String = New StackFrame(2).GetMethod().Name
      If name.StartsWith("get_") OrElse name.StartsWith("set_") Then name = name.Substring(4)
      Return name
    End Function

    Friend Function Serialize(ByVal obj As Object) As Byte()
      Using ms As New IO.MemoryStream
        Dim bf As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        bf.Serialize(ms, obj)
        Return ms.ToArray()
      End Using
    End Function

    Friend Function Deserialize(ByVal data() As Byte) As Object
      Using ms As New IO.MemoryStream(data)
        Return New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Deserialize(ms)
      End Using
    End Function

    Friend Function DeepClone(ByVal obj As Object) As Object
      Return Deserialize(Serialize(obj))
    End Function
  End Module

  ''' <summary>State, rules, undo and change notification of an editable object.</summary>
  <Serializable()> _
  Public MustInherit Class BusinessBase
    Implements IEditableObject, INotifyPropertyChanged

    Private mIsNew As Boolean = True
    Private mIsDirty As Boolean = True
    Private mIsDeleted As Boolean
    Private mIsChild As Boolean
    Private mValidationRules As Validation.ValidationRules
    Private mStates As New Stack(Of Byte())
    Private mBindingEdit As Boolean
    ''' <summary>
    ''' Every handler is dropped when the object is serialized, so a Clone comes back with no
    ''' PropertyChanged listeners in this stub; CSLA itself keeps the handlers whose targets are
    ''' serializable and drops only the others.
    ''' </summary>
    <NonSerialized()> Private mPropertyChanged As PropertyChangedEventHandler

    Protected Sub New()
      Dim rules As Validation.ValidationRules = ValidationRules
      AddAuthorizationRules()
    End Sub

    ' Rules are registered on first use, again after deserialization (the delegates are not serialized).
    Protected ReadOnly Property ValidationRules() As Validation.ValidationRules
      Get
        If mValidationRules Is Nothing Then mValidationRules = New Validation.ValidationRules
        If mValidationRules.Target Is Nothing Then
          mValidationRules.SetTarget(Me)
          AddBusinessRules()
          AddInstanceBusinessRules()
        End If
        Return mValidationRules
      End Get
    End Property

    Protected Overridable Sub AddBusinessRules()
    End Sub

    Protected Overridable Sub AddInstanceBusinessRules()
    End Sub

    Protected Overridable Sub AddAuthorizationRules()
    End Sub

    Protected Overridable Function GetIdValue() As Object
      Return Nothing
    End Function

    Public Overrides Function ToString() As String
      Dim id As Object = GetIdValue()
      If id Is Nothing Then Return MyBase.ToString()
      Return id.ToString()
    End Function

    Protected Overridable Sub DataPortal_Create()
      ValidationRules.CheckRules()
    End Sub

    Protected Overridable Sub DataPortal_Insert()
      Throw New NotSupportedException("DataPortal_Insert is not implemented")
    End Sub

    Protected Overridable Sub DataPortal_Update()
      Throw New NotSupportedException("DataPortal_Update is not implemented")
    End Sub

    Protected Overridable Sub DataPortal_DeleteSelf()
      Throw New NotSupportedException("DataPortal_DeleteSelf is not implemented")
    End Sub

#Region " State "

    Public ReadOnly Property IsNew() As Boolean
      Get
        Return mIsNew
      End Get
    End Property

    Public ReadOnly Property IsDeleted() As Boolean
      Get
        Return mIsDeleted
      End Get
    End Property

    Public ReadOnly Property IsChild() As Boolean
      Get
        Return mIsChild
      End Get
    End Property

    Public Overridable ReadOnly Property IsDirty() As Boolean
      Get
        Return mIsDirty
      End Get
    End Property

    Public Overridable ReadOnly Property IsValid() As Boolean
      Get
        Return ValidationRules.IsValid
      End Get
    End Property

    Public Overridable ReadOnly Property IsSavable() As Boolean
      Get
        Return IsDirty AndAlso IsValid
      End Get
    End Property

    Protected ReadOnly Property EditLevel() As Integer
      Get
        Return mStates.Count
      End Get
    End Property

    Protected Friend Sub MarkNew()
      mIsNew = True
      mIsDeleted = False
      MarkDirty()
    End Sub

    Protected Friend Sub MarkOld()
      mIsNew = False
      MarkClean()
    End Sub

    Protected Sub MarkAsChild()
      mIsChild = True
    End Sub

    Protected Friend Sub MarkDeleted()
      mIsDeleted = True
      MarkDirty()
    End Sub

    Protected Sub MarkDirty()
      mIsDirty = True
      OnPropertyChanged("")
    End Sub

    Protected Sub MarkClean()
      mIsDirty = False
      OnPropertyChanged("")
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Protected Sub PropertyHasChanged()
      PropertyHasChanged(CallerProperty())
    End Sub

    Protected Overridable Sub PropertyHasChanged(ByVal propertyName As String)
      ValidationRules.CheckRules(propertyName)
      mIsDirty = True
      OnPropertyChanged(propertyName)
    End Sub

#End Region

#Region " Authorization (no rule is ever added, so every property may be read and written) "

    Public Overridable Function CanReadProperty(ByVal propertyName As String) As Boolean
      ' Fixed at True in this stub, whereas CSLA answers from the object's authorization rules and
      ' the current user's roles, so the throwOnFalse overloads can throw there but never do here.
      Return True
    End Function

    Public Function CanReadProperty(ByVal propertyName As String, ByVal throwOnFalse As Boolean) As Boolean
      Dim result As Boolean = CanReadProperty(propertyName)
      If throwOnFalse AndAlso Not result Then Throw New System.Security.SecurityException("Property get not allowed: " & propertyName)
      Return result
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Function CanReadProperty(ByVal throwOnFalse As Boolean) As Boolean
      Return CanReadProperty(CallerProperty(), throwOnFalse)
    End Function

    Public Overridable Function CanWriteProperty(ByVal propertyName As String) As Boolean
      ' Fixed at True here as well, whereas CSLA checks the write roles registered in the
      ' authorization rules against the current user.
      Return True
    End Function

    Public Function CanWriteProperty(ByVal propertyName As String, ByVal throwOnFalse As Boolean) As Boolean
      Dim result As Boolean = CanWriteProperty(propertyName)
      If throwOnFalse AndAlso Not result Then Throw New System.Security.SecurityException("Property set not allowed: " & propertyName)
      Return result
    End Function

#End Region

#Region " Undo "

    ' Every serializable field of the object (base state, broken rules and child objects included).
    Private Function UndoableFields() As List(Of FieldInfo)
      Dim list As New List(Of FieldInfo)
      Dim t As Type = Me.GetType()
      Do Until t Is GetType(Object)
        For Each f As FieldInfo In t.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
          If Not f.IsNotSerialized AndAlso Not (t Is GetType(BusinessBase) AndAlso _
            (f.Name = "mStates" OrElse f.Name = "mBindingEdit" OrElse f.Name = "mIsChild")) Then list.Add(f)
        Next
        t = t.BaseType
      Loop
      Return list
    End Function

    Public Sub BeginEdit()
      mBindingEdit = True
      mStates.Push(Serialize(UndoableFields().Select(Function(f) f.GetValue(Me)).ToArray()))
    End Sub

    Public Sub CancelEdit()
      mBindingEdit = False
      If mStates.Count = 0 Then Return
      If mStates.Peek().SequenceEqual(Serialize(UndoableFields().Select(Function(f) f.GetValue(Me)).ToArray())) Then mStates.Pop() : Return
      Dim values() As Object = DirectCast(Deserialize(mStates.Pop()), Object())
      Dim fields As List(Of FieldInfo) = UndoableFields()
      For i As Integer = 0 To fields.Count - 1
        fields(i).SetValue(Me, values(i))
      Next
      OnPropertyChanged("")
    End Sub

    Public Sub ApplyEdit()
      mBindingEdit = False
      If mStates.Count > 0 Then mStates.Pop()
    End Sub

    Private Sub IEditableObject_BeginEdit() Implements IEditableObject.BeginEdit
      If Not mBindingEdit Then BeginEdit()
    End Sub

    Private Sub IEditableObject_CancelEdit() Implements IEditableObject.CancelEdit
      If mBindingEdit Then CancelEdit()
    End Sub

    Private Sub IEditableObject_EndEdit() Implements IEditableObject.EndEdit
      If mBindingEdit Then ApplyEdit()
    End Sub

#End Region

    Public Custom Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
      AddHandler(ByVal value As PropertyChangedEventHandler)
        mPropertyChanged = DirectCast([Delegate].Combine(mPropertyChanged, value), PropertyChangedEventHandler)
      End AddHandler
      RemoveHandler(ByVal value As PropertyChangedEventHandler)
        mPropertyChanged = DirectCast([Delegate].Remove(mPropertyChanged, value), PropertyChangedEventHandler)
      End RemoveHandler
      RaiseEvent(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
        If mPropertyChanged IsNot Nothing Then mPropertyChanged(sender, e)
      End RaiseEvent
    End Event

    Protected Overridable Sub OnPropertyChanged(ByVal propertyName As String)
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

  End Class

End Namespace

Namespace Csla

  <Serializable()> _
  Public MustInherit Class BusinessBase(Of T As BusinessBase(Of T))
    Inherits Core.BusinessBase
    Implements ICloneable

    ' Saves through the data portal and returns the saved object (this same instance).
    Public Overridable Function Save() As T
      If IsChild Then Throw New NotSupportedException("Can not directly save a child object")
      If EditLevel > 0 Then Throw New Validation.ValidationException("Object is still being edited and can not be saved")
      If Not IsValid AndAlso Not IsDeleted Then Throw New Validation.ValidationException("Object is not valid and can not be saved")
      If Not IsDirty Then Return DirectCast(Me, T)
      Return DirectCast(DataPortal.Update(Me), T)
    End Function

    Public Overridable Function Clone() As T
      Return DirectCast(Core.DeepClone(Me), T)
    End Function

    Private Function CloneObject() As Object Implements ICloneable.Clone
      Return Clone()
    End Function

  End Class

  <Serializable()> _
  Public MustInherit Class ReadOnlyBase(Of T As ReadOnlyBase(Of T))

    Protected Sub New()
      AddAuthorizationRules()
    End Sub

    Protected Overridable Sub AddAuthorizationRules()
    End Sub

    Protected Overridable Function GetIdValue() As Object
      Return Nothing
    End Function

    Public Overrides Function ToString() As String
      Dim id As Object = GetIdValue()
      If id Is Nothing Then Return MyBase.ToString()
      Return id.ToString()
    End Function

    Public Overridable Function CanReadProperty(ByVal propertyName As String) As Boolean
      ' Fixed at True in this stub; CSLA's ReadOnlyBase consults its authorization rules for the
      ' current user, so reads can be refused there.
      Return True
    End Function

    Public Function CanReadProperty(ByVal propertyName As String, ByVal throwOnFalse As Boolean) As Boolean
      Dim result As Boolean = CanReadProperty(propertyName)
      If throwOnFalse AndAlso Not result Then Throw New System.Security.SecurityException("Property get not allowed: " & propertyName)
      Return result
    End Function

    <MethodImpl(MethodImplOptions.NoInlining)> _
    Public Function CanReadProperty(ByVal throwOnFalse As Boolean) As Boolean
      Return CanReadProperty(Core.CallerProperty(), throwOnFalse)
    End Function

  End Class

  <Serializable()> _
  Public MustInherit Class CommandBase

    Protected Overridable Sub DataPortal_Execute()
      Throw New NotSupportedException("DataPortal_Execute is not implemented")
    End Sub

  End Class

End Namespace
