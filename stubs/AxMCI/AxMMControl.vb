' Stand-in for the wrapper of the multimedia ActiveX control, which needs COM: a plain control
' whose commands hand the file to System.Media.SoundPlayer. Its namespace, AxMCI, is the project's
' root namespace.
Public Class AxMMControl
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize

    Private player As System.Media.SoundPlayer

    Public Property OcxState As AxHost.State

    Public Property FileName As String

    ' Each assignment runs the command at once: "Open" loads FileName (a missing file throws),
    ' "Play" plays what was opened.
    Public WriteOnly Property Command As String
        Set(ByVal value As String)
            Select Case value
                Case "Open"
                    player = New System.Media.SoundPlayer(FileName)
                    player.Load()
                Case "Play"
                    Console.WriteLine("Playing " & player.SoundLocation)
                    player.Play()
            End Select
        End Set
    End Property

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class
