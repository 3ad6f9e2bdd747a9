' On load, plays a WAV file from the executable's folder through a multimedia control; any
' exception is shown in a message box and turns the form red.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AxMMControl1.FileName = Application.StartupPath & "\1_begging_MultiChanel.wav"
            ' The file set above must be opened before the Play command.
            AxMMControl1.Command = "Open"
            AxMMControl1.Command = "Play"
        Catch ex As Exception
            MsgBox("Problem is:" & ControlChars.NewLine & ex.ToString)
            Me.BackColor = Color.Red
        End Try
    End Sub
End Class
