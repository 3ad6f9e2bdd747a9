Partial Class Form1
	Inherits System.Windows.Forms.Form

	#Region " Windows Form Designer generated code "

	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(disposing As Boolean)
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

	Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Button1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(24, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(504, 72)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Congratulations! VB.NET is working properly on your computer"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(24, 112)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label2.Size = New System.Drawing.Size(504, 72)
		Me.Label2.TabIndex = 1
		Me.Label2.Text = "VB.NET עובד כראוי במחשב שלך"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Button1
		'
		Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Button1.Location = New System.Drawing.Point(112, 200)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(336, 48)
		Me.Button1.TabIndex = 2
		Me.Button1.Text = "Close סגור"
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(11, 24)
		Me.BackColor = System.Drawing.Color.LawnGreen
		Me.ClientSize = New System.Drawing.Size(544, 270)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.Label2, Me.Label1})
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Name = "Form1"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "test VB.NET"
		Me.ResumeLayout(False)
	End Sub

	#End Region

End Class
