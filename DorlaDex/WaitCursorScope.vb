''' <summary>
''' Swaps the main form's status text and cursor for a wait message and wait cursor on construction,
''' and puts the saved values back when disposed. Restore acts at most once, so this suits a Using
''' block around long work.
''' </summary>
Public NotInheritable Class WaitCursorScope
    Implements IDisposable
    Private AppText As String
    Private PreviousCursor As Cursor
    Private _RestoredText As Boolean
    Sub New(ByVal WaitMessageText As String)
        _RestoredText = False
        AppText = My.Forms.MainForm.StatusLabel.Text
        My.Forms.MainForm.StatusLabel.Text = WaitMessageText
        ' Pumps pending messages so the new label text is painted before the caller's work blocks
        ' the UI thread.
        System.Windows.Forms.Application.DoEvents()

        PreviousCursor = My.Forms.MainForm.Cursor
        My.Forms.MainForm.Cursor = Cursors.WaitCursor
    End Sub 'New
    Protected Sub Restore(ByVal disposing As Boolean)
        If Not _RestoredText Then
            If disposing Then
                My.Forms.MainForm.StatusLabel.Text = AppText
                System.Windows.Forms.Application.DoEvents()

                My.Forms.MainForm.Cursor = PreviousCursor
            End If
        End If
        ' Set even when disposing is False, so any later call restores nothing.
        _RestoredText = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Restore(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Restore(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
