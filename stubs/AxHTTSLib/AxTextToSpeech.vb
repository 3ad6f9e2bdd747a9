' Stand-in for the wrapper of the text-to-speech ActiveX control, which needs COM: a plain control
' that hands the text to espeak-ng. Its namespace, AxHTTSLib, is the project's root namespace.
Public Class AxTextToSpeech
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize

    Public Event SpeakingDone As EventHandler

    Public Property OcxState As AxHost.State

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    ' Throws where espeak-ng can't be started; SpeakingDone follows on the form's thread once it has spoken.
    Public Sub Speak(ByVal text As String)
        Dim speech As New Process
        speech.StartInfo.FileName = "espeak-ng"
        speech.StartInfo.Arguments = "--stdin"
        speech.StartInfo.UseShellExecute = False
        speech.StartInfo.RedirectStandardInput = True
        speech.EnableRaisingEvents = True
        AddHandler speech.Exited, AddressOf Spoken
        speech.Start()
        speech.StandardInput.Write(text)
        speech.StandardInput.Close()
        Console.WriteLine(text)
    End Sub

    Private Sub Spoken(ByVal sender As Object, ByVal e As EventArgs)
        If IsHandleCreated Then BeginInvoke(New EventHandler(AddressOf RaiseSpeakingDone), Me, e)
    End Sub

    Private Sub RaiseSpeakingDone(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent SpeakingDone(sender, e)
    End Sub
End Class
