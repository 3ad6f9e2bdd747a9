Public Class Form1

	Public Shared Sub Main()
		Application.Run(New Form1)
	End Sub

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
		' Closing the form passed to Application.Run ends the program.
		Close()
	End Sub
End Class
