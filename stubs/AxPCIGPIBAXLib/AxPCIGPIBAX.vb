' Stand-in for the PCI-GPIB board's control (AxPCIGPIBAXLib.AxPCIGPIBAX). It is no driver: it
' simulates the board and a bus with one SC-7205 universal counter at GPIB address 7, which keeps
' its settings and answers queries from them. Only the members Form1 uses are here.
' MEAS? XNOW reads the simulated input: the frequencies in Hz listed, comma-separated, in the
' environment variable SC7205_SIGNAL_HZ, taken in turn and round again (1000 Hz when unset).
Public Class AxPCIGPIBAX
	Inherits System.Windows.Forms.Control
	Implements System.ComponentModel.ISupportInitialize
	
	' この代用品独自のステータス (0 = 正常終了)
	Private Const ERR_NO_LISTENER As Short = 1 'アドレスに機器が無い
	Private Const ERR_NO_REPLY As Short = 2 '読み出す応答が無い
	
	Private Const DEVICE_ADDRESS As String = "7" '計数器のGPIBアドレス (パネル設定)
	
	Private FuncName As String = "FINA"
	Private GateTime As Double = 0.1
	Private Reply As String
	Private SignalIndex As Integer
	
	Public Property OcxState As System.Windows.Forms.AxHost.State
	
	Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
	End Sub
	
	Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
	End Sub
	
	Public Function gpinit(ByVal MyAdrs As Short, ByVal Mode As Short, ByVal Option1 As Short) As Short
		Return 0
	End Function
	
	Public Sub gpcli()
	End Sub
	
	Public Sub gpren()
	End Sub
	
	Public Function gptmout(ByVal Time As Short) As Short
		Return 0
	End Function
	
	Public Function gpclr(ByVal Adrs As String) As Short
		If Not Listens(Adrs) Then Return ERR_NO_LISTENER
		Reply = Nothing
		Return 0
	End Function
	
	Public Sub gpwait(ByVal Time As Short)
		System.Threading.Thread.Sleep(Time * 10)
	End Sub
	
	Public Function gpllo() As Short
		Return 0
	End Function
	
	Public Function gplcl(ByVal Adrs As String) As Short
		Return 0
	End Function
	
	Public Function gpwrt(ByVal Adrs As String, ByVal Command As String) As Short
		If Not Listens(Adrs) Then Return ERR_NO_LISTENER
		Dim Parts() As String = Trim(Command).ToUpperInvariant().Split(New Char() {" "c}, 2)
		Dim Arg As String = If(Parts.Length > 1, Trim(Parts(1)), "")
		Reply = Nothing
		Select Case Parts(0)
			Case "*TST?"
				Reply = "0"
			Case ":FUNC"
				FuncName = Arg
			Case ":FUNC?"
				Reply = FuncName
			Case ":GATE:TIME"
				GateTime = Val(Arg)
			Case ":GATE:TIME?"
				Reply = GateTime.ToString("+0E+0", System.Globalization.CultureInfo.InvariantCulture)
			Case "MEAS?"
				Reply = Measure().ToString("+0.000000E+00", System.Globalization.CultureInfo.InvariantCulture)
		End Select
		Return 0
	End Function
	
	Public Function gpred(ByVal Adrs As String, ByRef Buf As String, ByVal Length As Integer) As Short
		If Not Listens(Adrs) Then Return ERR_NO_LISTENER
		If Reply Is Nothing Then Return ERR_NO_REPLY
		Buf = Microsoft.VisualBasic.Left(Reply, Length)
		Reply = Nothing
		Return 0
	End Function
	
	Private Function Listens(ByVal Adrs As String) As Boolean
		Return Trim(Adrs) = DEVICE_ADDRESS
	End Function
	
	' 模擬入力の次の周波数から、PER は周期、ほかは周波数を返す
	Private Function Measure() As Double
		Dim Signal() As String = Split(If(System.Environment.GetEnvironmentVariable("SC7205_SIGNAL_HZ"), "1000"), ",")
		Dim Hz As Double = Val(Signal(SignalIndex Mod Signal.Length))
		SignalIndex = SignalIndex + 1
		If FuncName = "PER" Then Return 1 / Hz
		Return Hz
	End Function
	
End Class
