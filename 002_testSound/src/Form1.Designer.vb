Partial Class Form1

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents AxMMControl1 As AxMCI.AxMMControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.AxMMControl1 = New AxMCI.AxMMControl
        CType(Me.AxMMControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxMMControl1
        '
        Me.AxMMControl1.Enabled = True
        Me.AxMMControl1.Location = New System.Drawing.Point(16, 200)
        Me.AxMMControl1.Name = "AxMMControl1"
        Me.AxMMControl1.OcxState = CType(resources.GetObject("AxMMControl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxMMControl1.Size = New System.Drawing.Size(456, 56)
        Me.AxMMControl1.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Lime
        Me.ClientSize = New System.Drawing.Size(496, 302)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.AxMMControl1})
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.AxMMControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
