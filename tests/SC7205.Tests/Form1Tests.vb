' Form1 の各ジョブを、フォーム自身のボタンとタイマーで動かす。ボードと計数器は stubs/ の代用品。
Public Class Form1Tests
	
	''' <summary>
	''' Full text of the prompt shown when measuring ends. Tests compare each dialog's text with it
	''' exactly, so any change to the form's wording breaks them.
	''' </summary>
	Private Const SAVE_QUESTION As String = "データ測定を終了しました。" & vbCrLf & "測定データをCSV形式で保存しますか？"
	
	Public Sub New()
		' Each simulated MEAS? reply takes the next entry of this list and wraps round, so
		' readings alternate 1500, 2000, 1500. The assertions on stored values and on the CSV
		' lines depend on that order.
		System.Environment.SetEnvironmentVariable("SC7205_SIGNAL_HZ", "1500,2000")
	End Sub
	
	Private Function Started() As Form1
		Dim Form As New Form1
		' Showing the form raises Load and creates the handles, so buttons and the timer work
		' before any click.
		Form.Show()
		Return Form
	End Function
	
	Private Function Initialized() As Form1
		Dim Form As Form1 = Started()
		' Clicking GpibClear at the default address 7 initializes the bus. That enables SelfTest
		' and MeasureStart for the tests that follow.
		Form.GpibClear.PerformClick()
		Return Form
	End Function
	
	' メッセージを処理しながら条件が成り立つまで待つ
	Private Sub WaitFor(ByVal Condition As Func(Of Boolean))
		' DoEvents pumps messages so Form1's WinForms timer keeps polling while the test waits.
		' After 10 seconds the loop gives up and the assert below fails.
		Dim Limit As Date = Now.AddSeconds(10)
		Do Until Condition() OrElse Now > Limit
			Application.DoEvents()
			System.Threading.Thread.Sleep(10)
		Loop
		Assert.True(Condition())
	End Sub
	
	' Job の間に開いたダイアログへ利用者と同じく答え、表示された文を返す。
	' Replies はボタンの文字、保存ダイアログにはファイル名を渡す。
	Private Function Answer(ByVal Job As Action, ByVal ParamArray Replies() As String) As List(Of String)
		Dim Shown As New List(Of String)
		Dim Pending As New Queue(Of String)(Replies)
		' A WinForms timer keeps ticking inside a modal dialog's own message loop. That is how
		' dialogs opened during Job get answered while Job is still blocked.
		Dim Watch As New Timer With {.Interval = 50}
		AddHandler Watch.Tick, Sub()
			' Every open form except Form1 is treated as a dialog. ToList copies the list first
			' because closing a dialog changes OpenForms.
			For Each Dialog As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) Not TypeOf f Is Form1).ToList()
				' A form with a private msgbox_text field gives its message from it. Any other
				' form, such as the save dialog, gives its title, which is how "データ保存" is
				' recorded.
				Dim Text As Reflection.FieldInfo = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
				Shown.Add(If(Text Is Nothing, Dialog.Text, CStr(Text.GetValue(Dialog))))
				' Replies are used one per dialog, in order. Once they run out, "" matches no
				' button, so the dialog is closed instead.
				Dim Reply As String = If(Pending.Count > 0, Pending.Dequeue(), "")
				Dim Boxes As List(Of Control) = AllControls(Dialog)
				' The save dialog is recognized by its file-name box showing "SC-7205.csv". The
				' reply becomes the file name and Save is clicked. For Answer(job, "Yes", Path),
				' the question gets Yes and the save dialog gets Path.
				Dim FileName As ComboBox = Boxes.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Text = "SC-7205.csv")
				If FileName IsNot Nothing Then
					FileName.Text = Reply
					Reply = "Save"
				End If
				Dim Button As Button = Boxes.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = Reply)
				If Button Is Nothing Then Dialog.Close() Else Button.PerformClick()
			Next
		End Sub
		Watch.Start()
		Try
			Job()
		Finally
			' Disposing in Finally stops this timer from answering dialogs raised by later code.
			Watch.Dispose()
		End Try
		Return Shown
	End Function
	
	''' <summary>
	''' Searches depth-first, so buttons and boxes nested inside panels are found too.
	''' </summary>
	Private Function AllControls(ByVal Parent As Control) As List(Of Control)
		Dim Found As New List(Of Control)
		For Each Child As Control In Parent.Controls
			Found.Add(Child)
			Found.AddRange(AllControls(Child))
		Next
		Return Found
	End Function
	
	<Fact>
	Public Sub Start_OpensForm1WithLoadDefaults()
		Dim Opened As Form1 = Nothing
		' Main runs the application until the main form closes. This timer closes Form1 as soon as
		' it appears, so Main returns and the test can check the form.
		Dim Watch As New Timer With {.Interval = 50}
		AddHandler Watch.Tick, Sub()
			Opened = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
			If Opened IsNot Nothing Then
				Watch.Stop()
				Opened.Close()
			End If
		End Sub
		Watch.Start()
		Global.SC7205.My.MyApplication.Main(New String() {})
		Watch.Dispose()
		Assert.Equal("SC7205 (VB)SAMPLE", Opened.Text)
		Assert.Equal("7", Opened.SC7205GpAddress.Text)
		Assert.Equal("1", Opened.MyGpAddress.Text)
		Assert.True(Opened.FINA.Checked AndAlso Opened.GATE01s.Checked AndAlso Opened.CsvOn.Checked)
		Assert.False(Opened.SelfTest.Enabled OrElse Opened.MeasureStart.Enabled OrElse Opened.MeasureStop.Enabled)
		Assert.True(Opened.GpibClear.Enabled)
	End Sub
	
	<Fact>
	Public Sub GpibInit_AtAddress7_EnablesSelfTestAndMeasuring()
		Using Form As Form1 = Initialized()
			Assert.Equal("GPIB初期化正常終了", Form.Com.Text)
			Assert.True(Form.SelfTest.Enabled AndAlso Form.MeasureStart.Enabled)
			Assert.False(Form.GpibClear.Enabled)
		End Using
	End Sub
	
	<Fact>
	Public Sub GpibInit_AtAddressWithoutDevice_ShowsGpclrError()
		Using Form As Form1 = Started()
			' No device listens at 3, so gpclr returns 1. That status is what appears in the
			' message.
			Form.SC7205GpAddress.Text = "3"
			Form.GpibClear.PerformClick()
			Assert.Equal("gpclr()ｴﾗｰ : 1", Form.Com.Text)
			Assert.False(Form.SelfTest.Enabled OrElse Form.MeasureStart.Enabled)
			Assert.True(Form.GpibClear.Enabled)
		End Using
	End Sub
	
	<Fact>
	Public Sub SelfTest_ShowsPassed()
		Using Form As Form1 = Initialized()
			Assert.Equal({"SELF TEST結果 = 【 正常 】です。"}, Answer(AddressOf Form.SelfTest.PerformClick, "OK"))
		End Using
	End Sub
	
	<Fact>
	Public Sub MeasureStart_ShowsWhatTheCounterAnswered()
		Using Form As Form1 = Initialized()
			' The counter echoes :FUNC? and :GATE:TIME?. A 10 s gate comes back as "+1E+1", which
			' the form must show as " 10s".
			Form.PER.Checked = True
			Form.GATE10s.Checked = True
			Form.MeasureStart.PerformClick()
			Assert.Equal("PER", Form.Element.Text)
			Assert.Equal(" 10s", Form.Gate.Text)
			Assert.True(Form.Timer1.Enabled AndAlso Form.MeasureStop.Enabled)
			Assert.False(Form.MeasureStart.Enabled)
		End Using
	End Sub
	
	<Theory>
	<InlineData("GATE01s", " 0.1s")>
	<InlineData("GATE1s", " 1s")>
	Public Sub MeasureStart_MapsGateReply(ByVal Gate As String, ByVal Shown As String)
		Using Form As Form1 = Initialized()
			' Find searches nested containers. The gate radio buttons are found by name.
			CType(Form.Controls.Find(Gate, True)(0), RadioButton).Checked = True
			Form.MeasureStart.PerformClick()
			Assert.Equal(Shown, Form.Gate.Text)
		End Using
	End Sub
	
	<Fact>
	Public Sub Acquisition_StoresAndCountsReadings()
		Using Form As Form1 = Initialized()
			Form.MeasureStart.PerformClick()
			WaitFor(Function() Form.SampCount >= 3)
			' The first three readings follow the signal list: 1500, 2000, 1500.
			Assert.Equal({1500.0, 2000.0, 1500.0}, RxData.Take(3))
			Assert.Equal("データ取込み回数：" & CStr(Form.SampCount), Form.Com.Text)
			Assert.Equal(RxData(Form.SampCount - 1), Val(Form.Measure.Text))
		End Using
	End Sub
	
	<Fact>
	Public Sub Acquisition_WithCsvOff_StoresNothing()
		Using Form As Form1 = Initialized()
			Form.CsvOff.Checked = True
			' -1 is a marker. If it survives, nothing was written to RxData.
			RxData(0) = -1
			Form.MeasureStart.PerformClick()
			WaitFor(Function() Form.Measure.Text <> "")
			Assert.Equal(0, Form.SampCount)
			Assert.Equal(-1.0, RxData(0))
			Assert.Equal("", Form.Com.Text)
			Assert.Empty(Answer(AddressOf Form.MeasureStop.PerformClick))
		End Using
	End Sub
	
	<Fact>
	Public Sub Acquisition_AtCap_StopsAndAsksToSave()
		Using Form As Form1 = Initialized()
			Form.MeasureStart.PerformClick()
			' From 999, the next reading reaches the cap of 1000. The test expects the MAX
			' message, then the save question, answered No.
			Form.SampCount = 999
			Dim Shown As List(Of String) = Answer(Sub() WaitFor(Function() Form.MeasureStart.Enabled), "OK", "No")
			Assert.Equal({"データ計測MAXです。", SAVE_QUESTION}, Shown)
			Assert.Equal(1000, Form.SampCount)
			Assert.False(Form.Timer1.Enabled)
		End Using
	End Sub
	
	<Fact>
	Public Sub Acquisition_WriteFailure_StopsPolling()
		Using Form As Form1 = Initialized()
			Form.MeasureStart.PerformClick()
			' Moving the address away from 7 mid-poll makes the next gpwrt return 1, which must
			' stop the timer.
			Form.GpAdrsBuf = "3"
			WaitFor(Function() Not Form.Timer1.Enabled)
			Assert.Equal("gpwrt()ｴﾗｰ : 1", Form.Com.Text)
			Assert.False(Form.MeasureStart.Enabled)
		End Using
	End Sub
	
	<Fact>
	Public Sub MeasureStop_WithCsvOn_SavesReadings()
		Dim Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "SC7205-" & Guid.NewGuid().ToString() & ".csv")
		Using Form As Form1 = Initialized()
			Form.MeasureStart.PerformClick()
			WaitFor(Function() Form.SampCount >= 3)
			Dim Shown As List(Of String) = Answer(AddressOf Form.MeasureStop.PerformClick, "Yes", Path)
			Assert.Equal({SAVE_QUESTION, "データ保存"}, Shown)
			Dim Expected As New List(Of String) From {"取込み回数,測定データ"}
			For cntr As Integer = 1 To Form.SampCount
				' Odd readings are 1500 and even ones 2000, written without decimals.
				Expected.Add(CStr(cntr) & "," & If(cntr Mod 2 = 1, "1500", "2000"))
			Next
			Assert.Equal(Expected, IO.File.ReadAllLines(Path))
			Assert.False(Form.Timer1.Enabled)
		End Using
		IO.File.Delete(Path)
	End Sub
	
	<Fact>
	Public Sub Cancel_StopsPollingAndClosesWindow()
		' There is no Using here, because Cancel itself must dispose the form.
		Dim Form As Form1 = Initialized()
		Form.MeasureStart.PerformClick()
		Form.Cancel.PerformClick()
		Assert.False(Form.Timer1.Enabled)
		Assert.True(Form.IsDisposed)
	End Sub
	
End Class
