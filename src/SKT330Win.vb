' Runs a single-instance form that opens a serial port using settings kept in the current user's
' registry key. It then types each received frame into whatever window has focus by sending
' keystrokes. Load reads or seeds the settings, fills the controls and connects. connectRouchin
' copies the controls into the port and the fields, saves them only when the maker value matches,
' opens the port and sends the form to the tray. DataReceived hands each chunk to the UI thread,
' where receiveProtocl buffers it in scanData, cuts a frame with termCR, termCRLF or stxetx, and
' types it. A frame left incomplete arms Timer1, whose tick discards the buffer.
Imports System.IO.Ports
Imports System.Text
Imports Microsoft.Win32

Public Class SKT330Win
  ''' <summary>
  ''' pName to suffixC mirror the registry values and the control state; connectRouchin refreshes
  ''' them from the controls before saving.
  ''' </summary>
  Dim pName As String
  ''' <summary>
  ''' bRate is an index into cmbBaudRate, not the bit rate itself.
  ''' </summary>
  Dim bRate As Integer
  Dim dBit As Integer
  Dim pBit As Integer
  Dim sBit As Integer
  Dim flowControl As Integer
  Dim transferProtocol As Integer
  Dim suffixC As Integer
  Dim barData As String
  ''' <summary>
  ''' Received data not yet typed; receiveProtocl appends to it and clears it after typing, and
  ''' Timer1_Tick clears it on timeout.
  ''' </summary>
  Dim scanData As String
  ''' <summary>
  ''' Data that followed the end of the current frame, set by the term functions and fed back into
  ''' receiveProtocl as the next frame.
  ''' </summary>
  Dim restData As String
  ''' <summary>
  ''' Opened, or created if absent, when the form is constructed; every setting and the maker value
  ''' are read from and written to this one key.
  ''' </summary>
  Dim regkey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\SKT330\setting")
  ''' <summary>
  ''' Held for the life of the process so that a second instance finds it taken; it is closed just
  ''' before Application.Exit.
  ''' </summary>
  Dim objMutex As System.Threading.Mutex
  Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    '二重起動の確認
    objMutex = New System.Threading.Mutex(False, "SKT330Win")
    ' A named mutex is shared across processes, and WaitOne with a zero timeout returns False at
    ' once if another instance owns it, so this copy closes without touching the port.
    If objMutex.WaitOne(0, False) = False Then
      MessageBox.Show("すでにアプリケーションが起動しています")
      Me.Close()
      Exit Sub
    End If

    Dim maker As String = CType(regkey.GetValue("maker"), String)
    ' The transfer-protocol list and the Enter-suffix check box are shown only when the registry
    ' maker value equals this literal; otherwise the suffix is also forced off.
    If maker = "RALDALIO" Then
      Me.Label3.Visible = True
      Me.transProtocol.Visible = True
      Me.CheckBox1.Visible = True
    Else
      Me.Label3.Visible = False
      Me.transProtocol.Visible = False
      Me.CheckBox1.Visible = False
      Me.CheckBox1.Checked = False
    End If


    'シリアルポート名の読み込み  
    Dim comlist As String() = SerialPort.GetPortNames
    ' Sorted so that cmbPortName index i matches comlist(i), which the saved-port lookup below
    ' relies on.
    Array.Sort(comlist)
    Me.cmbPortName.Items.Clear()
    For Each na As String In comlist
      Me.cmbPortName.Items.Add(na)
    Next
    '通信速度
    Dim rateItem As BuadRateItem
    ' Items are added in ascending order, so index 0 is 1200 bps and index 7 is 115200 bps.
    Me.cmbBaudRate.Items.Clear()
    rateItem = New BuadRateItem
    rateItem.NAME = "1200bps"
    rateItem.BAUDRATE = 1200
    Me.cmbBaudRate.Items.Add(rateItem)
    rateItem = New BuadRateItem
    rateItem.NAME = "2400bps"
    rateItem.BAUDRATE = 2400
    Me.cmbBaudRate.Items.Add(rateItem)
    rateItem = New BuadRateItem
    rateItem.NAME = "4800bps"
    rateItem.BAUDRATE = 4800
    Me.cmbBaudRate.Items.Add(rateItem)
    rateItem = New BuadRateItem
    rateItem.NAME = "9600bps"
    rateItem.BAUDRATE = 9600
    Me.cmbBaudRate.Items.Add(rateItem)
    rateItem = New BuadRateItem
    rateItem.NAME = "19200bps"
    rateItem.BAUDRATE = 19200
    Me.cmbBaudRate.Items.Add(rateItem)
    rateItem = New BuadRateItem
    rateItem.NAME = "38400bps"
    rateItem.BAUDRATE = 38400
    Me.cmbBaudRate.Items.Add(rateItem)
    rateItem = New BuadRateItem
    rateItem.NAME = "57600bps"
    rateItem.BAUDRATE = 57600
    Me.cmbBaudRate.Items.Add(rateItem)
    rateItem = New BuadRateItem
    rateItem.NAME = "115200bps"
    rateItem.BAUDRATE = 115200
    Me.cmbBaudRate.Items.Add(rateItem)
    '伝送手順
    Me.transProtocol.Items.Clear()
    Me.transProtocol.Items.Add("無手順")
    Me.transProtocol.Items.Add("無手順 CR")
    Me.transProtocol.Items.Add("無手順 CR+LF")
    Me.transProtocol.Items.Add("無手順 STX-ETX")
    Me.transProtocol.Items.Add("ACK/NAK CR")
    Me.transProtocol.Items.Add("ACK/NAK CR+LF")
    Me.transProtocol.Items.Add("ACK/NAK STX-ETX")

    '設定項目の表示
    Me.pName = CType(regkey.GetValue("comport"), String)
    ' A missing registry value returns Nothing, which equals "" in VB, so a first run takes this
    ' branch and writes defaults. comport is only saved by connectRouchin when the maker value
    ' matches, so an unlicensed copy comes back here on every start.
    If Me.pName = "" Then
      ' Index 7 selects 115200bps.
      Me.bRate = 7
      regkey.SetValue("boudrate", Me.bRate)
      Me.dBit = 8
      regkey.SetValue("data", Me.dBit)
      Me.pBit = 0
      regkey.SetValue("parity", Me.pBit)
      Me.sBit = 1
      regkey.SetValue("stop", Me.sBit)
      Me.flowControl = 0
      regkey.SetValue("protocol", Me.flowControl)
      ' transferProtocol is an index into transProtocol. 6 is "ACK/NAK STX-ETX".
      Me.transferProtocol = 6
      regkey.SetValue("handshake", Me.transferProtocol)
      Me.suffixC = 0
      regkey.SetValue("suffix", Me.suffixC)
      If Me.cmbPortName.Items.Count > 0 Then
        Me.cmbPortName.SelectedIndex = 0
      End If
    Else
      Me.bRate = CInt(regkey.GetValue("boudrate"))
      Me.dBit = CInt(regkey.GetValue("data"))
      Me.pBit = CInt(regkey.GetValue("parity"))
      Me.sBit = CInt(regkey.GetValue("stop"))
      Me.flowControl = CInt(regkey.GetValue("protocol"))
      Me.transferProtocol = CInt(regkey.GetValue("handshake"))
      Me.suffixC = CInt(regkey.GetValue("suffix"))

      ' If the saved port is no longer present, no item is selected, and the check before
      ' connecting reports it.
      For i As Integer = 0 To cmbPortName.Items.Count - 1
        If Me.pName = comlist(i) Then
          Me.cmbPortName.SelectedIndex = i
          Exit For
        End If
      Next
    End If
    ' bRate is used directly as a list index, so it must lie between 0 and 7.
    Me.cmbBaudRate.SelectedIndex = bRate
    ' Any stored value other than 8 shows 7 data bits.
    If Me.dBit = 8 Then
      Me.RadioButton10.Checked = True
    Else
      Me.RadioButton11.Checked = True
    End If

    ' 0, 1 and 2 correspond to None, Even and Odd in connectRouchin; any other value leaves all
    ' three buttons unchecked.
    Select Case Me.pBit
      Case 0
        Me.RadioButton1.Checked = True
        Exit Select
      Case 1
        Me.RadioButton2.Checked = True
        Exit Select
      Case 2
        Me.RadioButton3.Checked = True
        Exit Select
    End Select
    If Me.sBit = 1 Then
      Me.RadioButton4.Checked = True
    Else
      Me.RadioButton5.Checked = True
    End If

    ' flowControl (0 to 3) is saved under the registry name "protocol", and transferProtocol
    ' under "handshake".
    Select Case Me.flowControl
      Case 0
        Me.RadioButton6.Checked = True
        Exit Select
      Case 1
        Me.RadioButton7.Checked = True
        Exit Select
      Case 2
        Me.RadioButton8.Checked = True
        Exit Select
      Case 3
        Me.RadioButton9.Checked = True
        Exit Select
    End Select
    ' This is applied even when the list is hidden, so an unlicensed copy still frames with the
    ' default 6.
    Me.transProtocol.SelectedIndex = Me.transferProtocol

    If Me.suffixC = 1 Then
      Me.CheckBox1.Checked = True
    Else
      Me.CheckBox1.Checked = False
    End If
    
    ' Connects automatically only when a port is selected; otherwise it warns and preselects the
    ' first port without opening it.
    If Me.cmbPortName.SelectedIndex = -1 Then
      MsgBox("COMが開けません！")
      If Me.cmbPortName.Items.Count > 0 Then
        Me.cmbPortName.SelectedIndex = 0
      End If
    Else
      connectRouchin()
    End If

  End Sub
  '(****メニュー****)
  'メニュー:接続
  Private Sub 接続ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 接続ToolStripMenuItem.Click
    connectRouchin()
  End Sub
  'メニュー:終了
  Private Sub 終了ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了ToolStripMenuItem.Click
    exitRouchin()
  End Sub
  'メニュー:ライセンス登録
  Private Sub ライセンス登録ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ライセンス登録ToolStripMenuItem.Click
    Dim maker As String = CType(regkey.GetValue("maker"), String)
    If maker = "RALDALIO" Then
      MessageBox.Show("ライセンス登録は終了しています。")
    Else
      Dim win As New License
      win.ShowDialog(Me)
      win.Dispose()
      ' Read again after the dialog closes because the dialog may have written it, and the
      ' licensed options are shown or hidden to match.
      maker = CType(regkey.GetValue("maker"), String)
      If maker = "RALDALIO" Then
        Me.Label3.Visible = True
        Me.transProtocol.Visible = True
        Me.CheckBox1.Visible = True
      Else
        Me.Label3.Visible = False
        Me.transProtocol.Visible = False
        Me.CheckBox1.Visible = False
        Me.CheckBox1.Checked = False
      End If
    End If
  End Sub
  'メニュー:バージョン情報
  Private Sub バージョン情報ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョン情報ToolStripMenuItem.Click
    Dim winver As New RALDALIOInfo
    winver.ShowDialog()
  End Sub
  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    ' Same toggle as the connect menu: it connects, or disconnects if the port is already open.
    connectRouchin()
  End Sub

  Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
    exitRouchin()
  End Sub

  'リサイズ処置
  Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
    ' Minimizing hides the form and leaves only the tray icon; connectRouchin minimizes after a
    ' successful open, so connecting ends here.
    If Me.WindowState = FormWindowState.Minimized Then
      Me.Visible = False
      NotifyIcon1.Visible = True
    End If
  End Sub
  Private Sub 終了ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 終了ToolStripMenuItem1.Click
    Dim result As DialogResult = MessageBox.Show("アプリケーションを終了しますか？", _
                              "確認", _
                              MessageBoxButtons.YesNo)

    If result = DialogResult.Yes Then
      ' Same exit path as exitRouchin, releasing the single-instance mutex first.
      objMutex.Close()
      Application.Exit()
    End If
  End Sub

  Private Sub 設定画面ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 設定画面ToolStripMenuItem.Click
    Dim makerid As String
    Me.Visible = True
    ' Acts only when restoring from the tray. An open port is closed so the settings can be
    ' changed, and the port list is rebuilt because ports may have come or gone.
    If Me.WindowState = FormWindowState.Minimized Then
      Me.WindowState = FormWindowState.Normal
      Me.Activate()
      NotifyIcon1.Visible = False
      If Me.SerialPort1.IsOpen Then
        Me.SerialPort1.Close()
        Me.Button1.Text = "接続"
        'コンボのリフレッシュ
        'シリアルポート名の読み込み  
        Dim comlist As String() = SerialPort.GetPortNames
        Array.Sort(comlist)
        Me.cmbPortName.Items.Clear()
        For Each na As String In comlist
          Me.cmbPortName.Items.Add(na)
        Next
        '設定項目の表示
        makerid = CType(regkey.GetValue("maker"), String)
        ' Licensed copies reselect the last saved port; other copies get the first port.
        If makerid = "RALDALIO" Then
          For i As Integer = 0 To Me.cmbPortName.Items.Count - 1
            If Me.pName = comlist(i) Then
              Me.cmbPortName.SelectedIndex = i
              Exit For
            End If
          Next
        ElseIf Me.cmbPortName.Items.Count > 0 Then
          Me.cmbPortName.SelectedIndex = 0
        End If
      End If
    End If
  End Sub
  ''' <summary>
  ''' This fires when a partial frame gets no more data within the interval (500 ms once a term
  ''' function has run). The buffer is discarded, and in ACK/NAK modes (transferProtocol 4 to 6)
  ''' NAK 0x15 is sent.
  ''' </summary>
  Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
    ' Stopped so that each incomplete frame produces one timeout.
    Me.Timer1.Enabled = False
    Me.scanData = ""
    'NAK送信
    If Me.transferProtocol > 3 Then
      Me.SerialPort1.Write(Chr(21))
    End If
  End Sub
  Private Sub SerialPort1_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
    ' ReadExisting decodes the bytes with SerialPort1.Encoding, which connectRouchin sets before
    ' opening.
    Dim sData As String = Me.SerialPort1.ReadExisting()
    ' 受信イベントは別のスレッドで起きるので、タイマーと受信データはフォームのスレッドで扱う
    Me.BeginInvoke(Sub()
                     ' Stopping the timer before parsing means a term function that still finds no
                     ' end restarts the full 500 ms, so the timeout counts from the last chunk.
                     Me.Timer1.Enabled = False
                     receiveProtocl(sData)
                   End Sub)
  End Sub
  ''' <summary>
  ''' Acts as a toggle. An open port is closed; otherwise the controls are copied into SerialPort1
  ''' and the fields, saved if licensed, and the port is opened. Always returns True.
  ''' </summary>
  Private Function connectRouchin()
    Dim makerid As String
    If Me.SerialPort1.IsOpen Then
      Me.SerialPort1.Close()
      Me.Button1.Text = "接続"
    ElseIf Me.cmbPortName.SelectedIndex = -1 Then
      MsgBox("COMが開けません！")
    Else
      'ポート名
      Me.SerialPort1.PortName = Me.cmbPortName.SelectedItem.ToString
      Me.pName = Me.cmbPortName.SelectedItem.ToString
      '通信速度
      ' BuadRateItem クラスのオブジェクトを取り出す
      Dim rateItem As BuadRateItem = CType(Me.cmbBaudRate.SelectedItem, BuadRateItem)
      ' 通信速度を設定する
      Me.SerialPort1.BaudRate = rateItem.BAUDRATE
      Me.bRate = Me.cmbBaudRate.SelectedIndex

      'データ長
      If Me.RadioButton10.Checked = True Then
        Me.SerialPort1.DataBits = 8
        Me.dBit = 8
      ElseIf Me.RadioButton11.Checked = True Then
        Me.SerialPort1.DataBits = 7
        Me.dBit = 7
      End If

      'パリティ
      If Me.RadioButton1.Checked = True Then
        Me.SerialPort1.Parity = Parity.None
        Me.pBit = 0
      ElseIf Me.RadioButton2.Checked = True Then
        Me.SerialPort1.Parity = Parity.Even
        Me.pBit = 1
      ElseIf Me.RadioButton3.Checked = True Then
        Me.SerialPort1.Parity = Parity.Odd
        Me.pBit = 2
      End If

      'ストップ
      If Me.RadioButton4.Checked = True Then
        Me.SerialPort1.StopBits = StopBits.One
        Me.sBit = 1
      ElseIf Me.RadioButton5.Checked = True Then
        Me.SerialPort1.StopBits = StopBits.Two
        Me.sBit = 2
      End If

      'フロー制御
      If Me.RadioButton6.Checked = True Then
        Me.SerialPort1.Handshake = Handshake.None
        Me.flowControl = 0
      ElseIf Me.RadioButton7.Checked = True Then
        Me.SerialPort1.Handshake = Handshake.RequestToSend
        Me.flowControl = 1
      ElseIf Me.RadioButton8.Checked = True Then
        Me.SerialPort1.Handshake = Handshake.XOnXOff
        Me.flowControl = 2
      ElseIf Me.RadioButton9.Checked = True Then
        Me.SerialPort1.Handshake = Handshake.RequestToSendXOnXOff
        Me.flowControl = 3
      End If

      '伝送手順
      Me.transferProtocol = Me.transProtocol.SelectedIndex

      'Suffix Enter
      If Me.CheckBox1.Checked = True Then
        Me.suffixC = 1
      Else
        Me.suffixC = 0
      End If

      'エンコード
      Me.SerialPort1.Encoding = System.Text.Encoding.Default


      makerid = CType(regkey.GetValue("maker"), String)
      ' Settings reach the registry only for licensed copies; others keep the control values for
      ' this session only.
      If makerid = "RALDALIO" Then
        regkey.SetValue("comport", Me.pName)
        regkey.SetValue("boudrate", Me.bRate)
        regkey.SetValue("data", Me.dBit)
        regkey.SetValue("parity", Me.pBit)
        regkey.SetValue("stop", Me.sBit)
        regkey.SetValue("protocol", Me.flowControl)
        regkey.SetValue("handshake", Me.transferProtocol)
        regkey.SetValue("suffix", Me.suffixC)
      End If
      'オープン
      Try
        ' An open failure, such as a port already in use, is shown in a message and leaves Button1
        ' as it was.
        Me.SerialPort1.Open()
        Me.Button1.Text = "切断"
        ' Minimizing raises Form1_Resize, which hides the form to the tray.
        Me.WindowState = FormWindowState.Minimized
      Catch ex As Exception
        MsgBox(ex.Message)
      End Try
    End If
    Return True
  End Function
  Private Function exitRouchin()
    Dim result As DialogResult = MessageBox.Show("アプリケーションを終了しますか？", _
                              "確認", _
                              MessageBoxButtons.YesNo)

    If result = DialogResult.Yes Then
      objMutex.Close()
      Application.Exit()
    End If
    Return True
  End Function
  ''' <summary>
  ''' Always returns True; its work is done by side effects. Each call appends the chunk to scanData
  ''' and clears restData before framing, so restData holds only what this frame's term function
  ''' set.
  ''' </summary>
  Private Function receiveProtocl(receiveData As String) As String
    Dim bdata As String
    Me.scanData = Me.scanData & receiveData
    Me.restData = ""
    ' Modes 1 to 3 and 4 to 6 use the same terminators; 4 to 6 also answer ACK 0x06 once a frame
    ' is cut. When no frame is found, bdata is empty and scanData keeps the whole buffer for the
    ' next chunk.
    Select Case Me.transferProtocol
      Case 1
        bdata = termCR(Me.scanData)
        If bdata <> "" Then
          Me.scanData = bdata
        End If
        Exit Select
      Case 2
        bdata = termCRLF(Me.scanData)
        If bdata <> "" Then
          Me.scanData = bdata
        End If
        Exit Select
      Case 3
        bdata = stxetx(Me.scanData)
        If bdata <> "" Then
          Me.scanData = bdata
        End If
        Exit Select
      Case 4
        bdata = termCR(Me.scanData)
        If bdata <> "" Then
          Me.scanData = bdata
          Me.SerialPort1.Write(Chr(6))
        End If
        Exit Select
      Case 5
        bdata = termCRLF(Me.scanData)
        If bdata <> "" Then
          Me.scanData = bdata
          Me.SerialPort1.Write(Chr(6))
        End If
        Exit Select
      Case 6
        bdata = stxetx(Me.scanData)
        If bdata <> "" Then
          Me.scanData = bdata
          Me.SerialPort1.Write(Chr(6))
        End If
        Exit Select
      ' With transferProtocol 0 there is no framing. Whatever is buffered is typed as soon as a non-empty
      ' chunk arrives.
      Case Else
        bdata = receiveData
        Exit Select
    End Select

    ' Characters are sent one at a time. The SendKeys specials + ^ % { } ( ) are wrapped in braces
    ' so they are typed literally; for example "(" is sent as "{(}".
    If bdata <> "" Then
      Dim x As Integer
      For x = 0 To Me.scanData.Length - 1
        Dim c As String = Me.scanData.Substring(x, 1)
        Select Case c
          Case "+"
            c = "{+}"
          Case "^"
            c = "{^}"
          Case "%"
            c = "{%}"
          Case "{"
            c = "{{}"
          Case "}"
            c = "{}}"
          Case "("
            c = "{(}"
          Case ")"
            c = "{)}"
        End Select
        ' The True argument waits for each keystroke to be processed before the next one is sent.
        My.Computer.Keyboard.SendKeys(c, True)
      Next
      If Me.CheckBox1.Checked = True Then
        My.Computer.Keyboard.SendKeys("{ENTER}", True)
      End If
      ' Cleared before the recursion so that the leftover starts a fresh buffer.
      Me.scanData = ""
      ' フレームの後に届いたデータは、次のフレームとして処理する
      If Me.restData <> "" Then
        ' Example in CR mode with "12" CR "34" CR: the first pass types "12" and leaves "34" CR in
        ' restData, and the recursive call types "34".
        receiveProtocl(Me.restData)
      End If
    End If
    Return True
  End Function

  ''' <summary>
  ''' The first CR in the buffer ends the frame. "123" followed by CR gives "123", and what follows the CR
  ''' is kept in restData. Without a CR it returns "" and arms the timeout.
  ''' </summary>
  Private Function termCR(x As String) As String
    Dim trm As Integer = -1
    trm = x.IndexOf(Chr(13), 0)
    If trm >= 0 Then
      Me.restData = x.Substring(trm + 1)
      x = x.Substring(0, trm)
    Else
      x = ""
      ' Each call that finds no end restarts the 500 ms timeout; the other term functions do the
      ' same.
      Timer1.Interval = 500
      Me.Timer1.Enabled = True
    End If
    Return x
  End Function

  ''' <summary>
  ''' The first CR ends the frame when the first LF comes right after it. "123" followed by CR LF gives
  ''' "123", and what follows the LF is kept in restData.
  ''' </summary>
  Private Function termCRLF(x As String) As String
    Dim trmCR As Integer = -1
    Dim trmLF As Integer = -1
    trmCR = x.IndexOf(Chr(13), 0)
    trmLF = x.IndexOf(Chr(10), 0)
    ' Both indices are first occurrences, so the frame is cut only when the first LF in the buffer
    ' sits right after the first CR.
    If trmCR >= 0 And trmLF = trmCR + 1 Then
      Me.restData = x.Substring(trmLF + 1)
      x = x.Substring(0, trmCR)
    Else
      x = ""
      Timer1.Interval = 500
      Me.Timer1.Enabled = True
    End If
    Return x
  End Function

  ''' <summary>
  ''' Returns the text between the first STX and the first ETX after it. STX "AB" ETX gives stx 0,
  ''' etx 3 and Substring(1, 2) = "AB". Bytes before the STX are dropped, and what follows the ETX is
  ''' kept in restData.
  ''' </summary>
  Private Function stxetx(x As String) As String
    Dim stx As Integer = -1
    Dim etx As Integer = -1
    stx = x.IndexOf(Chr(2), 0)
    If stx >= 0 Then
      ' The search starts at the STX itself, which is not an ETX, so any ETX found lies after it.
      etx = x.IndexOf(Chr(3), stx)
      If stx >= 0 And etx >= 2 Then
        Me.restData = x.Substring(etx + 1)
        x = x.Substring(stx + 1, etx - (stx + 1))
      Else
        x = ""
        Timer1.Interval = 500
        Me.Timer1.Enabled = True
      End If
    Else
      x = ""
      Timer1.Interval = 500
      Me.Timer1.Enabled = True
    End If
    Return x
  End Function

  ''' <summary>
  ''' Combo box entry pairing a display name with a bit rate. ToString returns the name that the
  ''' combo box shows, while connectRouchin reads BAUDRATE from the selected item.
  ''' </summary>
  Private Class BuadRateItem
    Private m_name As String = ""
    Private m_value As Integer = 0
    Public Property NAME() As String
      Get
        Return Me.m_name
      End Get
      Set(value As String)
        Me.m_name = value
      End Set
    End Property
    Public Property BAUDRATE() As Integer
      Get
        Return Me.m_value
      End Get
      Set(value As Integer)
        Me.m_value = value
      End Set
    End Property
    Public Overrides Function ToString() As String
      Return Me.m_name
    End Function
  End Class

End Class
