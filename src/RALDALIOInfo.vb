''' <summary>
''' On load, fills the three labels with the assembly's product name, its version cut to two parts
''' (major.minor) and its company name.
''' </summary>
Public Class RALDALIOInfo
  'アセンブリの情報を表示
  Private Sub RALDALIOInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Me.Label1.Text = My.Application.Info.ProductName
    Me.Label2.Text = "Ver " & My.Application.Info.Version.ToString(2)
    Me.Label3.Text = My.Application.Info.CompanyName
  End Sub
End Class
