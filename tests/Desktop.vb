Imports System.IO.Ports
Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' フォームのテストの共通処理：SKT330Win の起動、メッセージの処理、ダイアログへの応答、
''' スキャナー側の回線とキー入力の受け取り。
''' </summary>
Module Desktop
  ''' <summary>
  ''' 設定を消してから、プログラムと同じように SKT330Win を表示します。
  ''' </summary>
  Function StartWin() As SKT330Win
    ' Passing False means a missing key is not an error, so every test starts as a first run with
    ' no settings and no license.
    Registry.CurrentUser.DeleteSubKeyTree("Software\SKT330", False)
    Dim win As New SKT330Win
    win.Show()
    Pump(300)
    Return win
  End Function

  ''' <summary>
  ''' トレイメニューの設定画面でウィンドウを表示します。Mono と openbox では、最小化のときに
  ''' ウィンドウマネージャーがアイコン化を先に処理すると、最初の表示でもう一度最小化され、
  ''' Resize で隠れることがあります。そのときは利用者と同じようにもう一度選びます。
  ''' </summary>
  Sub ShowWin(win As SKT330Win)
    For i As Integer = 1 To 2
      win.設定画面ToolStripMenuItem.PerformClick()
      Pump(300)
      If win.Visible Then Exit For
    Next
    Assert.True(win.Visible)
  End Sub

  Function Setting(name As String) As Object
    ' GetValue gives Nothing for a value that was never written, which the tests use to check that
    ' nothing was saved.
    Return Registry.CurrentUser.OpenSubKey("Software\SKT330\setting").GetValue(name)
  End Function

  Sub Pump(ms As Integer)
    Dim sw As Stopwatch = Stopwatch.StartNew()
    ' The forms live on the test thread, so this loop stands in for its message loop, processing
    ' events every 10 ms for ms milliseconds.
    While sw.ElapsedMilliseconds < ms
      Application.DoEvents()
      Threading.Thread.Sleep(10)
    End While
  End Sub

  Function WaitFor(done As Func(Of Boolean)) As Boolean
    Dim sw As Stopwatch = Stopwatch.StartNew()
    ' Polls for at most 5 seconds and returns the final check, so a timeout fails only a test that
    ' asserts the result.
    While Not done() AndAlso sw.ElapsedMilliseconds < 5000
      Application.DoEvents()
      Threading.Thread.Sleep(10)
    End While
    Return done()
  End Function

  ''' <summary>
  ''' この呼び出しの後に開いたダイアログを answer に渡します。MessageBox.Show や ShowDialog の前に呼びます。
  ''' </summary>
  Sub OnDialog(answer As Action(Of Form))
    Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
    ' A Windows Forms timer ticks on the UI thread, also inside the modal loop of MessageBox.Show
    ' or ShowDialog, so it finds the dialog while the caller is still blocked.
    Dim t As New Timer With {.Interval = 100}
    AddHandler t.Tick,
      Sub()
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(
          Function(f) f.Modal AndAlso f.Visible AndAlso Not before.Contains(f))
        If dialog IsNot Nothing Then
          ' Stopping before answer runs keeps this timer from taking a dialog that answer itself
          ' opens, as in nested Answer calls.
          t.Stop()
          t.Dispose()
          answer(dialog)
        End If
      End Sub
    t.Start()
  End Sub

  ''' <summary>
  ''' click で開くメッセージボックスに result で答え、そのメッセージを返します。
  ''' </summary>
  Function Answer(click As Action, result As DialogResult) As String
    Dim message As String = Nothing
    OnDialog(Sub(box)
               message = MessageText(box)
               Press(box, result)
             End Sub)
    ' The click blocks in the box's modal loop until the handler presses a button, so message is
    ' set once click returns.
    click()
    Return message
  End Function

  Function MessageText(box As Form) As String
    ' Reads the box's private msgbox_text field by reflection; on a form type without that field
    ' GetField returns Nothing and this throws.
    Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
  End Function

  ''' <summary>
  ''' メッセージボックスの result のボタン（Mono では OK, Yes, No と表示）を押します。
  ''' </summary>
  Sub Press(box As Form, result As DialogResult)
    For Each c As Control In box.Controls
      ' Buttons are matched by caption against the enum name, e.g. DialogResult.No matches a
      ' button labelled No; no match throws below.
      If TypeOf c Is Button AndAlso c.Text = result.ToString() Then
        CType(c, Button).PerformClick()
        Return
      End If
    Next
    Throw New InvalidOperationException("no button " & result.ToString())
  End Sub

  ''' <summary>
  ''' 回線の向こう側（スキャナー側）を開きます。
  ''' </summary>
  Function OpenScanner() As SerialPort
    Dim scanner As New SerialPort("/tmp/skt330-scanner") With {.ReadTimeout = 2000}
    scanner.Open()
    scanner.DiscardInBuffer()
    Return scanner
  End Function

  ''' <summary>
  ''' スキャナーから data を送り、Windows と同じように別のスレッドで SerialPort1 の DataReceived を
  ''' 起こします（Mono は起こしません）。
  ''' </summary>
  Sub Scan(win As SKT330Win, scanner As SerialPort, data As String)
    scanner.Write(data)
    WaitFor(Function() win.SerialPort1.BytesToRead >= data.Length)
    Dim args As Object = GetType(SerialDataReceivedEventArgs).GetConstructor(
      BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(SerialData)}, Nothing).Invoke({SerialData.Chars})
    ' OnDataReceived is protected, so it is invoked by reflection, on a new thread like a real
    ' receive event, with Chars as the event type.
    Dim raise As New Threading.Thread(
      Sub() GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing).Invoke(win.SerialPort1, {args}))
    raise.Start()
    ' Wait for the handler to finish, then process messages so work it handed to the form's thread
    ' is done before the test checks.
    WaitFor(Function() Not raise.IsAlive)
    Pump(100)
  End Sub

  ''' <summary>
  ''' スキャナー側が ms の間に受け取ったバイト。
  ''' </summary>
  Function Answers(scanner As SerialPort, ms As Integer) As String
    Pump(ms)
    ' Mono の ReadExisting は受信がないと ReadTimeout まで待ちます。
    If scanner.BytesToRead = 0 Then Return ""
    Return scanner.ReadExisting()
  End Function

  ''' <summary>
  ''' キー入力を受け取るアクティブなフォームと、フォーカスのある TextBox。
  ''' </summary>
  Function Typist() As TextBox
    Dim f As New Form
    Dim box As New TextBox
    f.Controls.Add(box)
    f.Show()
    f.Activate()
    ' Keystrokes the window sends for a scan land in this box only while its form is active and
    ' the box has focus.
    box.Focus()
    WaitFor(Function() Form.ActiveForm Is f AndAlso box.Focused)
    Return box
  End Function
End Module
