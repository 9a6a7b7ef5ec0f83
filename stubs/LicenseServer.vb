' ライセンスサーバーの代わり（スタブ）：メーカーのライセンスサーバーはここでは使えないため、
' どのキーも受け付けません。ライセンス確認はそのまま有効です。
Public Class LicenseServer
  ''' <summary>
  ''' ライセンスキーを登録します。このスタブは常に拒否（False）を返します。
  ''' </summary>
  Public Shared Function Register(key As String) As Boolean
    Return False
  End Function
End Class
