<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SKT330Win
  Inherits System.Windows.Forms.Form

  'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Windows フォーム デザイナーで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
  'Windows フォーム デザイナーを使用して変更できます。  
  'コード エディターを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SKT330Win))
    Me.cmbPortName = New System.Windows.Forms.ComboBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.RadioButton3 = New System.Windows.Forms.RadioButton()
    Me.RadioButton2 = New System.Windows.Forms.RadioButton()
    Me.RadioButton1 = New System.Windows.Forms.RadioButton()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.RadioButton5 = New System.Windows.Forms.RadioButton()
    Me.RadioButton4 = New System.Windows.Forms.RadioButton()
    Me.cmbBaudRate = New System.Windows.Forms.ComboBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.RadioButton9 = New System.Windows.Forms.RadioButton()
    Me.RadioButton8 = New System.Windows.Forms.RadioButton()
    Me.RadioButton7 = New System.Windows.Forms.RadioButton()
    Me.RadioButton6 = New System.Windows.Forms.RadioButton()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
    Me.GroupBox4 = New System.Windows.Forms.GroupBox()
    Me.RadioButton11 = New System.Windows.Forms.RadioButton()
    Me.RadioButton10 = New System.Windows.Forms.RadioButton()
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.transProtocol = New System.Windows.Forms.ComboBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.設定画面ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.終了ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.接続ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ライセンス登録ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.CheckBox1 = New System.Windows.Forms.CheckBox()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.GroupBox4.SuspendLayout()
    Me.ContextMenuStrip1.SuspendLayout()
    Me.MenuStrip1.SuspendLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cmbPortName
    '
    Me.cmbPortName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmbPortName.FormattingEnabled = True
    Me.cmbPortName.Location = New System.Drawing.Point(16, 53)
    Me.cmbPortName.Margin = New System.Windows.Forms.Padding(4)
    Me.cmbPortName.Name = "cmbPortName"
    Me.cmbPortName.Size = New System.Drawing.Size(130, 23)
    Me.cmbPortName.TabIndex = 0
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label1.Location = New System.Drawing.Point(13, 35)
    Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(119, 15)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "シリアルポート"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.RadioButton3)
    Me.GroupBox1.Controls.Add(Me.RadioButton2)
    Me.GroupBox1.Controls.Add(Me.RadioButton1)
    Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(170, 35)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(104, 113)
    Me.GroupBox1.TabIndex = 3
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "パリティ"
    '
    'RadioButton3
    '
    Me.RadioButton3.AutoSize = True
    Me.RadioButton3.Location = New System.Drawing.Point(12, 81)
    Me.RadioButton3.Name = "RadioButton3"
    Me.RadioButton3.Size = New System.Drawing.Size(57, 19)
    Me.RadioButton3.TabIndex = 2
    Me.RadioButton3.Text = "奇数"
    Me.RadioButton3.UseVisualStyleBackColor = True
    '
    'RadioButton2
    '
    Me.RadioButton2.AutoSize = True
    Me.RadioButton2.Location = New System.Drawing.Point(13, 51)
    Me.RadioButton2.Name = "RadioButton2"
    Me.RadioButton2.Size = New System.Drawing.Size(57, 19)
    Me.RadioButton2.TabIndex = 1
    Me.RadioButton2.Text = "偶数"
    Me.RadioButton2.UseVisualStyleBackColor = True
    '
    'RadioButton1
    '
    Me.RadioButton1.AutoSize = True
    Me.RadioButton1.Checked = True
    Me.RadioButton1.Location = New System.Drawing.Point(14, 24)
    Me.RadioButton1.Name = "RadioButton1"
    Me.RadioButton1.Size = New System.Drawing.Size(57, 19)
    Me.RadioButton1.TabIndex = 0
    Me.RadioButton1.TabStop = True
    Me.RadioButton1.Text = "なし" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.RadioButton1.UseVisualStyleBackColor = True
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.RadioButton5)
    Me.GroupBox2.Controls.Add(Me.RadioButton4)
    Me.GroupBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.GroupBox2.Location = New System.Drawing.Point(170, 160)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(104, 76)
    Me.GroupBox2.TabIndex = 4
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "ストップ"
    '
    'RadioButton5
    '
    Me.RadioButton5.AutoSize = True
    Me.RadioButton5.Location = New System.Drawing.Point(12, 46)
    Me.RadioButton5.Name = "RadioButton5"
    Me.RadioButton5.Size = New System.Drawing.Size(57, 19)
    Me.RadioButton5.TabIndex = 1
    Me.RadioButton5.Text = "2bit"
    Me.RadioButton5.UseVisualStyleBackColor = True
    '
    'RadioButton4
    '
    Me.RadioButton4.AutoSize = True
    Me.RadioButton4.Checked = True
    Me.RadioButton4.Location = New System.Drawing.Point(12, 21)
    Me.RadioButton4.Name = "RadioButton4"
    Me.RadioButton4.Size = New System.Drawing.Size(57, 19)
    Me.RadioButton4.TabIndex = 0
    Me.RadioButton4.TabStop = True
    Me.RadioButton4.Text = "1bit"
    Me.RadioButton4.UseVisualStyleBackColor = True
    '
    'cmbBaudRate
    '
    Me.cmbBaudRate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cmbBaudRate.FormattingEnabled = True
    Me.cmbBaudRate.Location = New System.Drawing.Point(16, 125)
    Me.cmbBaudRate.Name = "cmbBaudRate"
    Me.cmbBaudRate.Size = New System.Drawing.Size(130, 23)
    Me.cmbBaudRate.TabIndex = 1
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label2.Location = New System.Drawing.Point(13, 108)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(71, 15)
    Me.Label2.TabIndex = 5
    Me.Label2.Text = "通信速度"
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.RadioButton9)
    Me.GroupBox3.Controls.Add(Me.RadioButton8)
    Me.GroupBox3.Controls.Add(Me.RadioButton7)
    Me.GroupBox3.Controls.Add(Me.RadioButton6)
    Me.GroupBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.GroupBox3.Location = New System.Drawing.Point(291, 35)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(182, 144)
    Me.GroupBox3.TabIndex = 5
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "フロー制御"
    '
    'RadioButton9
    '
    Me.RadioButton9.AutoSize = True
    Me.RadioButton9.Location = New System.Drawing.Point(10, 113)
    Me.RadioButton9.Name = "RadioButton9"
    Me.RadioButton9.Size = New System.Drawing.Size(153, 19)
    Me.RadioButton9.TabIndex = 3
    Me.RadioButton9.Text = "RTS/CTS+XON/XOFF"
    Me.RadioButton9.UseVisualStyleBackColor = True
    '
    'RadioButton8
    '
    Me.RadioButton8.AutoSize = True
    Me.RadioButton8.Location = New System.Drawing.Point(10, 83)
    Me.RadioButton8.Name = "RadioButton8"
    Me.RadioButton8.Size = New System.Drawing.Size(89, 19)
    Me.RadioButton8.TabIndex = 2
    Me.RadioButton8.Text = "XON/XOFF"
    Me.RadioButton8.UseVisualStyleBackColor = True
    '
    'RadioButton7
    '
    Me.RadioButton7.AutoSize = True
    Me.RadioButton7.Location = New System.Drawing.Point(10, 53)
    Me.RadioButton7.Name = "RadioButton7"
    Me.RadioButton7.Size = New System.Drawing.Size(81, 19)
    Me.RadioButton7.TabIndex = 1
    Me.RadioButton7.Text = "RTS/CTS"
    Me.RadioButton7.UseVisualStyleBackColor = True
    '
    'RadioButton6
    '
    Me.RadioButton6.AutoSize = True
    Me.RadioButton6.Checked = True
    Me.RadioButton6.Location = New System.Drawing.Point(10, 25)
    Me.RadioButton6.Name = "RadioButton6"
    Me.RadioButton6.Size = New System.Drawing.Size(57, 19)
    Me.RadioButton6.TabIndex = 0
    Me.RadioButton6.TabStop = True
    Me.RadioButton6.Text = "なし"
    Me.RadioButton6.UseVisualStyleBackColor = True
    '
    'Button1
    '
    Me.Button1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Button1.Location = New System.Drawing.Point(16, 267)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(62, 27)
    Me.Button1.TabIndex = 6
    Me.Button1.Text = "接続"
    Me.Button1.UseVisualStyleBackColor = True
    '
    'Button2
    '
    Me.Button2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Button2.Location = New System.Drawing.Point(170, 267)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(61, 27)
    Me.Button2.TabIndex = 7
    Me.Button2.Text = "終了"
    Me.Button2.UseVisualStyleBackColor = True
    '
    'SerialPort1
    '
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.RadioButton11)
    Me.GroupBox4.Controls.Add(Me.RadioButton10)
    Me.GroupBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.GroupBox4.Location = New System.Drawing.Point(16, 160)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(105, 77)
    Me.GroupBox4.TabIndex = 2
    Me.GroupBox4.TabStop = False
    Me.GroupBox4.Text = "データ"
    '
    'RadioButton11
    '
    Me.RadioButton11.AutoSize = True
    Me.RadioButton11.Location = New System.Drawing.Point(8, 51)
    Me.RadioButton11.Name = "RadioButton11"
    Me.RadioButton11.Size = New System.Drawing.Size(57, 19)
    Me.RadioButton11.TabIndex = 1
    Me.RadioButton11.Text = "7bit"
    Me.RadioButton11.UseVisualStyleBackColor = True
    '
    'RadioButton10
    '
    Me.RadioButton10.AutoSize = True
    Me.RadioButton10.Checked = True
    Me.RadioButton10.Location = New System.Drawing.Point(10, 22)
    Me.RadioButton10.Name = "RadioButton10"
    Me.RadioButton10.Size = New System.Drawing.Size(57, 19)
    Me.RadioButton10.TabIndex = 0
    Me.RadioButton10.TabStop = True
    Me.RadioButton10.Text = "8bit"
    Me.RadioButton10.UseVisualStyleBackColor = True
    '
    'Timer1
    '
    Me.Timer1.Interval = 300
    '
    'transProtocol
    '
    Me.transProtocol.FormattingEnabled = True
    Me.transProtocol.Location = New System.Drawing.Point(291, 204)
    Me.transProtocol.Name = "transProtocol"
    Me.transProtocol.Size = New System.Drawing.Size(182, 23)
    Me.transProtocol.TabIndex = 13
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(288, 186)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(71, 15)
    Me.Label3.TabIndex = 14
    Me.Label3.Text = "伝送手順"
    '
    'NotifyIcon1
    '
    Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
    Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
    Me.NotifyIcon1.Text = "SKT330 for Win"
    Me.NotifyIcon1.Visible = True
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.設定画面ToolStripMenuItem, Me.終了ToolStripMenuItem1})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(123, 48)
    '
    '設定画面ToolStripMenuItem
    '
    Me.設定画面ToolStripMenuItem.Name = "設定画面ToolStripMenuItem"
    Me.設定画面ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
    Me.設定画面ToolStripMenuItem.Text = "設定画面"
    '
    '終了ToolStripMenuItem1
    '
    Me.終了ToolStripMenuItem1.Name = "終了ToolStripMenuItem1"
    Me.終了ToolStripMenuItem1.Size = New System.Drawing.Size(122, 22)
    Me.終了ToolStripMenuItem1.Text = "終了"
    '
    'MenuStrip1
    '
    Me.MenuStrip1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルToolStripMenuItem, Me.ヘルプToolStripMenuItem})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(479, 24)
    Me.MenuStrip1.TabIndex = 16
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'ファイルToolStripMenuItem
    '
    Me.ファイルToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.接続ToolStripMenuItem, Me.終了ToolStripMenuItem})
    Me.ファイルToolStripMenuItem.Name = "ファイルToolStripMenuItem"
    Me.ファイルToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
    Me.ファイルToolStripMenuItem.Text = "ファイル"
    '
    '接続ToolStripMenuItem
    '
    Me.接続ToolStripMenuItem.Name = "接続ToolStripMenuItem"
    Me.接続ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
    Me.接続ToolStripMenuItem.Text = "接続"
    '
    '終了ToolStripMenuItem
    '
    Me.終了ToolStripMenuItem.Name = "終了ToolStripMenuItem"
    Me.終了ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
    Me.終了ToolStripMenuItem.Text = "終了"
    '
    'ヘルプToolStripMenuItem
    '
    Me.ヘルプToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ライセンス登録ToolStripMenuItem, Me.バージョン情報ToolStripMenuItem})
    Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
    Me.ヘルプToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
    Me.ヘルプToolStripMenuItem.Text = "ヘルプ"
    '
    'ライセンス登録ToolStripMenuItem
    '
    Me.ライセンス登録ToolStripMenuItem.Name = "ライセンス登録ToolStripMenuItem"
    Me.ライセンス登録ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
    Me.ライセンス登録ToolStripMenuItem.Text = "ライセンス登録"
    '
    'バージョン情報ToolStripMenuItem
    '
    Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
    Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
    Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
    '
    'CheckBox1
    '
    Me.CheckBox1.AutoSize = True
    Me.CheckBox1.Location = New System.Drawing.Point(291, 246)
    Me.CheckBox1.Name = "CheckBox1"
    Me.CheckBox1.Size = New System.Drawing.Size(138, 19)
    Me.CheckBox1.TabIndex = 17
    Me.CheckBox1.Text = "Suffix : Enter"
    Me.CheckBox1.UseVisualStyleBackColor = True
    '
    'PictureBox1
    '
    Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaption
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(389, -4)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(90, 30)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.PictureBox1.TabIndex = 18
    Me.PictureBox1.TabStop = False
    '
    'SKT330Win
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(479, 304)
    Me.Controls.Add(Me.PictureBox1)
    Me.Controls.Add(Me.CheckBox1)
    Me.Controls.Add(Me.cmbPortName)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.MenuStrip1)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.transProtocol)
    Me.Controls.Add(Me.GroupBox3)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.Button2)
    Me.Controls.Add(Me.GroupBox4)
    Me.Controls.Add(Me.cmbBaudRate)
    Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Margin = New System.Windows.Forms.Padding(4)
    Me.MaximizeBox = False
    Me.Name = "SKT330Win"
    Me.Text = "SKT330 for Win Ver 1.2"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    Me.ContextMenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
    Friend WithEvents cmbPortName As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents transProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 接続ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ライセンス登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents 設定画面ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents 終了ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
