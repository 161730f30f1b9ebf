Public Class AboutBox

#Region "Public Methods"
	''' <summary>
	''' Only runs the base constructor; the box sets nothing up itself.
	''' </summary>
	Public Sub New()
		MyBase.New()

	End Sub

#End Region

End Class
