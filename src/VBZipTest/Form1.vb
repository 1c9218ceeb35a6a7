Public Class Form1
    Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'このコールは Windows フォーム デザイナで必要です。
		InitializeComponent()

		' Runs after InitializeComponent, which creates these controls and gives them placeholder
		' texts that these lines overwrite.
		code.Text = "Enter a zip code"
		errormessage.Text = ""

	End Sub

    Private Sub CheckZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckZip.Click
        ' A fresh checker is made on each click, and its returned message replaces the label text
        ' as is.
        Dim ch As New ZipCheck.ZipCheck
        errormessage.Text = ch.Check(code.Text)
    End Sub

    Private Sub CheckJapan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckJapan.Click
        ' Same flow as CheckZip_Click, with the Japanese checker.
        Dim ch As New JapanCodeCheck.JapanCodeCheck
        errormessage.Text = ch.Check(code.Text)
    End Sub
End Class
