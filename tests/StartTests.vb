Imports System.IO.Ports

Public Class StartTests
  <Fact>
  Public Sub FirstStartWritesDefaultsAndListsChoices()
    Using win As SKT330Win = StartWin()
      ' StartWin removed the settings key, so these are the defaults the window writes on first
      ' start.
      Assert.Equal(7, Setting("boudrate"))
      Assert.Equal(8, Setting("data"))
      Assert.Equal(0, Setting("parity"))
      Assert.Equal(1, Setting("stop"))
      Assert.Equal(0, Setting("protocol"))
      Assert.Equal(6, Setting("handshake"))
      Assert.Equal(0, Setting("suffix"))

      Assert.Equal(8, win.cmbBaudRate.Items.Count)
      Assert.Equal("115200bps", win.cmbBaudRate.SelectedItem.ToString())
      Assert.Equal(7, win.transProtocol.Items.Count)
      Assert.Equal("ACK/NAK STX-ETX", win.transProtocol.SelectedItem)
      ' The port list is GetPortNames sorted, and the test expects /dev/ttyACM0 to sort first on
      ' the test machine.
      Dim ports As String() = SerialPort.GetPortNames()
      Array.Sort(ports)
      Assert.Equal(ports, win.cmbPortName.Items.Cast(Of String)())
      Assert.Equal("/dev/ttyACM0", win.cmbPortName.Items(0))

      ' ライセンスがないので、伝送手順と Suffix は表示されません。
      ShowWin(win)
      Assert.True(win.Label1.Visible)
      Assert.False(win.Label3.Visible)
      Assert.False(win.transProtocol.Visible)
      Assert.False(win.CheckBox1.Visible)
    End Using
  End Sub
End Class
