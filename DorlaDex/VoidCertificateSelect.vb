' Lets the user pick one voided certificate from a list view and returns its ID through
' VoidCertificateID. On load the list shows every voided certificate sorted by who voided it. The
' search button reloads the list by certificate number, or by the two date edits when the number
' box is empty. OK sets DialogResult.OK and closes only when a row is selected, so callers should
' read VoidCertificateID after that result.
Imports System.ComponentModel
Imports SolroVia.Library
Imports Csla

Public Class VoidCertificateSelect
    ''' <summary>
    ''' Stays 0 until OK is clicked with a row selected.
    ''' </summary>
    Private _VoidCertifcateID As Integer

    Public ReadOnly Property VoidCertificateID() As Integer
        Get
            Return _VoidCertifcateID
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If lvwResults.SelectedItems.Count > 0 Then
            ' The first column holds the ID as text, written by FillListView, so CInt turns it
            ' back into a number. Only the first selected row is used.
            _VoidCertifcateID = CInt(lvwResults.SelectedItems(0).Text)
        Else
            _VoidCertifcateID = 0
        End If

        ' Zero means no row was selected, so the warning shows and the dialog stays open.
        If _VoidCertifcateID <= 0 Then
            MsgBox("Please Select a voided certificate to Unvoid.", MsgBoxStyle.Exclamation, "Select a Voided Certificate")
        Else
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub VoidCertificateSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StartPosition = FormStartPosition.CenterParent
        GetList(VoidCertificateList.GetVoidCertificateList)
    End Sub

    Private Sub GetList(ByVal theList As VoidCertificateList)
        Dim sortedList As New SortedBindingList(Of VoidCertificateInfo)(theList)
        ' The ascending sort by VoidedBy applies only to the list loaded at startup. Search
        ' results keep the order the list comes back in.
        sortedList.ApplySort("VoidedBy", ListSortDirection.Ascending)
        FillListView(sortedList)
    End Sub

    Private Sub GetListButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetListButton.Click
        If Len(txtCertificateNumber.Text) > 0 Then
            FillListView(VoidCertificateList.GetVoidCertificateList(txtCertificateNumber.Text))
        Else
            FillListView(VoidCertificateList.GetVoidCertificateList(CStr(DateEdit1.EditValue), CStr(DateEdit2.EditValue)))
        End If
    End Sub

    Private Sub FillListView(ByVal theList As IList(Of VoidCertificateInfo))
        Dim lvwItm As ListViewItem

        lvwResults.Items.Clear()

        For i As Integer = 0 To theList.Count - 1
            lvwItm = New ListViewItem
            ' The columns are ID, type, void date as MM/dd/yyyy, voided by and certificate number.
            ' The OK handler parses the ID text set here.
            lvwItm.Text = CStr(theList.Item(i).VoidCertificateID)
            lvwItm.SubItems.Add(theList.Item(i).CertificateType)
            lvwItm.SubItems.Add(Format(theList.Item(i).DateVoid.Date, "MM/dd/yyyy"))
            lvwItm.SubItems.Add(theList.Item(i).VoidedBy)
            lvwItm.SubItems.Add(theList.Item(i).CertificateNumber)
            lvwResults.Items.Add(lvwItm)
            lvwItm = Nothing
        Next

        ' A search that finds nothing disables OK, so no stale selection can be returned.
        If theList.Count > 0 Then
            OK_Button.Enabled = True
        Else
            OK_Button.Enabled = False
        End If
    End Sub
End Class
