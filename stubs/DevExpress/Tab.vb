' Stand-in for the DevExpress XtraTab controls, written from this program's callers: a WinForms TabControl and TabPage.
Namespace DevExpress.XtraTab

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private mPending As XtraTabPage

        ''' <summary>The designer sets this before it adds the pages, so the choice waits for EndInit.</summary>
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                mPending = value
                If TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mPending IsNot Nothing AndAlso TabPages.Contains(mPending) Then SelectedTab = mPending
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
    End Class

End Namespace
