' Holds a Course's editable child collection of Payment objects. It is loaded from a data reader
' the parent already opened, and it is saved on the connection the parent passes in, not through
' the DataPortal. Update first deletes the payments removed from the list, then inserts new ones
' and updates the rest, all on that one connection. TotalPayments sums the amounts of the payments
' that are in the list now.
Imports System.Data.SqlServerCe
Imports Csla

#Region "  Code Generation  "

<Serializable()> _
Public Class Payments
    Inherits BusinessListBase(Of Payments, Payment)

#Region "  Collection Business Methods  "
    ' We should not define business logic in our collection
    ' we should use the parent object instead to manage our business rules
#End Region

#Region "  Find Methods  "

    ''' <summary>
    ''' Runs when a bound grid or AddNew asks for a new row; the payment comes from its factory and
    ''' is added before it is returned.
    ''' </summary>
    Protected Overrides Function AddNewCore() As Object

        Dim mPayment As Payment = Payment.NewPayment
        Me.Add(mPayment)
        Return mPayment

    End Function

    ''' <summary>
    ''' Removes the first payment with the given ID; no match does nothing. Exit For stops the
    ''' enumeration right after the list changes.
    ''' </summary>
    Public Overloads Sub Remove(ByVal paymentID As Integer)

        For Each mPayment As Payment In Me
            If mPayment.PaymentID = paymentID Then
                Remove(mPayment)
                Exit For
            End If
        Next

    End Sub

#End Region

#Region "  Constructor  "

    Private Sub New()

        ' Marks the list as a child, so CSLA saves it through its parent instead of on its own.
        MarkAsChild()

    End Sub

#End Region

#Region "  Data Access  "

#Region "  Data Access Factory  "

    Friend Shared Function NewPayments() As Payments
        Return New Payments
    End Function

    Friend Shared Function GetPayments(ByVal dr As Csla.Data.SafeDataReader) As Payments
        Return New Payments(dr)
    End Function
#End Region

#Region "  Private Data Access Methods  "

    Private Sub New(ByVal dr As Csla.Data.SafeDataReader)
        MarkAsChild()
        Fetch(dr)
    End Sub

    Private Sub Fetch(ByVal dr As Csla.Data.SafeDataReader)

        ' Reads the reader to its end, so the caller must not expect more rows from it afterwards.
        RaiseListChangedEvents = False
        Do While dr.Read
            Me.Add(Payment.GetPayment(dr))
        Loop
        RaiseListChangedEvents = True

    End Sub

#End Region

#Region "  Child Update  "

    Friend Sub Update(ByVal cn As SqlCeConnection, ByVal parent As Course)
        RaiseListChangedEvents = False

        ' Deletions run before inserts and updates. The list is cleared afterwards so that a
        ' second Update does not delete the same rows again.
        For Each child As Payment In DeletedList
            child.DeleteSelf(cn)
        Next
        DeletedList.Clear()

        For Each child As Payment In Me
            If child.IsNew Then
                child.Insert(cn, parent)
            Else
                child.Update(cn, parent)
            End If
        Next

        RaiseListChangedEvents = True
    End Sub

#End Region

#End Region

#Region "Total Payments"

    ''' <summary>
    ''' Removed payments sit in DeletedList and are not counted. An empty list gives a Decimal 0,
    ''' returned boxed as Object.
    ''' </summary>
    Public ReadOnly Property TotalPayments() As Object
        Get
            Dim total As Decimal = 0D
            For Each thePayment As Payment In Me
                total += thePayment.PaymentAmount
            Next

            Return total
        End Get
    End Property

#End Region

End Class
#End Region
