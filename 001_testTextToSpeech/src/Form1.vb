' Speaks text through the AxTextToSpeech1 control. With command-line arguments, Load speaks them
' while the form is invisible, and SpeakingDone then closes the form; without arguments the form
' stays visible and Button1 speaks the text box contents.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim CommandLineArgs() As String

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CommandLineArgs = System.Environment.GetCommandLineArgs
        If (CommandLineArgs.Length > 1) Then
            ' Blanking the executable path drops it from the joined text but leaves a leading
            ' space, so app.exe hello world speaks " hello world".
            CommandLineArgs(0) = ""
            TextBox1.Text = String.Join(" ", CommandLineArgs)
            AxTextToSpeech1.Speak(TextBox1.Text)
            Opacity = 0
        Else
            Opacity = 1
        End If
    End Sub

    Public Sub SayWord(ByVal textToSay As String)
        AxTextToSpeech1.Speak(textToSay)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            AxTextToSpeech1.Speak(TextBox1.Text)
        Catch ex As Exception
            Me.TextBox1.Top = 10
            Me.TextBox1.Text = "Connection to Database failed" + vbCrLf + "התוכנה לא יצליחה ליתחבר לבסיס נתונים" + vbCrLf + vbCrLf + "Problem is:" + vbCrLf + ex.ToString
            Me.BackColor = Color.Red
        End Try
    End Sub

    Private Sub AxTextToSpeech1_SpeakingDone(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxTextToSpeech1.SpeakingDone
        ' Closing only in argument mode keeps the interactive form open after each
        ' button-triggered speech.
        If CommandLineArgs.Length > 1 Then
            Close()
        End If
    End Sub
End Class
