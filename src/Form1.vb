' Drives a measuring instrument over a GPIB board from a single form. The clear button initialises
' the board and addresses the device, and only then are self test and measurement enabled.
' Measurement start sends the selected function and gate time and reads both back for display. It
' then starts a 100 ms timer that polls one reading per tick into RxData and counts it in
' SampCount. Stopping, by button or after 1000 samples, re-enables start and can write the samples
' to a CSV file. All handlers share the Tx/Rx buffers, GpStatus and the device address string.
Option Strict Off
Option Explicit On
Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	' GPIB ボード および 関連機器関連変数
	Public GpAdrsBuf As String '機器のGPIBアドレスバッファ
	Public MyGpibAdrs As Short 'コントローラのGPIBアドレス
	Public GpStatus As Short 'GP-IBレスポンス
	
	Public szBuf As String 'DLL用バッファ
	Public TxBuf As String '送信用バッファ
	Public RxBuf As String '返答用バッファ
	''' <summary>
	''' Number of stored samples: reset to 0 by measurement start, capped at 1000 by the timer, and
	''' the row count for the CSV file.
	''' </summary>
	Public SampCount As Short 'サンプリングカウント
	Public RcvData As Double '計測値
	
	''' <summary>
	''' Cancelling the dialog returns without writing. A header is written, then one row per stored
	''' sample numbered from 1, e.g. SampCount = 3 gives rows 1 to 3 from RxData(0) to RxData(2);
	''' with zero samples only the header is written.
	''' </summary>
	Private Sub MyFileSave()
		
		Dim FileName As String
		Dim cntr As Integer
		Dim TmpData As String
		
		'データ保存用
		CommonDialog1Save.FileName = "SC-7205.csv"
		CommonDialog1Save.DefaultExt = "csv"
		CommonDialog1Save.Title = "データ保存"
		CommonDialog1Save.InitialDirectory = My.Application.Info.DirectoryPath
		CommonDialog1Save.OverwritePrompt = True 
		CommonDialog1Save.Filter = "csv files(*.csv)|*.csv|All files (*.*)|*.*"
		
		TmpData = New String(vbNullChar, 256)
		If CommonDialog1Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
			Exit Sub
		End If
		FileName = CommonDialog1Save.FileName
		' File number 1 is fixed; output mode replaces a file the user agreed to overwrite.
		FileOpen(1, FileName, OpenMode.Output, OpenAccess.Write, OpenShare.Default, -1)
		TmpData = "取込み回数,測定データ"
		PrintLine(1, Trim(TmpData))
		
		For cntr = 0 To SampCount - 1
			TmpData = CStr(cntr + 1) & "," & CStr(RxData(cntr))
			PrintLine(1, TmpData)
		Next 
		
		FileClose(1)
		
	End Sub
	
	
	
	''' <summary>
	''' Each step runs only if the previous one returned status 0. The first failure shows that
	''' function's name and status in Com and skips the rest, leaving the buttons unchanged so the
	''' user can retry.
	''' </summary>
	Private Sub GpibClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GpibClear.Click
		
		Com.Refresh()
		Com.Text = ""
		
		GpAdrsBuf = SC7205GpAddress.Text
		
		' GPIB ボードを初期化します
		GpStatus = PCIGPIBAX.gpinit(MyGpibAdrs, 0, 0)
		If GpStatus <> 0 Then
			Com.Text = "gpinit()ｴﾗｰ : " & CStr(GpStatus)
		Else
			' T/R外部切り替え機能解除
			PCIGPIBAX.gpcli()
			' T/Rモード指定
			PCIGPIBAX.gpren()
			' タイムアウト設定
			GpStatus = PCIGPIBAX.gptmout(15)
			If GpStatus <> 0 Then
				Com.Text = "gptmout()ｴﾗｰ : " & CStr(GpStatus)
			Else
				' GPIBボードを初期化する。
				GpStatus = PCIGPIBAX.gpclr(GpAdrsBuf)
				If GpStatus <> 0 Then
					Com.Text = "gpclr()ｴﾗｰ : " & CStr(GpStatus)
				Else
					PCIGPIBAX.gpwait(1)
					' ローカル機能以外のインターフェース機能を禁止にする。
					GpStatus = PCIGPIBAX.gpllo()
					If GpStatus <> 0 Then
						Com.Text = "gpllo()ｴﾗｰ : " & CStr(GpStatus)
					Else
						' Clear is disabled on success so initialisation runs once per session.
						SelfTest.Enabled = True
						MeasureStart.Enabled = True
						GpibClear.Enabled = False
						Com.Text = "GPIB初期化正常終了"
					End If
				End If
			End If
		End If
	End Sub
	
	
	
	''' <summary>
	''' Only the first character of the *TST? reply is judged: "0" is reported as normal, anything
	''' else, including an empty reply, as abnormal.
	''' </summary>
	Private Sub SelfTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SelfTest.Click
		
		Dim RcvCode As String
		TxBuf = New String(vbNullChar, 256)
		RxBuf = New String(vbNullChar, 256)
		TxBuf = "*TST?"
		GpStatus = PCIGPIBAX.gpwrt(GpAdrsBuf, TxBuf)
		If GpStatus <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(GpStatus)
		Else
			
			'機器からのデータを読み込む。
			GpStatus = PCIGPIBAX.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
			If GpStatus <> 0 Then
				Com.Text = "gpred()ｴﾗｰ : " & CStr(GpStatus)
			Else
				RcvCode = Microsoft.VisualBasic.Left(RxBuf, 1)
				
				If RcvCode = "0" Then
					MsgBox("SELF TEST結果 = 【 正常 】です。")
				Else
					MsgBox("SELF TEST結果 = 【 異常 】です。", MsgBoxStyle.Critical)
					
				End If
			End If
		End If
	End Sub
	
	Private Sub MeasureStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MeasureStart.Click
		
		'計測設定

		Com.Refresh()
		Com.Text = ""
		' Resetting here means a new run overwrites the previous run's samples.
		SampCount = 0
		
		TxBuf = New String(vbNullChar, 256)
		RxBuf = New String(vbNullChar, 256)
		
		
		' Select Case True takes the first checked radio button in the listed order; each setting
		' is written and then queried back so the displayed value comes from the instrument.
		Select Case True
			
			Case FINA.Checked
				TxBuf = ":FUNC FINA"
				
				
			Case PER.Checked
				TxBuf = ":FUNC PER"
				
				
			Case DUTY.Checked
				TxBuf = ":FUNC DUTY"
				
				
			Case PWID.Checked
				TxBuf = ":FUNC PWID"
				
				
			Case TINT.Checked
				TxBuf = ":FUNC TINT"
				
			Case FRAT.Checked
				TxBuf = ":FUNC FRAT"
				
			Case PHAS.Checked
				TxBuf = ":FUNC PHAS"
				
			Case TOT.Checked
				TxBuf = ":FUNC TOT"
				
				
			Case FLIN.Checked
				TxBuf = ":FUNC FLIN"
				
				
		End Select
		
		GpStatus = PCIGPIBAX.gpwrt(GpAdrsBuf, TxBuf)
		If GpStatus <> 0 Then
			Com.Text = "gpwrt()ｴﾗｰ : " & CStr(GpStatus)
		Else
			TxBuf = New String(vbNullChar, 256)
			TxBuf = ":FUNC?"
			GpStatus = PCIGPIBAX.gpwrt(GpAdrsBuf, TxBuf)
			If GpStatus <> 0 Then
				Com.Text = "gpwrt()ｴﾗｰ : " & CStr(GpStatus)
			Else
				GpStatus = PCIGPIBAX.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
				If GpStatus <> 0 Then
					Com.Text = "gpred()ｴﾗｰ : " & CStr(GpStatus)
				Else
					Element.Text = RxBuf
					
					TxBuf = New String(vbNullChar, 256)
					Select Case True
						Case GATE01s.Checked
							TxBuf = ":GATE:TIME 0.1"
							
							
						Case GATE1s.Checked
							TxBuf = ":GATE:TIME 1"
							
							
						Case GATE10s.Checked
							TxBuf = ":GATE:TIME 10"
							
							
					End Select
					GpStatus = PCIGPIBAX.gpwrt(GpAdrsBuf, TxBuf)
					If GpStatus <> 0 Then
						Com.Text = "gpwrt()ｴﾗｰ : " & CStr(GpStatus)
					Else
						TxBuf = New String(vbNullChar, 256)
						RxBuf = New String(vbNullChar, 256)
						TxBuf = ":GATE:TIME?"
						GpStatus = PCIGPIBAX.gpwrt(GpAdrsBuf, TxBuf)
						If GpStatus <> 0 Then
							Com.Text = "gpwrt()ｴﾗｰ : " & CStr(GpStatus)
						Else
							GpStatus = PCIGPIBAX.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
							If GpStatus <> 0 Then
								Com.Text = "gpred()ｴﾗｰ : " & CStr(GpStatus)
							Else
								' Only five characters are compared, e.g. a reply starting "+1E-1"
								' shows " 0.1s"; any reply not matching the four listed forms, the
								' 10 s setting included, shows " 10s".
								RxBuf = Mid(RxBuf, 1, 5)
								If RxBuf = "+1E-3" Then
									Gate.Text = " 1ms"
								ElseIf RxBuf = "+1E-2" Then 
									Gate.Text = " 10ms"
								ElseIf RxBuf = "+1E-1" Then 
									Gate.Text = " 0.1s"
								ElseIf RxBuf = "+1E+0" Then 
									Gate.Text = " 1s"
								Else
									Gate.Text = " 10s"
								End If
								
								MeasureStart.Enabled = False
								MeasureStop.Enabled = True
								
								' At 100 ms per tick the 1000-sample cap takes at least about 100
								' seconds to reach.
								Timer1.Interval = 100
								Timer1.Start()
							End If
						End If
					End If
				End If
			End If
		End If
	End Sub
	
	' if User click on Measure Stop Button , Stop GetData
	Private Sub MeasureStop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MeasureStop.Click
		Dim StckRet As Short
		Timer1.Enabled = False 'タイマーを止める
		MeasureStart.Enabled = True
		MeasureStop.Enabled = False
		
		' Saving is offered only when CsvOn is checked, since the timer stores samples only in
		' that case.
		Select Case True
			Case CsvOn.Checked
				StckRet = MsgBox("データ測定を終了しました。" & vbCrLf & "測定データをCSV形式で保存しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
				If StckRet = MsgBoxResult.Yes Then
					Call MyFileSave()
				End If
		End Select
		
	End Sub
	
	' if User click on End Button , End application
	Private Sub Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel.Click
		Timer1.Enabled = False 'タイマーを止める
		' Calls gplcl with "*" before closing; the returned status is kept but not checked.
		GpStatus = PCIGPIBAX.gplcl("*")
		Me.Close()
	End Sub
	
	' in start up , Initialize application variable
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Defaults: device 7, controller 1; the self test and measurement buttons stay disabled
		' until GPIB initialisation succeeds.
		GpAdrsBuf = "7" ' Device address
		SC7205GpAddress.Text = GpAdrsBuf
		
		MyGpibAdrs = 1 'Controller address
		MyGpAddress.Text = CStr(MyGpibAdrs)
		
		SelfTest.Enabled = False
		MeasureStart.Enabled = False
		MeasureStop.Enabled = False
		Element.Text = ""
		Gate.Text = ""
		Measure.Text = ""
		Com.Text = ""
		
		FINA.Checked = True
		GATE01s.Checked = True
		CsvOn.Checked = True
	End Sub
	
	' every timer count hit , Call this function
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		' Each tick sends one query and reads one reply; a write or read error stops the timer and
		' shows the status, while the stop button stays enabled.
		If SampCount < 1000 Then ' できるだけ速い感覚で、データを取り込む。
			
			TxBuf = New String(vbNullChar, 256)
			RxBuf = New String(vbNullChar, 256)
			TxBuf = "MEAS? XNOW"
			GpStatus = PCIGPIBAX.gpwrt(GpAdrsBuf, TxBuf)
			If GpStatus <> 0 Then
				Timer1.Enabled = False 'タイマーを止める
				Com.Text = "gpwrt()ｴﾗｰ : " & CStr(GpStatus)
			Else
				' デバイスからの情報を収集します。
				GpStatus = PCIGPIBAX.gpred(GpAdrsBuf, RxBuf, Len(RxBuf))
				If GpStatus <> 0 Then
					Timer1.Enabled = False 'タイマーを止める
					Com.Text = "gpred()ｴﾗｰ : " & CStr(GpStatus)
				Else
					Measure.Text = RxBuf
					Select Case True 
						Case CsvOn.Checked
							' Val converts the leading numeric part of the reply; a reply with no
							' leading number gives 0.
							RcvData = Val(RxBuf)
							
							' With CsvOn unchecked, readings are only displayed and SampCount
							' stays 0, so the 1000 cap never triggers.
							RxData(SampCount) = RcvData
							SampCount = SampCount + 1
							Com.Text = "データ取込み回数：" & CStr(SampCount)
					End Select
				End If
			End If
		Else 
			Timer1.Enabled = False 'タイマーを止める
			MsgBox("データ計測MAXです。")
			' Calls the stop handler directly to reuse its button reset and save prompt.
			MeasureStop_Click(MeasureStop, New System.EventArgs())
		End If
	End Sub
End Class
