' Declares functions from the native TUSBSCN4.DLL library and adds one helper that turns a numeric
' error code into a message box.
Option Strict Off
Option Explicit On

Module TUSBSCN4
	
    Declare Function Tusbs03cn4_Counter_Start Lib "TUSBSCN4.DLL" (ByVal id As Short, ByVal ch As Byte, ByVal Edge As Byte, ByVal DivI As Byte, ByVal DivC As Byte) As Short
    Declare Function Tusbs03cn4_Counter_Stop Lib "TUSBSCN4.DLL" (ByVal id As Short, ByVal ch As Byte) As Short
    ''' <summary>
    ''' Cnt is passed ByRef so that the DLL can write its value back into the caller's variable.
    ''' </summary>
    Declare Function Tusbs03cn4_Fifo_Cnt Lib "TUSBSCN4.DLL" (ByVal id As Short, ByVal ch As Byte, ByRef Cnt As Short) As Short
    ''' <summary>
    ''' Leng, DataH and DataL are ByRef, so the DLL can fill them in the caller's variables.
    ''' </summary>
    Declare Function Tusbs03cn4_Fifo_Read Lib "TUSBSCN4.DLL" (ByVal id As Short, ByVal ch As Byte, ByRef Leng As Short, ByRef DataH As Integer, ByRef DataL As Integer) As Short

    Declare Function Tusbs03cn4_Chk Lib "TUSBSCN4.DLL" (ByVal id As Short) As Short
    Declare Sub Tusbs03cn4_Load Lib "TUSBSCN4.DLL" ()
    Declare Sub Tusbs03cn4_Unload Lib "TUSBSCN4.DLL" ()

    ''' <summary>
    ''' Only codes 1, 2, 6, 8 and 9 show a message; any other value, including 0, passes through the
    ''' Select Case silently.
    ''' </summary>
    Sub ErrMes(ByVal ErrCode As Short)
        Select Case ErrCode
            Case 1 : MsgBox("ID番号が不正です")
            Case 2 : MsgBox("ドライバが正しくインストールされていません")
            Case 6 : MsgBox("デバイスが見つかりません")
            Case 8 : MsgBox("パラメータエラーです")
            Case 9 : MsgBox("USB通信エラーです")
        End Select
    End Sub

End Module
