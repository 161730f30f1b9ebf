' Stand-in for the CSLA .NET framework, written from this project's callers: validation rules.
Namespace Csla.Validation

  Public Delegate Function RuleHandler(ByVal target As Object, ByVal e As RuleArgs) As Boolean
  Public Delegate Function RuleHandler(Of T, R As RuleArgs)(ByVal target As T, ByVal e As R) As Boolean

  Public Enum RuleSeverity
    [Error]
    Warning
    Information
  End Enum

  <Serializable()> _
  Public Class RuleArgs
    Private mPropertyName As String
    Private mDescription As String = ""
    Private mSeverity As RuleSeverity = RuleSeverity.Error

    Public Sub New(ByVal propertyName As String)
      mPropertyName = propertyName
    End Sub

    Public ReadOnly Property PropertyName() As String
      Get
        Return mPropertyName
      End Get
    End Property

    Public Property Description() As String
      Get
        Return mDescription
      End Get
      Set(ByVal value As String)
        mDescription = value
      End Set
    End Property

    Public Property Severity() As RuleSeverity
      Get
        Return mSeverity
      End Get
      Set(ByVal value As RuleSeverity)
        mSeverity = value
      End Set
    End Property
  End Class

  <Serializable()> _
  Public Class ValidationException
    Inherits Exception

    Public Sub New(ByVal message As String)
      MyBase.New(message)
    End Sub
  End Class

  <Serializable()> _
  Friend Class BrokenRule
    Friend RuleName As String
    Friend Description As String
    Friend Severity As RuleSeverity
  End Class

  ''' <summary>
  ''' Rules per property and the rules now broken. Only the broken rules are serialized; the rules
  ''' themselves are registered again by the owner after deserialization.
  ''' </summary>
  <Serializable()> _
  Public Class ValidationRules

    Private Class Rule
      Public Name As String
      Public Args As RuleArgs
      Public Check As Func(Of Object, RuleArgs, Boolean)
    End Class

    <NonSerialized()> Private mTarget As Object
    <NonSerialized()> Private mRules As Dictionary(Of String, List(Of Rule))
    <NonSerialized()> Private mDependants As Dictionary(Of String, List(Of String))
    ''' <summary>
    ''' Broken rules are kept here only to answer IsValid; unlike CSLA, nothing hands them out as a
    ''' broken-rules collection, so their descriptions can't be shown to a user.
    ''' </summary>
    Private mBroken As New List(Of BrokenRule)

    Friend ReadOnly Property Target() As Object
      Get
        Return mTarget
      End Get
    End Property

    Friend Sub SetTarget(ByVal target As Object)
      mTarget = target
      mRules = New Dictionary(Of String, List(Of Rule))
      mDependants = New Dictionary(Of String, List(Of String))
    End Sub

    Friend ReadOnly Property IsValid() As Boolean
      Get
        Return Not mBroken.Exists(Function(b) b.Severity = RuleSeverity.Error)
      End Get
    End Property

    Private Shared Sub AddTo(Of V)(ByVal map As Dictionary(Of String, List(Of V)), ByVal key As String, ByVal item As V)
      If Not map.ContainsKey(key) Then map.Add(key, New List(Of V))
      map(key).Add(item)
    End Sub

    Private Sub Add(ByVal name As String, ByVal args As RuleArgs, ByVal check As Func(Of Object, RuleArgs, Boolean))
      AddTo(mRules, args.PropertyName, New Rule With {.Name = "rule://" & name & "/" & args.PropertyName, .Args = args, .Check = check})
    End Sub

    Public Sub AddRule(ByVal handler As RuleHandler, ByVal propertyName As String)
      AddRule(handler, New RuleArgs(propertyName))
    End Sub

    Public Sub AddRule(ByVal handler As RuleHandler, ByVal args As RuleArgs)
      Add(handler.Method.Name, args, Function(o, e) handler(o, e))
    End Sub

    Public Sub AddRule(Of T)(ByVal handler As RuleHandler(Of T, RuleArgs), ByVal propertyName As String)
      Add(handler.Method.Name, New RuleArgs(propertyName), Function(o, e) handler(DirectCast(o, T), e))
    End Sub

    Public Sub AddDependantProperty(ByVal propertyName As String, ByVal dependantPropertyName As String, ByVal isBidirectional As Boolean)
      AddTo(mDependants, propertyName, dependantPropertyName)
      If isBidirectional Then AddTo(mDependants, dependantPropertyName, propertyName)
    End Sub

    Public Sub CheckRules()
      For Each name As String In New List(Of String)(mRules.Keys)
        RunRules(name)
      Next
    End Sub

    Public Sub CheckRules(ByVal propertyName As String)
      RunRules(propertyName)
      If mDependants.ContainsKey(propertyName) Then
        For Each name As String In mDependants(propertyName)
          RunRules(name)
        Next
      End If
    End Sub

    Private Sub RunRules(ByVal propertyName As String)
      If Not mRules.ContainsKey(propertyName) Then Return
      For Each r As Rule In mRules(propertyName)
        mBroken.RemoveAll(Function(b) b.RuleName = r.Name)
        If Not r.Check(mTarget, r.Args) Then
          mBroken.Add(New BrokenRule With {.RuleName = r.Name, .Description = r.Args.Description, .Severity = r.Args.Severity})
        End If
      Next
    End Sub

  End Class

  Public NotInheritable Class CommonRules

    Private Sub New()
    End Sub

    Private Shared Function PropertyText(ByVal target As Object, ByVal e As RuleArgs) As String
      Return CStr(CallByName(target, e.PropertyName, CallType.Get))
    End Function

    Public Shared Function StringRequired(ByVal target As Object, ByVal e As RuleArgs) As Boolean
      If Len(PropertyText(target, e)) > 0 Then Return True
      e.Description = e.PropertyName & " required"
      Return False
    End Function

    Public Shared Function StringMaxLength(ByVal target As Object, ByVal e As RuleArgs) As Boolean
      Dim max As Integer = DirectCast(e, MaxLengthRuleArgs).MaxLength
      If Len(PropertyText(target, e)) <= max Then Return True
      e.Description = String.Format("{0} can not exceed {1} characters", e.PropertyName, max)
      Return False
    End Function

    <Serializable()> _
    Public Class MaxLengthRuleArgs
      Inherits RuleArgs

      Private mMaxLength As Integer

      Public Sub New(ByVal propertyName As String, ByVal maxLength As Integer)
        MyBase.New(propertyName)
        mMaxLength = maxLength
      End Sub

      Public ReadOnly Property MaxLength() As Integer
        Get
          Return mMaxLength
        End Get
      End Property
    End Class

  End Class

End Namespace
