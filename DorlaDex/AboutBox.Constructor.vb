Partial Public Class AboutBox

#Region "Public Methods"
	''' <summary>
	''' Runs the base constructor and builds the designer's controls.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitializeComponent()

	End Sub

#End Region

End Class
