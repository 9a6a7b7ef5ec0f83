Imports System.IO.Ports

Public Class ConnectTests
  <Fact>
  Public Sub StartConnectsAndConnectToggles()
    ' StartWin clears the settings first, so this checks first-start behaviour: the port opens at
    ' once with the first listed name at 115200 baud, 8 data bits, no parity, one stop bit and no
    ' handshake, while the window starts minimized and hidden.
    Using win As SKT330Win = StartWin()
      Assert.True(win.SerialPort1.IsOpen)
      Assert.Equal("/dev/ttyACM0", win.SerialPort1.PortName)
      Assert.Equal(115200, win.SerialPort1.BaudRate)
      Assert.Equal(8, win.SerialPort1.DataBits)
      Assert.Equal(Parity.None, win.SerialPort1.Parity)
      Assert.Equal(StopBits.One, win.SerialPort1.StopBits)
      Assert.Equal(Handshake.None, win.SerialPort1.Handshake)
      Assert.Equal("切断", win.Button1.Text)
      Assert.Equal(FormWindowState.Minimized, win.WindowState)
      Assert.False(win.Visible)
      ' ライセンスがないので、ポートは保存されません。
      Assert.Null(Setting("comport"))

      ' The connect item toggles: while the port is open it closes it, and Button1 goes back to
      ' the connect caption.
      win.接続ToolStripMenuItem.PerformClick()
      Assert.False(win.SerialPort1.IsOpen)
      Assert.Equal("接続", win.Button1.Text)
    End Using
  End Sub

  <Fact>
  Public Sub ConnectMenuUsesChosenValues()
    Using win As SKT330Win = StartWin()
      ' Disconnect first, because the chosen values are read when the port is opened again; index
      ' 3 of the baud list gives 9600.
      win.接続ToolStripMenuItem.PerformClick()
      win.cmbBaudRate.SelectedIndex = 3
      win.RadioButton11.Checked = True
      win.RadioButton2.Checked = True
      win.RadioButton5.Checked = True
      win.RadioButton8.Checked = True
      win.接続ToolStripMenuItem.PerformClick()

      Assert.True(win.SerialPort1.IsOpen)
      Assert.Equal(9600, win.SerialPort1.BaudRate)
      Assert.Equal(7, win.SerialPort1.DataBits)
      Assert.Equal(Parity.Even, win.SerialPort1.Parity)
      Assert.Equal(StopBits.Two, win.SerialPort1.StopBits)
      Assert.Equal(Handshake.XOnXOff, win.SerialPort1.Handshake)
    End Using
  End Sub

  <Fact>
  Public Sub PortThatCannotOpenShowsError()
    Using win As SKT330Win = StartWin()
      ' Disconnect, show the window, then pick a port name that cannot be opened; Button1 tries to
      ' open it, the error box is answered OK, and the port stays closed.
      win.接続ToolStripMenuItem.PerformClick()
      ShowWin(win)
      win.cmbPortName.Items.Add("/dev/ttySKT330none")
      win.cmbPortName.SelectedIndex = win.cmbPortName.Items.Count - 1
      Dim message As String = Answer(AddressOf win.Button1.PerformClick, DialogResult.OK)

      Assert.False(String.IsNullOrEmpty(message))
      Assert.False(win.SerialPort1.IsOpen)
      Assert.Equal("接続", win.Button1.Text)

      ' 一覧にないポート名を入力して、ポートが選ばれていないとき
      win.Activate()
      ' SendKeys goes to the active form's focused control, so the test waits for both before
      ' typing.
      win.cmbPortName.Focus()
      WaitFor(Function() Form.ActiveForm Is win AndAlso win.cmbPortName.Focused)
      SendKeys.SendWait("COM9")
      Pump(100)
      Assert.Equal("COM9", win.cmbPortName.Text)
      ' A typed name with no list entry selected gives this fixed message rather than the open
      ' error above.
      Assert.Equal("COMが開けません！", Answer(AddressOf win.Button1.PerformClick, DialogResult.OK))
      Assert.False(win.SerialPort1.IsOpen)
    End Using
  End Sub
End Class
