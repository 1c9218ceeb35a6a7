Partial Public Class Form1

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer

	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更してください。
	'コード エディタを使って変更しないでください。
	Friend WithEvents code As System.Windows.Forms.TextBox
	Friend WithEvents errormessage As System.Windows.Forms.Label
	Friend WithEvents CheckZip As System.Windows.Forms.Button
	Friend WithEvents CheckJapan As System.Windows.Forms.Button
	Private Sub InitializeComponent()
		Me.code = New System.Windows.Forms.TextBox
		Me.CheckZip = New System.Windows.Forms.Button
		Me.errormessage = New System.Windows.Forms.Label
		Me.CheckJapan = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'code
		'
		Me.code.Location = New System.Drawing.Point(24, 32)
		Me.code.Name = "code"
		Me.code.Size = New System.Drawing.Size(104, 20)
		Me.code.TabIndex = 0
		Me.code.Text = "TextBox1"
		'
		'CheckZip
		'
		Me.CheckZip.Location = New System.Drawing.Point(24, 72)
		Me.CheckZip.Name = "CheckZip"
		Me.CheckZip.Size = New System.Drawing.Size(72, 24)
		Me.CheckZip.TabIndex = 1
		Me.CheckZip.Text = "CheckZip"
		'
		'errormessage
		'
		Me.errormessage.Location = New System.Drawing.Point(24, 120)
		Me.errormessage.Name = "errormessage"
		Me.errormessage.Size = New System.Drawing.Size(104, 24)
		Me.errormessage.TabIndex = 2
		Me.errormessage.Text = "Label1"
		'
		'CheckJapan
		'
		Me.CheckJapan.Location = New System.Drawing.Point(112, 72)
		Me.CheckJapan.Name = "CheckJapan"
		Me.CheckJapan.Size = New System.Drawing.Size(80, 24)
		Me.CheckJapan.TabIndex = 3
		Me.CheckJapan.Text = "CheckJapan"
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(208, 205)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckJapan, Me.errormessage, Me.CheckZip, Me.code})
		Me.Name = "Form1"
		Me.Text = "Form1"
		Me.ResumeLayout(False)

	End Sub

End Class
