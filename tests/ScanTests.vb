''' <summary>
''' Sends STX-ETX frames from the scanner end and checks what the window types into a focused text
''' box and what it replies. A complete frame's payload is typed and answered with ACK, whether it
''' arrives whole, split over two writes, or packed with further frames; each frame gets its own
''' ACK. A frame left without ETX gets a NAK within 700 ms and is dropped. Bytes before STX are
''' skipped, and an empty frame types nothing and gets no ACK.
''' </summary>
Public Class ScanTests
  Const STX As String = ChrW(2)
  Const ETX As String = ChrW(3)
  Const ACK As String = ChrW(6)
  Const NAK As String = ChrW(21)

  <Fact>
  Public Sub ScanIsTypedAndAcked()
    Using win As SKT330Win = StartWin(), scanner = OpenScanner()
      Dim box As TextBox = Typist()
      Scan(win, scanner, STX & "4901234567894" & ETX)
      Assert.Equal("4901234567894", box.Text)
      Assert.Equal(ACK, Answers(scanner, 200))

      ' 2 回に分かれて届いたフレーム
      box.Clear()
      Scan(win, scanner, STX & "AB")
      Scan(win, scanner, "C" & ETX)
      Assert.Equal("ABC", box.Text)
      Assert.Equal(ACK, Answers(scanner, 200))

      ' 1 回で届いた 2 つのフレームと、次のフレームの始め
      box.Clear()
      Scan(win, scanner, STX & "12" & ETX & STX & "34" & ETX & STX & "5")
      Scan(win, scanner, "6" & ETX)
      Assert.Equal("123456", box.Text)
      Assert.Equal(ACK & ACK & ACK, Answers(scanner, 200))
      box.FindForm().Dispose()
    End Using
  End Sub

  <Fact>
  Public Sub IncompleteFrameIsNakedAndDropped()
    Using win As SKT330Win = StartWin(), scanner = OpenScanner()
      Dim box As TextBox = Typist()
      Scan(win, scanner, STX & "12")
      Assert.Equal(NAK, Answers(scanner, 700))

      Scan(win, scanner, STX & "34" & ETX)
      Assert.Equal("34", box.Text)
      Assert.Equal(ACK, Answers(scanner, 200))
      box.FindForm().Dispose()
    End Using
  End Sub

  <Fact>
  Public Sub BytesBeforeStxAndEmptyFrameAreNotTyped()
    Using win As SKT330Win = StartWin(), scanner = OpenScanner()
      Dim box As TextBox = Typist()
      Scan(win, scanner, "XY" & STX & "56" & ETX)
      Assert.Equal("56", box.Text)
      Assert.Equal(ACK, Answers(scanner, 200))

      Scan(win, scanner, STX & ETX)
      Assert.DoesNotContain(ACK, Answers(scanner, 200))
      Assert.Equal("56", box.Text)
      box.FindForm().Dispose()
    End Using
  End Sub
End Class
