' Stand-in for the CSLA .NET framework, written from this project's callers: Windows Forms helper components.

Namespace Csla.Windows

  ''' <summary>Enables each flagged control according to the read/write rights of the property bound to it.</summary>
  Public Class ReadWriteAuthorization
    Inherits Component

    Private mApply As New Dictionary(Of Control, Boolean)

    Public Sub New(ByVal container As IContainer)
      container.Add(Me)
    End Sub

    Public Sub SetApplyAuthorization(ByVal source As Control, ByVal value As Boolean)
      mApply(source) = value
    End Sub

    Public Sub ResetControlAuthorization()
      For Each pair As KeyValuePair(Of Control, Boolean) In mApply
        If Not pair.Value Then Continue For
        For Each b As Binding In pair.Key.DataBindings
          Dim bs As BindingSource = TryCast(b.DataSource, BindingSource)
          Dim obj As Core.BusinessBase = TryCast(If(bs Is Nothing, b.DataSource, bs.Current), Core.BusinessBase)
          Dim name As String = b.BindingMemberInfo.BindingField
          If obj IsNot Nothing Then pair.Key.Enabled = obj.CanReadProperty(name) AndAlso obj.CanWriteProperty(name)
        Next
      Next
    End Sub

  End Class

  ''' <summary>
  ''' After an object behind a BindingSource changes a property, re-reads every binding of that
  ''' source, so a value the object normalised on write shows in its control.
  ''' </summary>
  Public Class BindingSourceRefresh
    Inherits Component

    Private mSources As New List(Of BindingSource)
    Private mBusy As Boolean

    Public Sub New(ByVal container As IContainer)
      container.Add(Me)
    End Sub

    Public Sub SetReadValuesOnChange(ByVal source As BindingSource, ByVal value As Boolean)
      If value = mSources.Contains(source) Then Return
      If value Then
        mSources.Add(source)
        AddHandler source.ListChanged, AddressOf Source_ListChanged
      Else
        mSources.Remove(source)
        RemoveHandler source.ListChanged, AddressOf Source_ListChanged
      End If
    End Sub

    Private Sub Source_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
      If e.ListChangedType <> ListChangedType.ItemChanged OrElse mBusy Then Return
      mBusy = True
      Try
        For Each b As Binding In DirectCast(sender, BindingSource).CurrencyManager.Bindings
          b.ReadValue()
        Next
      Finally
        mBusy = False
      End Try
    End Sub

  End Class

End Namespace
