' Declares the native TUSBKRL.DLL entry points for byte output, bit output, input reads, an open
' check, load and unload, and maps the short codes they return to Japanese messages shown in a
' message box.
Option Strict Off
Option Explicit On
Namespace KxxRLSample
Module TUSBKDIO
	
    'Function Prototype
    Declare Function TUSBKRL_Set Lib "TUSBKRL.DLL" (ByVal Id As Short, ByVal Data As Byte) As Short    '8ビットOutPut
    Declare Function TUSBKRL_BitSet Lib "TUSBKRL.DLL" (ByVal Id As Short, ByVal Bit As Byte, ByVal Data As Byte) As Short    'bitOutPut
    Declare Function TUSBKRL_Read Lib "TUSBKRL.DLL" (ByVal Id As Short, ByRef Data As Byte) As Short    'InPut
    Declare Function TUSBKRL_Chk Lib "TUSBKRL.DLL" (ByVal Id As Short) As Short    'オープンチェック
    Declare Sub TUSBKRL_Load Lib "TUSBKRL.DLL" ()    'UsbKio初期化
    Declare Sub TUSBKRL_Unload Lib "TUSBKRL.DLL" ()    '終了処理

	Function TUSBKRL_ErrorDisp(ByVal ErrCode As Short) As Object
		Dim ErrMsg As String
		' Code 0 also shows a box, with the success message, and any unlisted code, such as 7,
		' gets the unknown-error text.
		Select Case ErrCode
			Case &H0
				ErrMsg = "正常に終了しました"
			Case &H2
				ErrMsg = "ドライバが初期化されていません"
			Case &H6
				ErrMsg = "デバイスが見つかりませんでした"
			Case &H8
				ErrMsg = "パラメータエラー"
			Case &H9
				ErrMsg = "USB通信エラー"
			Case Else
				ErrMsg = "不明なエラーです"
		End Select
		
		MsgBox(ErrMsg)
	End Function
End Module
End Namespace
