' Declares project-wide interrupt flag and SRQ enable constants, plus shared GPIB address, address
' text and status variables.
Option Strict Off
Option Explicit On
Module Module1
	
	
	
	''' <summary>
	''' The values 1, 4 and 8 are each a separate single bit.
	''' </summary>
	Public Const EVENT_INTERRUPT As Short = 1
	Public Const STOP_INTERRUPT As Short = 4
	Public Const ERROR_INTERRUPT As Short = 8
	
	Public Const ENABLE_SRQ_INTERRUPT As Short = 1
	Public Const DISABLE_SRQ_INTERRUPT As Short = 0
	
	Public MyGpibAdrs As Short
	Public GpAdrsBuf As String
	Public Status As Short
	
	
End Module
