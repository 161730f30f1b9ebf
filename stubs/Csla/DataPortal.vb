' Stand-in for the CSLA .NET framework, written from this project's callers: the local data portal.

Namespace Csla

  ''' <summary>
  ''' Builds objects through their private constructor and calls their DataPortal_XYZ method whose
  ''' parameter matches the criteria's runtime type (or the one without parameters), searching from
  ''' the most derived class up. Everything runs locally; the Transactional attribute opens no
  ''' System.Transactions scope (on Mono its enlistment loses SQLite rows).
  ''' </summary>
  Public NotInheritable Class DataPortal

    Private Sub New()
    End Sub

    Public Shared Function Create(Of T)() As T
      Return DirectCast(Create(GetType(T), Nothing), T)
    End Function

    Public Shared Function Create(Of T)(ByVal criteria As Object) As T
      Return DirectCast(Create(GetType(T), criteria), T)
    End Function

    Public Shared Function Fetch(Of T)() As T
      Return DirectCast(Fetch(GetType(T), Nothing), T)
    End Function

    Public Shared Function Fetch(Of T)(ByVal criteria As Object) As T
      Return DirectCast(Fetch(GetType(T), criteria), T)
    End Function

    Public Shared Function Fetch(ByVal criteria As Object) As Object
      Return Fetch(criteria.GetType().DeclaringType, criteria)
    End Function

    Public Shared Sub Delete(ByVal criteria As Object)
      Run("DataPortal_Delete", criteria.GetType().DeclaringType, Nothing, criteria)
    End Sub

    Public Shared Function Execute(Of T As CommandBase)(ByVal obj As T) As T
      Return DirectCast(Run("DataPortal_Execute", obj.GetType(), obj, Nothing), T)
    End Function

    Private Shared Function Create(ByVal objectType As Type, ByVal criteria As Object) As Object
      Dim obj As Object = Run("DataPortal_Create", objectType, Nothing, criteria)
      If TypeOf obj Is Core.BusinessBase Then DirectCast(obj, Core.BusinessBase).MarkNew()
      Return obj
    End Function

    Private Shared Function Fetch(ByVal objectType As Type, ByVal criteria As Object) As Object
      Dim obj As Object = Run("DataPortal_Fetch", objectType, Nothing, criteria)
      If TypeOf obj Is Core.BusinessBase Then DirectCast(obj, Core.BusinessBase).MarkOld()
      Return obj
    End Function

    Friend Shared Function Update(ByVal obj As Object) As Object
      Dim bo As Core.BusinessBase = TryCast(obj, Core.BusinessBase)
      If bo Is Nothing Then Return Run("DataPortal_Update", obj.GetType(), obj, Nothing)
      If bo.IsDeleted Then
        Run("DataPortal_DeleteSelf", obj.GetType(), obj, Nothing)
        bo.MarkNew()
      Else
        Run(If(bo.IsNew, "DataPortal_Insert", "DataPortal_Update"), obj.GetType(), obj, Nothing)
        bo.MarkOld()
      End If
      Return obj
    End Function

    ''' <summary>
    ''' Only the named DataPortal_XYZ method is invoked; unlike CSLA, no
    ''' DataPortal_OnDataPortalInvoke, DataPortal_OnDataPortalInvokeComplete or
    ''' DataPortal_OnDataPortalException hook is called on the object around it.
    ''' </summary>
    Private Shared Function Run(ByVal method As String, ByVal objectType As Type, ByVal obj As Object, ByVal criteria As Object) As Object
      Try
        If obj Is Nothing Then obj = Activator.CreateInstance(objectType, True)
        Dim m As MethodInfo = FindMethod(objectType, method, criteria)
        m.Invoke(obj, If(criteria Is Nothing, Nothing, New Object() {criteria}))
        Return obj
      Catch ex As Exception
        Dim inner As Exception = ex
        While TypeOf inner Is TargetInvocationException AndAlso inner.InnerException IsNot Nothing
          inner = inner.InnerException
        End While
        If TypeOf inner Is DataPortalException Then inner = DirectCast(inner, DataPortalException).BusinessException
        Throw New DataPortalException(method.Replace("DataPortal_", "DataPortal.") & " failed (" & inner.Message & ")", inner)
      End Try
    End Function

    Private Shared Function FindMethod(ByVal objectType As Type, ByVal method As String, ByVal criteria As Object) As MethodInfo
      Dim t As Type = objectType
      Do While t IsNot Nothing
        Dim assignable As MethodInfo = Nothing
        For Each m As MethodInfo In t.GetMethods(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
          If m.Name <> method Then Continue For
          Dim ps() As ParameterInfo = m.GetParameters()
          If criteria Is Nothing Then
            If ps.Length = 0 Then Return m
          ElseIf ps.Length = 1 AndAlso ps(0).ParameterType.IsInstanceOfType(criteria) Then
            If ps(0).ParameterType Is criteria.GetType() Then Return m
            If assignable Is Nothing Then assignable = m
          End If
        Next
        If assignable IsNot Nothing Then Return assignable
        t = t.BaseType
      Loop
      Throw New NotSupportedException(method & " with criteria " & If(criteria Is Nothing, "(none)", criteria.GetType().Name) & " not found on " & objectType.Name)
    End Function

  End Class

  <Serializable()> _
  Public Class DataPortalException
    Inherits Exception

    Private mBusinessException As Exception

    Public Sub New(ByVal message As String, ByVal ex As Exception)
      MyBase.New(message, ex)
      mBusinessException = ex
    End Sub

    ''' <summary>The exception the business object itself raised.</summary>
    Public ReadOnly Property BusinessException() As Exception
      Get
        Return mBusinessException
      End Get
    End Property

  End Class

  <AttributeUsage(AttributeTargets.Method)> _
  Public NotInheritable Class RunLocalAttribute
    Inherits Attribute
  End Class

  Public Enum TransactionalTypes
    EnterpriseServices
    TransactionScope
    Manual
  End Enum

  <AttributeUsage(AttributeTargets.Method)> _
  Public NotInheritable Class TransactionalAttribute
    Inherits Attribute

    ''' <summary>
    ''' The transactionType argument is discarded and nothing reads the attribute, so
    ''' TransactionScope, EnterpriseServices and Manual methods all run alike with no transaction,
    ''' where CSLA would open a TransactionScope or an Enterprise Services transaction for the first
    ''' two.
    ''' </summary>
    Public Sub New(ByVal transactionType As TransactionalTypes)
    End Sub
  End Class

End Namespace
