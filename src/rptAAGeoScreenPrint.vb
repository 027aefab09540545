''' <summary>
''' Builds an instance by running the base constructor first, then InitializeComponent for setup.
''' </summary>
Public Class rptAAGeoScreenPrint

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

End Class
