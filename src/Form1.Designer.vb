Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
#Region "Windows フォーム デザイナ生成コード "
	
	'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ToolTip1.Active = True
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.EdgeSelG3 = New System.Windows.Forms.GroupBox
		Me.Edge1_3 = New System.Windows.Forms.RadioButton
		Me.Edge2_3 = New System.Windows.Forms.RadioButton
		Me.Divider3 = New System.Windows.Forms.ComboBox
		Me.BaseTimer3 = New System.Windows.Forms.ComboBox
		Me.ListCnt3 = New System.Windows.Forms.ListBox
		Me.CmdStart3 = New System.Windows.Forms.Button
		Me.MeasTimer3 = New System.Windows.Forms.Timer(components)
		Me.LblFifolen3 = New System.Windows.Forms.Label
		Me.EtcMessage3 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.EdgeSelG2 = New System.Windows.Forms.GroupBox
		Me.Edge1_2 = New System.Windows.Forms.RadioButton
		Me.Edge2_2 = New System.Windows.Forms.RadioButton
		Me.Divider2 = New System.Windows.Forms.ComboBox
		Me.BaseTimer2 = New System.Windows.Forms.ComboBox
		Me.ListCnt2 = New System.Windows.Forms.ListBox
		Me.CmdStart2 = New System.Windows.Forms.Button
		Me.MeasTimer2 = New System.Windows.Forms.Timer(components)
		Me.EtcMessage2 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.LblFifolen2 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.MeasTimer1 = New System.Windows.Forms.Timer(components)
		Me.CmdStart1 = New System.Windows.Forms.Button
		Me.ListCnt1 = New System.Windows.Forms.ListBox
		Me.BaseTimer1 = New System.Windows.Forms.ComboBox
		Me.Divider1 = New System.Windows.Forms.ComboBox
		Me.EdgeSelG1 = New System.Windows.Forms.GroupBox
		Me.Edge2_1 = New System.Windows.Forms.RadioButton
		Me.Edge1_1 = New System.Windows.Forms.RadioButton
		Me.Label2 = New System.Windows.Forms.Label
		Me.EtcMessage1 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.LblFifolen1 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Text = "Form1"
		Me.ClientSize = New System.Drawing.Size(633, 444)
		Me.Location = New System.Drawing.Point(4, 30)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		Me.ControlBox = True
		Me.Enabled = True
		Me.KeyPreview = False
		Me.MaximizeBox = True
		Me.MinimizeBox = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "Form1"
		Me.Timer1.Enabled = False
		Me.Timer1.Interval = 300
		Me.Frame3.Text = "Ch3"
		Me.Frame3.Size = New System.Drawing.Size(601, 137)
		Me.Frame3.Location = New System.Drawing.Point(16, 296)
		Me.Frame3.TabIndex = 19
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Enabled = True
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Visible = True
		Me.Frame3.Name = "Frame3"
		Me.EdgeSelG3.Text = "入力エッジ"
		Me.EdgeSelG3.Size = New System.Drawing.Size(81, 57)
		Me.EdgeSelG3.Location = New System.Drawing.Point(8, 64)
		Me.EdgeSelG3.TabIndex = 24
		Me.EdgeSelG3.BackColor = System.Drawing.SystemColors.Control
		Me.EdgeSelG3.Enabled = True
		Me.EdgeSelG3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EdgeSelG3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EdgeSelG3.Visible = True
		Me.EdgeSelG3.Name = "EdgeSelG3"
		Me.Edge1_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge1_3.Text = "立上り"
		Me.Edge1_3.Size = New System.Drawing.Size(57, 17)
		Me.Edge1_3.Location = New System.Drawing.Point(8, 16)
		Me.Edge1_3.TabIndex = 26
		Me.Edge1_3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge1_3.BackColor = System.Drawing.SystemColors.Control
		Me.Edge1_3.CausesValidation = True
		Me.Edge1_3.Enabled = True
		Me.Edge1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Edge1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Edge1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Edge1_3.Appearance = System.Windows.Forms.Appearance.Normal
		Me.Edge1_3.TabStop = True
		Me.Edge1_3.Checked = False
		Me.Edge1_3.Visible = True
		Me.Edge1_3.Name = "Edge1_3"
		Me.Edge2_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge2_3.Text = "立下り"
		Me.Edge2_3.Size = New System.Drawing.Size(65, 17)
		Me.Edge2_3.Location = New System.Drawing.Point(8, 32)
		Me.Edge2_3.TabIndex = 25
		Me.Edge2_3.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge2_3.BackColor = System.Drawing.SystemColors.Control
		Me.Edge2_3.CausesValidation = True
		Me.Edge2_3.Enabled = True
		Me.Edge2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Edge2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Edge2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Edge2_3.Appearance = System.Windows.Forms.Appearance.Normal
		Me.Edge2_3.TabStop = True
		Me.Edge2_3.Checked = False
		Me.Edge2_3.Visible = True
		Me.Edge2_3.Name = "Edge2_3"
		Me.Divider3.Size = New System.Drawing.Size(81, 20)
		Me.Divider3.Location = New System.Drawing.Point(112, 32)
		Me.Divider3.Items.AddRange(New Object(){"1/1", "1/10", "1/100", "1/1000", "1/10000", "1/100000"})
		Me.Divider3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Divider3.TabIndex = 23
		Me.Divider3.BackColor = System.Drawing.SystemColors.Window
		Me.Divider3.CausesValidation = True
		Me.Divider3.Enabled = True
		Me.Divider3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Divider3.IntegralHeight = True
		Me.Divider3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Divider3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Divider3.Sorted = False
		Me.Divider3.TabStop = True
		Me.Divider3.Visible = True
		Me.Divider3.Name = "Divider3"
		Me.BaseTimer3.Size = New System.Drawing.Size(81, 20)
		Me.BaseTimer3.Location = New System.Drawing.Point(8, 32)
		Me.BaseTimer3.Items.AddRange(New Object(){"100ns", "1us", "10us", "100us", "1ms"})
		Me.BaseTimer3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.BaseTimer3.TabIndex = 22
		Me.BaseTimer3.BackColor = System.Drawing.SystemColors.Window
		Me.BaseTimer3.CausesValidation = True
		Me.BaseTimer3.Enabled = True
		Me.BaseTimer3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BaseTimer3.IntegralHeight = True
		Me.BaseTimer3.Cursor = System.Windows.Forms.Cursors.Default
		Me.BaseTimer3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BaseTimer3.Sorted = False
		Me.BaseTimer3.TabStop = True
		Me.BaseTimer3.Visible = True
		Me.BaseTimer3.Name = "BaseTimer3"
		Me.ListCnt3.Size = New System.Drawing.Size(281, 91)
		Me.ListCnt3.Location = New System.Drawing.Point(304, 32)
		Me.ListCnt3.Items.AddRange(New Object(){"ListCnt3"})
		Me.ListCnt3.TabIndex = 21
		Me.ListCnt3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ListCnt3.BackColor = System.Drawing.SystemColors.Window
		Me.ListCnt3.CausesValidation = True
		Me.ListCnt3.Enabled = True
		Me.ListCnt3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListCnt3.IntegralHeight = True
		Me.ListCnt3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListCnt3.SelectionMode = System.Windows.Forms.SelectionMode.One
		Me.ListCnt3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ListCnt3.Sorted = False
		Me.ListCnt3.TabStop = True
		Me.ListCnt3.Visible = True
		Me.ListCnt3.MultiColumn = False
		Me.ListCnt3.Name = "ListCnt3"
		Me.CmdStart3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CmdStart3.Text = "ログ開始"
		Me.CmdStart3.Size = New System.Drawing.Size(89, 25)
		Me.CmdStart3.Location = New System.Drawing.Point(208, 32)
		Me.CmdStart3.TabIndex = 20
		Me.CmdStart3.BackColor = System.Drawing.SystemColors.Control
		Me.CmdStart3.CausesValidation = True
		Me.CmdStart3.Enabled = True
		Me.CmdStart3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdStart3.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdStart3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdStart3.TabStop = True
		Me.CmdStart3.Name = "CmdStart3"
		Me.MeasTimer3.Enabled = False
		Me.MeasTimer3.Interval = 100
		Me.LblFifolen3.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.LblFifolen3.Size = New System.Drawing.Size(89, 25)
		Me.LblFifolen3.Location = New System.Drawing.Point(208, 64)
		Me.LblFifolen3.TabIndex = 37
		Me.LblFifolen3.BackColor = System.Drawing.SystemColors.Control
		Me.LblFifolen3.Enabled = True
		Me.LblFifolen3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblFifolen3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblFifolen3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblFifolen3.UseMnemonic = True
		Me.LblFifolen3.Visible = True
		Me.LblFifolen3.AutoSize = False
		Me.LblFifolen3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblFifolen3.Name = "LblFifolen3"
		Me.EtcMessage3.Size = New System.Drawing.Size(201, 25)
		Me.EtcMessage3.Location = New System.Drawing.Point(96, 96)
		Me.EtcMessage3.TabIndex = 36
		Me.EtcMessage3.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.EtcMessage3.BackColor = System.Drawing.SystemColors.Control
		Me.EtcMessage3.Enabled = True
		Me.EtcMessage3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtcMessage3.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtcMessage3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtcMessage3.UseMnemonic = True
		Me.EtcMessage3.Visible = True
		Me.EtcMessage3.AutoSize = False
		Me.EtcMessage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtcMessage3.Name = "EtcMessage3"
		Me.Label9.Text = "FIFOバッファ使用率"
		Me.Label9.Size = New System.Drawing.Size(105, 17)
		Me.Label9.Location = New System.Drawing.Point(96, 72)
		Me.Label9.TabIndex = 33
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Enabled = True
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.UseMnemonic = True
		Me.Label9.Visible = True
		Me.Label9.AutoSize = False
		Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label9.Name = "Label9"
		Me.Label8.Text = "入力分周器"
		Me.Label8.Size = New System.Drawing.Size(73, 17)
		Me.Label8.Location = New System.Drawing.Point(112, 16)
		Me.Label8.TabIndex = 28
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Enabled = True
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.UseMnemonic = True
		Me.Label8.Visible = True
		Me.Label8.AutoSize = False
		Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label8.Name = "Label8"
		Me.Label7.Text = "基準タイマー"
		Me.Label7.Size = New System.Drawing.Size(81, 17)
		Me.Label7.Location = New System.Drawing.Point(16, 16)
		Me.Label7.TabIndex = 27
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Enabled = True
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.UseMnemonic = True
		Me.Label7.Visible = True
		Me.Label7.AutoSize = False
		Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label7.Name = "Label7"
		Me.Frame2.Text = "Ch2"
		Me.Frame2.Size = New System.Drawing.Size(601, 137)
		Me.Frame2.Location = New System.Drawing.Point(16, 152)
		Me.Frame2.TabIndex = 9
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Enabled = True
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Visible = True
		Me.Frame2.Name = "Frame2"
		Me.EdgeSelG2.Text = "入力エッジ"
		Me.EdgeSelG2.Size = New System.Drawing.Size(81, 57)
		Me.EdgeSelG2.Location = New System.Drawing.Point(8, 64)
		Me.EdgeSelG2.TabIndex = 14
		Me.EdgeSelG2.BackColor = System.Drawing.SystemColors.Control
		Me.EdgeSelG2.Enabled = True
		Me.EdgeSelG2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EdgeSelG2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EdgeSelG2.Visible = True
		Me.EdgeSelG2.Name = "EdgeSelG2"
		Me.Edge1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge1_2.Text = "立上り"
		Me.Edge1_2.Size = New System.Drawing.Size(57, 17)
		Me.Edge1_2.Location = New System.Drawing.Point(8, 16)
		Me.Edge1_2.TabIndex = 16
		Me.Edge1_2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge1_2.BackColor = System.Drawing.SystemColors.Control
		Me.Edge1_2.CausesValidation = True
		Me.Edge1_2.Enabled = True
		Me.Edge1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Edge1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Edge1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Edge1_2.Appearance = System.Windows.Forms.Appearance.Normal
		Me.Edge1_2.TabStop = True
		Me.Edge1_2.Checked = False
		Me.Edge1_2.Visible = True
		Me.Edge1_2.Name = "Edge1_2"
		Me.Edge2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge2_2.Text = "立下り"
		Me.Edge2_2.Size = New System.Drawing.Size(65, 17)
		Me.Edge2_2.Location = New System.Drawing.Point(8, 32)
		Me.Edge2_2.TabIndex = 15
		Me.Edge2_2.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge2_2.BackColor = System.Drawing.SystemColors.Control
		Me.Edge2_2.CausesValidation = True
		Me.Edge2_2.Enabled = True
		Me.Edge2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Edge2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Edge2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Edge2_2.Appearance = System.Windows.Forms.Appearance.Normal
		Me.Edge2_2.TabStop = True
		Me.Edge2_2.Checked = False
		Me.Edge2_2.Visible = True
		Me.Edge2_2.Name = "Edge2_2"
		Me.Divider2.Size = New System.Drawing.Size(81, 20)
		Me.Divider2.Location = New System.Drawing.Point(112, 32)
		Me.Divider2.Items.AddRange(New Object(){"1/1", "1/10", "1/100", "1/1000", "1/10000", "1/100000"})
		Me.Divider2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Divider2.TabIndex = 13
		Me.Divider2.BackColor = System.Drawing.SystemColors.Window
		Me.Divider2.CausesValidation = True
		Me.Divider2.Enabled = True
		Me.Divider2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Divider2.IntegralHeight = True
		Me.Divider2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Divider2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Divider2.Sorted = False
		Me.Divider2.TabStop = True
		Me.Divider2.Visible = True
		Me.Divider2.Name = "Divider2"
		Me.BaseTimer2.Size = New System.Drawing.Size(81, 20)
		Me.BaseTimer2.Location = New System.Drawing.Point(8, 32)
		Me.BaseTimer2.Items.AddRange(New Object(){"100ns", "1us", "10us", "100us", "1ms"})
		Me.BaseTimer2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.BaseTimer2.TabIndex = 12
		Me.BaseTimer2.BackColor = System.Drawing.SystemColors.Window
		Me.BaseTimer2.CausesValidation = True
		Me.BaseTimer2.Enabled = True
		Me.BaseTimer2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BaseTimer2.IntegralHeight = True
		Me.BaseTimer2.Cursor = System.Windows.Forms.Cursors.Default
		Me.BaseTimer2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BaseTimer2.Sorted = False
		Me.BaseTimer2.TabStop = True
		Me.BaseTimer2.Visible = True
		Me.BaseTimer2.Name = "BaseTimer2"
		Me.ListCnt2.Size = New System.Drawing.Size(281, 91)
		Me.ListCnt2.Location = New System.Drawing.Point(304, 32)
		Me.ListCnt2.Items.AddRange(New Object(){"ListCnt2"})
		Me.ListCnt2.TabIndex = 11
		Me.ListCnt2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ListCnt2.BackColor = System.Drawing.SystemColors.Window
		Me.ListCnt2.CausesValidation = True
		Me.ListCnt2.Enabled = True
		Me.ListCnt2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListCnt2.IntegralHeight = True
		Me.ListCnt2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListCnt2.SelectionMode = System.Windows.Forms.SelectionMode.One
		Me.ListCnt2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ListCnt2.Sorted = False
		Me.ListCnt2.TabStop = True
		Me.ListCnt2.Visible = True
		Me.ListCnt2.MultiColumn = False
		Me.ListCnt2.Name = "ListCnt2"
		Me.CmdStart2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CmdStart2.Text = "ログ開始"
		Me.CmdStart2.Size = New System.Drawing.Size(89, 25)
		Me.CmdStart2.Location = New System.Drawing.Point(208, 32)
		Me.CmdStart2.TabIndex = 10
		Me.CmdStart2.BackColor = System.Drawing.SystemColors.Control
		Me.CmdStart2.CausesValidation = True
		Me.CmdStart2.Enabled = True
		Me.CmdStart2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdStart2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdStart2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdStart2.TabStop = True
		Me.CmdStart2.Name = "CmdStart2"
		Me.MeasTimer2.Enabled = False
		Me.MeasTimer2.Interval = 100
		Me.EtcMessage2.Size = New System.Drawing.Size(201, 25)
		Me.EtcMessage2.Location = New System.Drawing.Point(96, 96)
		Me.EtcMessage2.TabIndex = 35
		Me.EtcMessage2.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.EtcMessage2.BackColor = System.Drawing.SystemColors.Control
		Me.EtcMessage2.Enabled = True
		Me.EtcMessage2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtcMessage2.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtcMessage2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtcMessage2.UseMnemonic = True
		Me.EtcMessage2.Visible = True
		Me.EtcMessage2.AutoSize = False
		Me.EtcMessage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtcMessage2.Name = "EtcMessage2"
		Me.Label6.Text = "FIFOバッファ使用率"
		Me.Label6.Size = New System.Drawing.Size(105, 17)
		Me.Label6.Location = New System.Drawing.Point(96, 72)
		Me.Label6.TabIndex = 32
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Enabled = True
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.UseMnemonic = True
		Me.Label6.Visible = True
		Me.Label6.AutoSize = False
		Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label6.Name = "Label6"
		Me.LblFifolen2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.LblFifolen2.Size = New System.Drawing.Size(89, 25)
		Me.LblFifolen2.Location = New System.Drawing.Point(208, 64)
		Me.LblFifolen2.TabIndex = 31
		Me.LblFifolen2.BackColor = System.Drawing.SystemColors.Control
		Me.LblFifolen2.Enabled = True
		Me.LblFifolen2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblFifolen2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblFifolen2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblFifolen2.UseMnemonic = True
		Me.LblFifolen2.Visible = True
		Me.LblFifolen2.AutoSize = False
		Me.LblFifolen2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblFifolen2.Name = "LblFifolen2"
		Me.Label5.Text = "入力分周器"
		Me.Label5.Size = New System.Drawing.Size(73, 17)
		Me.Label5.Location = New System.Drawing.Point(112, 16)
		Me.Label5.TabIndex = 18
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Enabled = True
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.UseMnemonic = True
		Me.Label5.Visible = True
		Me.Label5.AutoSize = False
		Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label5.Name = "Label5"
		Me.Label4.Text = "基準タイマー"
		Me.Label4.Size = New System.Drawing.Size(81, 17)
		Me.Label4.Location = New System.Drawing.Point(16, 16)
		Me.Label4.TabIndex = 17
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Enabled = True
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.UseMnemonic = True
		Me.Label4.Visible = True
		Me.Label4.AutoSize = False
		Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label4.Name = "Label4"
		Me.Frame1.Text = "Ch1"
		Me.Frame1.Size = New System.Drawing.Size(601, 137)
		Me.Frame1.Location = New System.Drawing.Point(16, 8)
		Me.Frame1.TabIndex = 0
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Enabled = True
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Visible = True
		Me.Frame1.Name = "Frame1"
		Me.MeasTimer1.Enabled = False
		Me.MeasTimer1.Interval = 100
		Me.CmdStart1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.CmdStart1.Text = "ログ開始"
		Me.CmdStart1.Size = New System.Drawing.Size(89, 25)
		Me.CmdStart1.Location = New System.Drawing.Point(208, 32)
		Me.CmdStart1.TabIndex = 8
		Me.CmdStart1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdStart1.CausesValidation = True
		Me.CmdStart1.Enabled = True
		Me.CmdStart1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdStart1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdStart1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdStart1.TabStop = True
		Me.CmdStart1.Name = "CmdStart1"
		Me.ListCnt1.Size = New System.Drawing.Size(281, 91)
		Me.ListCnt1.Location = New System.Drawing.Point(304, 32)
		Me.ListCnt1.Items.AddRange(New Object(){"ListCnt1"})
		Me.ListCnt1.TabIndex = 7
		Me.ListCnt1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ListCnt1.BackColor = System.Drawing.SystemColors.Window
		Me.ListCnt1.CausesValidation = True
		Me.ListCnt1.Enabled = True
		Me.ListCnt1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListCnt1.IntegralHeight = True
		Me.ListCnt1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListCnt1.SelectionMode = System.Windows.Forms.SelectionMode.One
		Me.ListCnt1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ListCnt1.Sorted = False
		Me.ListCnt1.TabStop = True
		Me.ListCnt1.Visible = True
		Me.ListCnt1.MultiColumn = False
		Me.ListCnt1.Name = "ListCnt1"
		Me.BaseTimer1.Size = New System.Drawing.Size(81, 20)
		Me.BaseTimer1.Location = New System.Drawing.Point(8, 32)
		Me.BaseTimer1.Items.AddRange(New Object(){"100ns", "1us", "10us", "100us", "1ms"})
		Me.BaseTimer1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.BaseTimer1.TabIndex = 5
		Me.BaseTimer1.BackColor = System.Drawing.SystemColors.Window
		Me.BaseTimer1.CausesValidation = True
		Me.BaseTimer1.Enabled = True
		Me.BaseTimer1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.BaseTimer1.IntegralHeight = True
		Me.BaseTimer1.Cursor = System.Windows.Forms.Cursors.Default
		Me.BaseTimer1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BaseTimer1.Sorted = False
		Me.BaseTimer1.TabStop = True
		Me.BaseTimer1.Visible = True
		Me.BaseTimer1.Name = "BaseTimer1"
		Me.Divider1.Size = New System.Drawing.Size(81, 20)
		Me.Divider1.Location = New System.Drawing.Point(112, 32)
		Me.Divider1.Items.AddRange(New Object(){"1/1", "1/10", "1/100", "1/1000", "1/10000", "1/100000"})
		Me.Divider1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Divider1.TabIndex = 4
		Me.Divider1.BackColor = System.Drawing.SystemColors.Window
		Me.Divider1.CausesValidation = True
		Me.Divider1.Enabled = True
		Me.Divider1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Divider1.IntegralHeight = True
		Me.Divider1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Divider1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Divider1.Sorted = False
		Me.Divider1.TabStop = True
		Me.Divider1.Visible = True
		Me.Divider1.Name = "Divider1"
		Me.EdgeSelG1.Text = "入力エッジ"
		Me.EdgeSelG1.Size = New System.Drawing.Size(81, 57)
		Me.EdgeSelG1.Location = New System.Drawing.Point(8, 64)
		Me.EdgeSelG1.TabIndex = 1
		Me.EdgeSelG1.BackColor = System.Drawing.SystemColors.Control
		Me.EdgeSelG1.Enabled = True
		Me.EdgeSelG1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EdgeSelG1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EdgeSelG1.Visible = True
		Me.EdgeSelG1.Name = "EdgeSelG1"
		Me.Edge2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge2_1.Text = "立下り"
		Me.Edge2_1.Size = New System.Drawing.Size(65, 17)
		Me.Edge2_1.Location = New System.Drawing.Point(8, 32)
		Me.Edge2_1.TabIndex = 3
		Me.Edge2_1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge2_1.BackColor = System.Drawing.SystemColors.Control
		Me.Edge2_1.CausesValidation = True
		Me.Edge2_1.Enabled = True
		Me.Edge2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Edge2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Edge2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Edge2_1.Appearance = System.Windows.Forms.Appearance.Normal
		Me.Edge2_1.TabStop = True
		Me.Edge2_1.Checked = False
		Me.Edge2_1.Visible = True
		Me.Edge2_1.Name = "Edge2_1"
		Me.Edge1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge1_1.Text = "立上り"
		Me.Edge1_1.Size = New System.Drawing.Size(57, 17)
		Me.Edge1_1.Location = New System.Drawing.Point(8, 16)
		Me.Edge1_1.TabIndex = 2
		Me.Edge1_1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Edge1_1.BackColor = System.Drawing.SystemColors.Control
		Me.Edge1_1.CausesValidation = True
		Me.Edge1_1.Enabled = True
		Me.Edge1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Edge1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Edge1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Edge1_1.Appearance = System.Windows.Forms.Appearance.Normal
		Me.Edge1_1.TabStop = True
		Me.Edge1_1.Checked = False
		Me.Edge1_1.Visible = True
		Me.Edge1_1.Name = "Edge1_1"
		Me.Label2.Text = "入力分周器"
		Me.Label2.Size = New System.Drawing.Size(73, 17)
		Me.Label2.Location = New System.Drawing.Point(112, 16)
		Me.Label2.TabIndex = 38
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Enabled = True
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.UseMnemonic = True
		Me.Label2.Visible = True
		Me.Label2.AutoSize = False
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label2.Name = "Label2"
		Me.EtcMessage1.Size = New System.Drawing.Size(201, 25)
		Me.EtcMessage1.Location = New System.Drawing.Point(96, 96)
		Me.EtcMessage1.TabIndex = 34
		Me.EtcMessage1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.EtcMessage1.BackColor = System.Drawing.SystemColors.Control
		Me.EtcMessage1.Enabled = True
		Me.EtcMessage1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtcMessage1.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtcMessage1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtcMessage1.UseMnemonic = True
		Me.EtcMessage1.Visible = True
		Me.EtcMessage1.AutoSize = False
		Me.EtcMessage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.EtcMessage1.Name = "EtcMessage1"
		Me.Label3.Text = "FIFOバッファ使用率"
		Me.Label3.Size = New System.Drawing.Size(105, 17)
		Me.Label3.Location = New System.Drawing.Point(96, 72)
		Me.Label3.TabIndex = 30
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Enabled = True
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.UseMnemonic = True
		Me.Label3.Visible = True
		Me.Label3.AutoSize = False
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label3.Name = "Label3"
		Me.LblFifolen1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.LblFifolen1.Size = New System.Drawing.Size(89, 25)
		Me.LblFifolen1.Location = New System.Drawing.Point(208, 64)
		Me.LblFifolen1.TabIndex = 29
		Me.LblFifolen1.BackColor = System.Drawing.SystemColors.Control
		Me.LblFifolen1.Enabled = True
		Me.LblFifolen1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblFifolen1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblFifolen1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblFifolen1.UseMnemonic = True
		Me.LblFifolen1.Visible = True
		Me.LblFifolen1.AutoSize = False
		Me.LblFifolen1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LblFifolen1.Name = "LblFifolen1"
		Me.Label1.Text = "基準タイマー"
		Me.Label1.Size = New System.Drawing.Size(81, 17)
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.TabIndex = 6
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Enabled = True
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.UseMnemonic = True
		Me.Label1.Visible = True
		Me.Label1.AutoSize = False
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label1.Name = "Label1"
		Me.Controls.Add(Frame3)
		Me.Controls.Add(Frame2)
		Me.Controls.Add(Frame1)
		Frame3.Controls.Add(EdgeSelG3)
		Frame3.Controls.Add(Divider3)
		Frame3.Controls.Add(BaseTimer3)
		Frame3.Controls.Add(ListCnt3)
		Frame3.Controls.Add(CmdStart3)
		Frame3.Controls.Add(LblFifolen3)
		Frame3.Controls.Add(EtcMessage3)
		Frame3.Controls.Add(Label9)
		Frame3.Controls.Add(Label8)
		Frame3.Controls.Add(Label7)
		EdgeSelG3.Controls.Add(Edge1_3)
		EdgeSelG3.Controls.Add(Edge2_3)
		Frame2.Controls.Add(EdgeSelG2)
		Frame2.Controls.Add(Divider2)
		Frame2.Controls.Add(BaseTimer2)
		Frame2.Controls.Add(ListCnt2)
		Frame2.Controls.Add(CmdStart2)
		Frame2.Controls.Add(EtcMessage2)
		Frame2.Controls.Add(Label6)
		Frame2.Controls.Add(LblFifolen2)
		Frame2.Controls.Add(Label5)
		Frame2.Controls.Add(Label4)
		EdgeSelG2.Controls.Add(Edge1_2)
		EdgeSelG2.Controls.Add(Edge2_2)
		Frame1.Controls.Add(CmdStart1)
		Frame1.Controls.Add(ListCnt1)
		Frame1.Controls.Add(BaseTimer1)
		Frame1.Controls.Add(Divider1)
		Frame1.Controls.Add(EdgeSelG1)
		Frame1.Controls.Add(Label2)
		Frame1.Controls.Add(EtcMessage1)
		Frame1.Controls.Add(Label3)
		Frame1.Controls.Add(LblFifolen1)
		Frame1.Controls.Add(Label1)
		EdgeSelG1.Controls.Add(Edge2_1)
		EdgeSelG1.Controls.Add(Edge1_1)
	End Sub
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Edge1_3 As System.Windows.Forms.RadioButton
	Public WithEvents Edge2_3 As System.Windows.Forms.RadioButton
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents EdgeSelG3 As System.Windows.Forms.GroupBox
	Public WithEvents Divider3 As System.Windows.Forms.ComboBox
	Public WithEvents BaseTimer3 As System.Windows.Forms.ComboBox
	Public WithEvents LblFifolen1 As System.Windows.Forms.Label
	Public WithEvents ListCnt3 As System.Windows.Forms.ListBox
	Public WithEvents CmdStart3 As System.Windows.Forms.Button
	Public WithEvents MeasTimer3 As System.Windows.Forms.Timer
	Public WithEvents LblFifolen3 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents EtcMessage3 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents EtcMessage1 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Edge1_2 As System.Windows.Forms.RadioButton
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Edge2_2 As System.Windows.Forms.RadioButton
	Public WithEvents EdgeSelG2 As System.Windows.Forms.GroupBox
	Public WithEvents Divider2 As System.Windows.Forms.ComboBox
	Public WithEvents BaseTimer2 As System.Windows.Forms.ComboBox
	Public WithEvents ListCnt2 As System.Windows.Forms.ListBox
	Public WithEvents EdgeSelG1 As System.Windows.Forms.GroupBox
	Public WithEvents CmdStart2 As System.Windows.Forms.Button
	Public WithEvents MeasTimer2 As System.Windows.Forms.Timer
	Public WithEvents EtcMessage2 As System.Windows.Forms.Label
	Public WithEvents Edge1_1 As System.Windows.Forms.RadioButton
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents LblFifolen2 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Edge2_1 As System.Windows.Forms.RadioButton
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents MeasTimer1 As System.Windows.Forms.Timer
	Public WithEvents Divider1 As System.Windows.Forms.ComboBox
	Public WithEvents CmdStart1 As System.Windows.Forms.Button
	Public WithEvents ListCnt1 As System.Windows.Forms.ListBox
	Public WithEvents BaseTimer1 As System.Windows.Forms.ComboBox
#End Region 
End Class
