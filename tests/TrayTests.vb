''' <summary>
''' Checks that each exit control asks the same question and acts on the answer. No from the tray's
''' exit item keeps the port open and the form alive, and the settings item can still show it. No
''' from the exit button or menu keeps the window visible, while Yes disposes it.
''' </summary>
Public Class TrayTests
  Const Question As String = "アプリケーションを終了しますか？"

  <Fact>
  Public Sub TrayExitNoKeepsRunningAndSettingsShowsWindow()
    Using win As SKT330Win = StartWin()
      Assert.False(win.Visible)
      Assert.Equal(Question, Answer(AddressOf win.終了ToolStripMenuItem1.PerformClick, DialogResult.No))
      Assert.True(win.SerialPort1.IsOpen)
      Assert.False(win.IsDisposed)

      ShowWin(win)
      Assert.True(win.Visible)
    End Using
  End Sub

  <Fact>
  Public Sub ExitButtonAndMenuAsk()
    Using win As SKT330Win = StartWin()
      ShowWin(win)
      Assert.Equal(Question, Answer(AddressOf win.Button2.PerformClick, DialogResult.No))
      Assert.Equal(Question, Answer(AddressOf win.終了ToolStripMenuItem.PerformClick, DialogResult.No))
      Assert.True(win.Visible)

      Assert.Equal(Question, Answer(AddressOf win.Button2.PerformClick, DialogResult.Yes))
      Assert.True(WaitFor(Function() win.IsDisposed))
    End Using
  End Sub
End Class
