Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.AxTextToSpeech1 = New AxHTTSLib.AxTextToSpeech
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.AxTextToSpeech1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxTextToSpeech1
        '
        Me.AxTextToSpeech1.Enabled = True
        Me.AxTextToSpeech1.Location = New System.Drawing.Point(56, -8)
        Me.AxTextToSpeech1.Name = "AxTextToSpeech1"
        Me.AxTextToSpeech1.OcxState = CType(resources.GetObject("AxTextToSpeech1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxTextToSpeech1.Size = New System.Drawing.Size(424, 360)
        Me.AxTextToSpeech1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(32, 352)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(480, 112)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "Welcome to Words In Context.  Text to speech module is working perfectly!"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(32, 472)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(480, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Say Text"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(10, 22)
        Me.BackColor = System.Drawing.Color.LawnGreen
        Me.ClientSize = New System.Drawing.Size(552, 510)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.TextBox1, Me.AxTextToSpeech1})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Name = "Form1"
        Me.Opacity = 0
        Me.Text = "Form1"
        CType(Me.AxTextToSpeech1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents AxTextToSpeech1 As AxHTTSLib.AxTextToSpeech
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
