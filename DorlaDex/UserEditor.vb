' A Windows form that edits a new user root object through a BindingSource and saves it. The OK
' button is enabled only while the object reports itself valid, checked on load and on every bound
' item change, and clicking it commits edits, saves a clone and closes the form.
Imports System.Windows.Forms

Public Class UserEditor
    Private UserRoot As SolroVia.Library.UserRoot
    Public Sub New()
        UserRoot = SolroVia.Library.UserRoot.NewUserRoot
        InitializeComponent()
    End Sub

    Private Sub UserEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BindingSource.DataSource = UserRoot

        If UserRoot.IsValid Then
            OkButton.Enabled = True
        Else
            OkButton.Enabled = False
        End If
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click

        'this flag is to prevent multiple events from firing the apply.
        'it's a slightly paranoid safety, but in some cases you might
        'not want that...
        BindingSource.RaiseListChangedEvents = False
        ' Pushes pending control edits into the object so they are included in the save.
        BindingSource.EndEdit()
        Try
            ' If Save throws, the assignment never runs, so the field keeps the object the form
            ' was bound to.
            UserRoot = UserRoot.Clone.Save

            Me.Close()
            MsgBox("Save complete.", MsgBoxStyle.Information, "Telmetra")
        Catch ex As Csla.DataPortalException
            'disaster
            MessageBox.Show(ex.BusinessException.ToString, "Error", _
              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            'disaster
            MessageBox.Show(ex.ToString, "Error", _
              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Runs after success or failure, so list-change events resume and the controls refresh
            ' from the source.
            BindingSource.RaiseListChangedEvents = True
            BindingSource.ResetBindings(False)
        End Try
    End Sub

    Private Sub BindingSource_CurrentItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingSource.CurrentItemChanged
        If UserRoot.IsValid Then
            OkButton.Enabled = True
        Else
            OkButton.Enabled = False
        End If
    End Sub

End Class
