' Runs three counter channels (0, 1 and 2) of device DevId through the Tusbs03cn4_* calls and logs
' each channel's count differences to its own list box. Each channel has a start/stop button whose
' caption is its running state: start sends the edge, divider and base-timer choices and enables
' that channel's measurement timer, and stop halts it. Each measurement tick reads the waiting
' FIFO samples, joins each pair of words into a 32-bit count, and lists the difference from the
' previous count kept in PreCount. Timer1 polls the connection and enables or disables every
' control when it changes. Load must run before the first poll, and Unload runs after running
' channels are stopped on close.
Imports Microsoft.VisualBasic.Compatibility

Friend Class Form1
	
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	''' <summary>
	''' Device number passed to every Tusbs03cn4_* call on this form.
	''' </summary>
	Const DevId As Short = 0
	''' <summary>
	''' Last raw count seen per channel, indexed by channel number 0 to 2. Decimal holds values up
	''' to 2^32 and the wrap-around sum without overflow.
	''' </summary>
	Dim PreCount(2) As Decimal
	
	''' <summary>
	''' Last connection state seen by Timer1, so controls are switched only when the state changes.
	''' </summary>
	Dim ConnectState As Boolean
	
	'******************************************************************************************************
	' カウンタ計測開始ボタン
	'******************************************************************************************************
	Private Sub CmdStart1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdStart1.Click
		
		Dim Err As Short
		Dim EdgeSel As Byte
		
		' The caption is the only running flag; Form1_Closed and EnableDisableControl compare
		' against these exact strings.
		If CmdStart1.Text = "ログ開始" Then
			ListCnt1.Items.Clear()
			' Edge choice and both combo indices go to the device as codes, so combo item order
			' must match what the counter expects.
			If Edge1_1.Checked = True Then
				EdgeSel = 0
			Else
				EdgeSel = 1
			End If
			Err = Tusbs03cn4_Counter_Start(DevId, 0, EdgeSel, Divider1.SelectedIndex, BaseTimer1.SelectedIndex)
			' Any nonzero Err is a failure; the form then stays in the stopped state.
			If Err Then
				Call ErrMes(Err)
			Else
				' With zero as the previous count, the first logged value is the raw count itself.
				PreCount(0) = 0
				MeasTimer1.Enabled = True
				CmdStart1.Text = "ログ停止"
				' Settings are only sent at start, so they are locked while logging.
				BaseTimer1.Enabled = False
				Divider1.Enabled = False
				Edge1_1.Enabled = False
				Edge2_1.Enabled = False
				' Clears the overflow highlight a measurement tick may have left from the last
				' run.
				LblFifolen1.BackColor = System.Drawing.SystemColors.Control
				EtcMessage1.Text = "ログ中"
			End If
		Else
			' The timer is stopped first so no tick reads a channel being stopped; if the stop
			' fails, the caption stays on stop and the next click retries it.
			MeasTimer1.Enabled = False
			Err = Tusbs03cn4_Counter_Stop(DevId, 0)
			If Err Then
				Call ErrMes(Err)
			Else
				CmdStart1.Text = "ログ開始"
				BaseTimer1.Enabled = True
				Divider1.Enabled = True
				Edge1_1.Enabled = True
				Edge2_1.Enabled = True
				EtcMessage1.Text = "ログ終了"
			End If
		End If
		
	End Sub
	
	'******************************************************************************************************
	' カウンタ計測開始ボタン
	'******************************************************************************************************
	Private Sub CmdStart2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdStart2.Click
		
		Dim Err As Short
		Dim EdgeSel As Byte
		
		' Same start/stop sequence as channel 0, for channel 1 with its own controls and
		' PreCount(1).
		If CmdStart2.Text = "ログ開始" Then
			ListCnt2.Items.Clear()
			If Edge1_2.Checked = True Then
				EdgeSel = 0
			Else
				EdgeSel = 1
			End If
			Err = Tusbs03cn4_Counter_Start(DevId, 1, EdgeSel, Divider2.SelectedIndex, BaseTimer2.SelectedIndex)
			If Err Then
				Call ErrMes(Err)
			Else
				PreCount(1) = 0
				MeasTimer2.Enabled = True
				CmdStart2.Text = "ログ停止"
				BaseTimer2.Enabled = False
				Divider2.Enabled = False
				Edge1_2.Enabled = False
				Edge2_2.Enabled = False
				LblFifolen2.BackColor = System.Drawing.SystemColors.Control
				EtcMessage2.Text = "ログ中"
			End If
		Else
			MeasTimer2.Enabled = False
			Err = Tusbs03cn4_Counter_Stop(DevId, 1)
			If Err Then
				Call ErrMes(Err)
			Else
				CmdStart2.Text = "ログ開始"
				BaseTimer2.Enabled = True
				Divider2.Enabled = True
				Edge1_2.Enabled = True
				Edge2_2.Enabled = True
				EtcMessage2.Text = "ログ終了"
			End If
		End If
		
	End Sub
	
	'******************************************************************************************************
	' カウンタ計測開始ボタン
	'******************************************************************************************************
	Private Sub CmdStart3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdStart3.Click
		
		Dim Err As Short
		Dim EdgeSel As Byte
		
		' Same start/stop sequence as channel 0, for channel 2 with its own controls and
		' PreCount(2).
		If CmdStart3.Text = "ログ開始" Then
			ListCnt3.Items.Clear()
			If Edge1_3.Checked = True Then
				EdgeSel = 0
			Else
				EdgeSel = 1
			End If
			Err = Tusbs03cn4_Counter_Start(DevId, 2, EdgeSel, Divider3.SelectedIndex, BaseTimer3.SelectedIndex)
			If Err Then
				Call ErrMes(Err)
			Else
				PreCount(2) = 0
				MeasTimer3.Enabled = True
				CmdStart3.Text = "ログ停止"
				BaseTimer3.Enabled = False
				Divider3.Enabled = False
				Edge1_3.Enabled = False
				Edge2_3.Enabled = False
				LblFifolen3.BackColor = System.Drawing.SystemColors.Control
				EtcMessage3.Text = "ログ中"
			End If
		Else
			MeasTimer3.Enabled = False
			Err = Tusbs03cn4_Counter_Stop(DevId, 2)
			If Err Then
				Call ErrMes(Err)
			Else
				CmdStart3.Text = "ログ開始"
				BaseTimer3.Enabled = True
				Divider3.Enabled = True
				Edge1_3.Enabled = True
				Edge2_3.Enabled = True
				EtcMessage3.Text = "ログ終了"
			End If
		End If
		
	End Sub
	
	'******************************************************************************************************
	' フォームロード
	'******************************************************************************************************
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Must come before Timer1 is enabled, since its ticks call Tusbs03cn4_Chk.
		Call Tusbs03cn4_Load()
		
		'USB-SCN1.0が接続されているかの状態保持変数を初期化
		ConnectState = False
		
		'option初期化
		Edge1_1.Checked = True
		BaseTimer1.SelectedIndex = 0
		Divider1.SelectedIndex = 0
		
		Edge1_2.Checked = True
		BaseTimer2.SelectedIndex = 0
		Divider2.SelectedIndex = 0
		
		Edge1_3.Checked = True
		BaseTimer3.SelectedIndex = 0
		Divider3.SelectedIndex = 0
		
		' The first tick that finds the device enables the controls through EnableDisableControl.
		Timer1.Enabled = True
		
	End Sub
	
	'******************************************************************************************************
	' フォームクロース
	'******************************************************************************************************
	Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		
		' With the stop caption showing, calling the click handler takes its stop branch, so each
		' running channel is stopped before Unload.
		If CmdStart1.Text = "ログ停止" Then
			CmdStart1_Click(CmdStart1, New System.EventArgs())
		End If
		
		If CmdStart2.Text = "ログ停止" Then
			CmdStart2_Click(CmdStart2, New System.EventArgs())
		End If
		
		If CmdStart3.Text = "ログ停止" Then
			CmdStart3_Click(CmdStart3, New System.EventArgs())
		End If
		
		Call Tusbs03cn4_Unload()
		
	End Sub
	
	'******************************************************************************************************
	'  コントロールEnable/Disable
	'******************************************************************************************************
	Private Sub EnableDisableControl(ByRef State As Boolean)
		
		' State is only read. Disabling does not stop the counters on the device; Timer1 stops the
		' measurement timers itself.
		BaseTimer1.Enabled = State
		BaseTimer2.Enabled = State
		BaseTimer3.Enabled = State
		
		Divider1.Enabled = State
		Divider2.Enabled = State
		Divider3.Enabled = State
		
		Edge1_1.Enabled = State
		Edge1_2.Enabled = State
		Edge1_3.Enabled = State
		
		Edge2_1.Enabled = State
		Edge2_2.Enabled = State
		Edge2_3.Enabled = State
		
		CmdStart1.Enabled = State
		CmdStart2.Enabled = State
		CmdStart3.Enabled = State
		
		' Resetting captions means that after reconnection every button offers a fresh start.
		If State = False Then
			CmdStart1.Text = "ログ開始"
			CmdStart2.Text = "ログ開始"
			CmdStart3.Text = "ログ開始"
		End If
		
	End Sub
	
	'******************************************************************************************************
	' 計測タイマー1
	'******************************************************************************************************
	Private Sub MeasTimer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MeasTimer1.Tick
		
		Dim i As Short
		Dim Msw(511) As Integer
		Dim Lsw(511) As Integer
		Dim Buffer As Short
		Dim Err As Short
		Dim Data As Decimal
		Dim DataStr As String
		
		' Buffer receives the number of samples waiting in channel 0's FIFO.
		Err = Tusbs03cn4_Fifo_Cnt(DevId, 0, Buffer)
		If Err Then
			Call ErrMes(Err)
			MeasTimer1.Enabled = False
			Exit Sub
		End If
		' 512 is the capacity of Msw and Lsw (indexes 0 to 511); the red highlight stays until the
		' next start.
		If Buffer >= 512 Then
			LblFifolen1.BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
			EtcMessage1.Text = "FIFOオーバフロー"
		End If
		' Percentage of 512, e.g. 256 / 5.12 = 50 and 512 / 5.12 = 100.
		LblFifolen1.Text = CShort(Buffer / 5.12) & "%"
		
		' An empty FIFO still refreshes the fill label but adds nothing to the list.
		If Buffer = 0 Then Exit Sub
		
		' The first elements of both arrays are passed with Buffer as the count, so the read fills
		' them from index 0.
		Err = Tusbs03cn4_Fifo_Read(DevId, 0, Buffer, Msw(0), Lsw(0))
		If Err Then
			Call ErrMes(Err)
			MeasTimer1.Enabled = False
			Exit Sub
		End If
		For i = 0 To Buffer - 1
			' Msw is the upper 16 bits and Lsw the lower, e.g. Msw = 1, Lsw = 5 gives 65536 + 5 =
			' 65541.
			Data = CDec(Lsw(i)) + CDec(Msw(i)) * 65536
			' A smaller count is taken as a 32-bit wrap: previous 4294967290 and new 4 give
			' 4294967296 + 4 - 4294967290 = 10.
			If Data < PreCount(0) Then
				DataStr = CStr(CDec(4294967296) + Data - PreCount(0))
			Else
				DataStr = CStr(Data - PreCount(0))
			End If
			' The raw count, not the difference, is kept so the next sample is measured from it.
			PreCount(0) = Data
			' The prefix is the zero-based item index, shown as five digits, e.g. [00000].
			ListCnt1.Items.Add("[" & VB6.Format(ListCnt1.Items.Count, "00000") & "]   " & DataStr)
			' At 32767 items the channel is stopped through its click handler. Samples still left
			' in this tick's read are dropped, and the stop message is then overwritten.
			If ListCnt1.Items.Count >= 32767 Then
				Call CmdStart1_Click(CmdStart1, New System.EventArgs())
				EtcMessage1.Text = "取込数制限で停止"
				ListCnt1.TopIndex = 32766
				Exit Sub
			End If
		Next 
		
		' Scrolls to the newest entry after each batch.
		If ListCnt1.Items.Count Then ListCnt1.TopIndex = ListCnt1.Items.Count - 1
		
	End Sub
	
	'******************************************************************************************************
	' 計測タイマー2
	'******************************************************************************************************
	Private Sub MeasTimer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MeasTimer2.Tick
		
		Dim i As Short
		Dim Msw(511) As Integer
		Dim Lsw(511) As Integer
		Dim Buffer As Short
		Dim Err As Short
		Dim Data As Decimal
		Dim DataStr As String
		
		' Channel 1 copy of MeasTimer1_Tick, using PreCount(1), ListCnt2 and the channel 2 labels.
		Err = Tusbs03cn4_Fifo_Cnt(DevId, 1, Buffer)
		If Err Then
			Call ErrMes(Err)
			MeasTimer2.Enabled = False
			Exit Sub
		End If
		If Buffer >= 512 Then
			LblFifolen2.BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
			EtcMessage2.Text = "FIFOオーバフロー"
		End If
		LblFifolen2.Text = CShort(Buffer / 5.12) & "%"
		
		If Buffer = 0 Then Exit Sub
		
		Err = Tusbs03cn4_Fifo_Read(DevId, 1, Buffer, Msw(0), Lsw(0))
		If Err Then
			Call ErrMes(Err)
			MeasTimer2.Enabled = False
			Exit Sub
		End If
		For i = 0 To Buffer - 1
			Data = CDec(Lsw(i)) + CDec(Msw(i)) * 65536
			If Data < PreCount(1) Then
				DataStr = CStr(CDec(4294967296) + Data - PreCount(1))
			Else
				DataStr = CStr(Data - PreCount(1))
			End If
			PreCount(1) = Data
			ListCnt2.Items.Add("[" & VB6.Format(ListCnt2.Items.Count, "00000") & "]   " & DataStr)
			If ListCnt2.Items.Count >= 32767 Then
				Call CmdStart2_Click(CmdStart2, New System.EventArgs())
				EtcMessage2.Text = "取込数制限で停止"
				ListCnt2.TopIndex = 32766
				Exit Sub
			End If
		Next 
		
		If ListCnt2.Items.Count Then ListCnt2.TopIndex = ListCnt2.Items.Count - 1
		
	End Sub
	
	'******************************************************************************************************
	' 計測タイマー3
	'******************************************************************************************************
	Private Sub MeasTimer3_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MeasTimer3.Tick
		
		Dim i As Short
		Dim Msw(511) As Integer
		Dim Lsw(511) As Integer
		Dim Buffer As Short
		Dim Err As Short
		Dim Data As Decimal
		Dim DataStr As String
		
		' Channel 2 copy of MeasTimer1_Tick, using PreCount(2), ListCnt3 and the channel 3 labels.
		Err = Tusbs03cn4_Fifo_Cnt(DevId, 2, Buffer)
		If Err Then
			Call ErrMes(Err)
			MeasTimer3.Enabled = False
			Exit Sub
		End If
		If Buffer >= 512 Then
			LblFifolen3.BackColor = System.Drawing.ColorTranslator.FromOle(&H8080FF)
			EtcMessage3.Text = "FIFOオーバフロー"
		End If
		LblFifolen3.Text = CShort(Buffer / 5.12) & "%"
		
		If Buffer = 0 Then Exit Sub
		
		Err = Tusbs03cn4_Fifo_Read(DevId, 2, Buffer, Msw(0), Lsw(0))
		If Err Then
			Call ErrMes(Err)
			MeasTimer3.Enabled = False
			Exit Sub
		End If
		For i = 0 To Buffer - 1
			Data = CDec(Lsw(i)) + CDec(Msw(i)) * 65536
			If Data < PreCount(2) Then
				DataStr = CStr(CDec(4294967296) + Data - PreCount(2))
			Else
				DataStr = CStr(Data - PreCount(2))
			End If
			PreCount(2) = Data
			ListCnt3.Items.Add("[" & VB6.Format(ListCnt3.Items.Count, "00000") & "]   " & DataStr)
			If ListCnt3.Items.Count >= 32767 Then
				Call CmdStart3_Click(CmdStart3, New System.EventArgs())
				EtcMessage3.Text = "取込数制限で停止"
				ListCnt3.TopIndex = 32766
				Exit Sub
			End If
		Next 
		
		If ListCnt3.Items.Count Then ListCnt3.TopIndex = ListCnt3.Items.Count - 1
		
	End Sub
	
	'******************************************************************************************************
	' USB-SCN1.0接続監視
	'******************************************************************************************************
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		' USB-SCN1.0が接続されているかの状態保持変数を参照
		If Tusbs03cn4_Chk(DevId) = 0 Then
			' A zero result from Tusbs03cn4_Chk counts as connected; controls are enabled only on
			' the change from disconnected.
			If ConnectState = False Then
				Call EnableDisableControl(True)
				ConnectState = True
			End If
		ElseIf ConnectState = True Then 
			' On disconnection the controls are disabled and the measurement timers stopped
			' without calling Tusbs03cn4_Counter_Stop.
			Call EnableDisableControl(False)
			ConnectState = False
			MeasTimer1.Enabled = False
			MeasTimer2.Enabled = False
			MeasTimer3.Enabled = False
		End If
		
	End Sub
End Class
