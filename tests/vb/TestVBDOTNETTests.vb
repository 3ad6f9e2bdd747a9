''' <summary>
''' Shows Form1, clicks Button1 and expects the click to dispose the form.
''' </summary>
Public Class TestVBDOTNETTests

    <Test()> Public Sub CloseButtonClosesTheForm()
        Dim form As New Test_VB_DOTNET.Form1
        form.Show()
        CType(form.Controls("Button1"), Button).PerformClick()
        Assert.That(form.IsDisposed)
    End Sub
End Class
