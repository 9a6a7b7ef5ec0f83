Imports Microsoft.Win32

Public Class License
  '登録
  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    ' An empty key is refused here, before the license server is asked, and the dialog stays open
    ' for another entry.
    If Me.TextBox1.Text = "" Then
      MessageBox.Show("ライセンスキーを入力してください。")
      Exit Sub
    End If
    ' ライセンスサーバーが受け付けたときだけ "maker" を書き込みます。
    If LicenseServer.Register(Me.TextBox1.Text) Then
      ' CreateSubKey opens the key or creates it when missing, so the first registration also
      ' works.
      Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\SKT330\setting")
      regkey.SetValue("maker", "RALDALIO")
      regkey.Close()
      MessageBox.Show("ライセンス登録が完了しました。")
      ' Closing only on success keeps the dialog open after a rejected key.
      Me.Close()
    Else
      MessageBox.Show("ライセンスキーが正しくありません。")
    End If
  End Sub
  'キャンセル
  Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
    Me.Close()
  End Sub
End Class
