''' <summary>
''' Drives the license and version dialogs from the menu items. Each test registers an OnDialog
''' handler before the click, because the dialog is modal and the click returns only after the
''' handler closes it. The license test tries an empty key and one the stub rejects, and checks that
''' the dialog stays open, that no maker value is written and that the licensed-only controls stay
''' hidden. The version test expects the product name, two-part version and company.
''' </summary>
Public Class HelpTests
  <Fact>
  Public Sub LicenseDialogRefusesKeys()
    Using win As SKT330Win = StartWin()
      ShowWin(win)
      Dim messages As New List(Of String)
      Dim stillOpen As Boolean
      OnDialog(Sub(dialog)
                 Dim lic As License = CType(dialog, License)
                 For Each key As String In {"", "ABCD-1234"}
                   lic.TextBox1.Text = key
                   messages.Add(Answer(AddressOf lic.Button1.PerformClick, DialogResult.OK))
                 Next
                 stillOpen = lic.Visible
                 lic.Button2.PerformClick()
               End Sub)
      win.ライセンス登録ToolStripMenuItem.PerformClick()

      Assert.Equal({"ライセンスキーを入力してください。", "ライセンスキーが正しくありません。"}, messages)
      Assert.True(stillOpen)
      Assert.Null(Setting("maker"))
      Assert.False(win.Label3.Visible)
      Assert.False(win.transProtocol.Visible)
      Assert.False(win.CheckBox1.Visible)
    End Using
  End Sub

  <Fact>
  Public Sub VersionDialogShowsAssemblyInfo()
    Using win As SKT330Win = StartWin()
      Dim shown As String = Nothing
      Dim info As RALDALIOInfo = Nothing
      OnDialog(Sub(dialog)
                 info = CType(dialog, RALDALIOInfo)
                 shown = info.Label1.Text & " " & info.Label2.Text & " " & info.Label3.Text
                 info.Button1.PerformClick()
               End Sub)
      win.バージョン情報ToolStripMenuItem.PerformClick()

      Assert.Equal("SKT330 for Win Ver 1.2 RALDALIO", shown)
      Assert.False(info.Visible)
    End Using
  End Sub
End Class
