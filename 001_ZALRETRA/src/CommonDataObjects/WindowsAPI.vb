' Declares user32 window-placement and foreground-window calls together with the structures they
' marshal. The structures use sequential layout, so their fields must stay in the declared order
' and types to match the native layouts the calls read and write.
Imports System.Runtime.InteropServices

Namespace CommonDataObjects
    ' 同じ宣言が CommonData.vb にあるため除外
    'Public Delegate Sub CommonDatasEventHandler(ByVal sender As Object, ByVal e As CommonDataEventArgs)
End Namespace

Friend Class WindowsAPI


#Region " WINAPI-DLL_Declare "

	<StructLayout(LayoutKind.Sequential)> _
	Friend Structure POINT
		Dim x As Integer
		Dim y As Integer
	End Structure

	<StructLayout(LayoutKind.Sequential)> _
	Friend Structure RECT
		Dim left As Integer
		Dim top As Integer
		Dim right As Integer
		Dim bottom As Integer
	End Structure

	''' <summary>
	''' Before GetWindowPlacement, length must be set to this structure's marshaled size, for
	''' example Marshal.SizeOf(GetType(WINDOWPLACEMENT)), or the call fails.
	''' </summary>
	<StructLayout(LayoutKind.Sequential)> _
	Friend Structure WINDOWPLACEMENT
		Dim length As UInteger
		Dim flags As UInteger
		Dim showCmd As UInteger
		''' <summary>
		''' rcNormalPosition holds the restored bounds, which SetWindowPlacement keeps even when
		''' showCmd minimizes or maximizes the window.
		''' </summary>
		Dim ptMinPosition As POINT
		Dim ptMaxPosition As POINT
		Dim rcNormalPosition As RECT
	End Structure

	''' <summary>
	''' ByRef passes the structure by address so the call fills it in; a False result means its
	''' contents were not filled.
	''' </summary>
	<DllImport("user32.dll", EntryPoint:="GetWindowPlacement")> _
	Public Shared Function GetWindowPlacement(ByVal hWnd As IntPtr, _
							 ByRef lpwndpl As WINDOWPLACEMENT) As Boolean
	End Function
	''' <summary>
	''' Applies the position, size and show state in the structure in one call; returns False when
	''' it fails.
	''' </summary>
	<DllImport("user32.dll", EntryPoint:="SetWindowPlacement")> _
	Public Shared Function SetWindowPlacement(ByVal hWnd As IntPtr, _
							  ByRef lpwndpl As WINDOWPLACEMENT) As Boolean
	End Function
	'設定されたキーウィンドウハンドル取得<br/>
	<DllImport("user32.dll", EntryPoint:="GetForegroundWindow")> _
	Public Shared Function GetForegroundWindow() As System.IntPtr
	End Function

	'ウインドウの前面への表示　<br/>
	<DllImport("user32.dll", EntryPoint:="SetForegroundWindow")> _
	Public Shared Function SetForegroundWindow(ByVal hWnd As System.IntPtr) As Boolean
	End Function

	'ウィンドウを最前面に持ってくるためのAPI<br/>
	<DllImport("user32.dll", EntryPoint:="AllowSetForegroundWindow")> _
	Private Shared Function AllowSetForegroundWindow(ByVal procID As Integer) As Boolean
	End Function

	'アクティブであるウィンドウの所属するスレッドのプロセスを取得するAPI<br/>
	<DllImport("user32.dll", EntryPoint:="GetWindowThreadProcessId", SetLastError:=True)> _
	Private Shared Function GetWindowThreadProcessId(ByVal hWnd As System.IntPtr, ByRef lpdwProcessId As UInteger) As UInteger
	End Function

	'ウィンドウを表示する
	<DllImport("user32.dll", EntryPoint:="ShowWindowAsync")> _
	Private Shared Function ShowWindowAsync(ByVal hWnd As System.IntPtr, ByVal nCmdShow As Integer) As Boolean
	End Function
	'ウィンドウが最小化されているかを調べる<br/>
	<DllImport("user32.dll", EntryPoint:="IsIconic")> _
	Private Shared Function IsIconic(ByVal hWnd As System.IntPtr) As Boolean
	End Function
	'ウィンドウを元のサイズに戻す
	Private Const SW_RESTORE As Integer = 9

#End Region


End Class
