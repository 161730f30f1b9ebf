#If Not SILVERLIGHT Then
Imports System.ComponentModel.DataAnnotations
#End If
Imports System.Data.SqlServerCe
Imports Csla
Imports Csla.Data

''' <summary>
''' PaymentLookupList (read only list).<br/>
''' This is a generated <see cref="PaymentLookupList"/> business object.
''' </summary>
<Serializable()> _
Public Class PaymentLookupList
    Inherits ReadOnlyListBase(Of PaymentLookupList, PaymentLookupInfo)

#If Not SILVERLIGHT Then
    ''' <summary>
    ''' Factory method. Loads a <see cref="PaymentLookupList"/> collection.
    ''' </summary>
    ''' <returns>A reference to the fetched <see cref="PaymentLookupList"/> collection.</returns>
    Public Shared Function GetPaymentLookupList() As PaymentLookupList

        ' Loads the list through the data portal, which ends up in a data-portal fetch rather
        ' than the reader-based Fetch below.
        Return DataPortal.Fetch(Of PaymentLookupList)()

    End Function
#End If

    ''' <summary>
    ''' Builds the list from a reader the caller has already opened and still owns; this method
    ''' never closes it.
    ''' </summary>
    Friend Shared Function GetPaymentLookupList(dr As SafeDataReader) As PaymentLookupList

        Dim l As New PaymentLookupList()
        l.Fetch(dr)
        Return l

    End Function


    ''' <summary>
    ''' Returns a <see cref="PaymentLookupList"/> collection.
    ''' </summary>
    Protected Sub New()
        ' prevent direct creation
    End Sub

#If Not SILVERLIGHT Then
    Public Shared Function CanGetObject() As Boolean
        Return True
    End Function

#End If

#If Not SILVERLIGHT Then
    Private Sub Fetch(dr As SafeDataReader)
        Dim data As PaymentLookupInfo
        ' Change events stay off during the load so bound controls don't refresh once per row.
        ' Read-only is lifted only while rows are added.
        RaiseListChangedEvents = False
        IsReadOnly = False
        While dr.Read()
            data = PaymentLookupInfo.GetPaymentLookupInfo(dr)
            Add(data)
        End While
        IsReadOnly = True
        RaiseListChangedEvents = True
    End Sub

#End If

End Class
