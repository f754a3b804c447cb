' Startup and reset logic for the main form. The constructor exits at once when another process
' with the same name is running. Otherwise it sets up shared drawing and calendar state, builds
' the controls and loads settings. Holding Shift at launch takes the reset path instead, which
' ends the program. After loading, it wires a hover handler into every nested control so that
' hovering brings the form forward. Both reset commands save default settings, show a notice and
' terminate, so nothing after them runs.
Imports System.Drawing.Text
Imports RENDAVIA.共有
Imports RENDAVIA.宣言

Partial Public Class SCATMAIN
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Searched linearly by 小窓コンid指定, which matches on each item's 参照親窓.id.
	''' </summary>
	Friend 小窓コンリスト As New List(Of コントラベル窓)

	Friend コピペビューリスト As New List(Of コンリスト窓)

	Private 今行数 As Integer = -1
	Private 今列数 As Integer = -1
	Private 今回登録した As Boolean = False

	Friend チェックグロボタンリスト As New List(Of HotKey)
	Friend チェックグロ文字列リスト As New List(Of String)
	Friend チェックグコボタンリスト As New List(Of HotKey)
	Friend チェックグコ文字列リスト As New List(Of String)
	Friend チェックグシボタンリスト As New List(Of HotKey)
	Friend チェックグシ文字列リスト As New List(Of String)

	''' <summary>
	''' All flags start False, with three groups of 52 keys each: 0–9, A–Z, F1–F12 and four
	''' direction keys.
	''' </summary>
	Private booHKN_0 As Boolean = False
	Private booHKN_1 As Boolean = False
	Private booHKN_2 As Boolean = False
	Private booHKN_3 As Boolean = False
	Private booHKN_4 As Boolean = False
	Private booHKN_5 As Boolean = False
	Private booHKN_6 As Boolean = False
	Private booHKN_7 As Boolean = False
	Private booHKN_8 As Boolean = False
	Private booHKN_9 As Boolean = False
	Private booHKN_A As Boolean = False
	Private booHKN_B As Boolean = False
	Private booHKN_C As Boolean = False
	Private booHKN_D As Boolean = False
	Private booHKN_E As Boolean = False
	Private booHKN_F As Boolean = False
	Private booHKN_G As Boolean = False
	Private booHKN_H As Boolean = False
	Private booHKN_I As Boolean = False
	Private booHKN_J As Boolean = False
	Private booHKN_K As Boolean = False
	Private booHKN_L As Boolean = False
	Private booHKN_M As Boolean = False
	Private booHKN_N As Boolean = False
	Private booHKN_O As Boolean = False
	Private booHKN_P As Boolean = False
	Private booHKN_Q As Boolean = False
	Private booHKN_R As Boolean = False
	Private booHKN_S As Boolean = False
	Private booHKN_T As Boolean = False
	Private booHKN_U As Boolean = False
	Private booHKN_V As Boolean = False
	Private booHKN_W As Boolean = False
	Private booHKN_X As Boolean = False
	Private booHKN_Y As Boolean = False
	Private booHKN_Z As Boolean = False
	Private booHKN_F1 As Boolean = False
	Private booHKN_F2 As Boolean = False
	Private booHKN_F3 As Boolean = False
	Private booHKN_F4 As Boolean = False
	Private booHKN_F5 As Boolean = False
	Private booHKN_F6 As Boolean = False
	Private booHKN_F7 As Boolean = False
	Private booHKN_F8 As Boolean = False
	Private booHKN_F9 As Boolean = False
	Private booHKN_F10 As Boolean = False
	Private booHKN_F11 As Boolean = False
	Private booHKN_F12 As Boolean = False
	Private booHKN_上 As Boolean = False
	Private booHKN_下 As Boolean = False
	Private booHKN_左 As Boolean = False
	Private booHKN_右 As Boolean = False
	Private booHKC_0 As Boolean = False
	Private booHKC_1 As Boolean = False
	Private booHKC_2 As Boolean = False
	Private booHKC_3 As Boolean = False
	Private booHKC_4 As Boolean = False
	Private booHKC_5 As Boolean = False
	Private booHKC_6 As Boolean = False
	Private booHKC_7 As Boolean = False
	Private booHKC_8 As Boolean = False
	Private booHKC_9 As Boolean = False
	Private booHKC_A As Boolean = False
	Private booHKC_B As Boolean = False
	Private booHKC_C As Boolean = False
	Private booHKC_D As Boolean = False
	Private booHKC_E As Boolean = False
	Private booHKC_F As Boolean = False
	Private booHKC_G As Boolean = False
	Private booHKC_H As Boolean = False
	Private booHKC_I As Boolean = False
	Private booHKC_J As Boolean = False
	Private booHKC_K As Boolean = False
	Private booHKC_L As Boolean = False
	Private booHKC_M As Boolean = False
	Private booHKC_N As Boolean = False
	Private booHKC_O As Boolean = False
	Private booHKC_P As Boolean = False
	Private booHKC_Q As Boolean = False
	Private booHKC_R As Boolean = False
	Private booHKC_S As Boolean = False
	Private booHKC_T As Boolean = False
	Private booHKC_U As Boolean = False
	Private booHKC_V As Boolean = False
	Private booHKC_W As Boolean = False
	Private booHKC_X As Boolean = False
	Private booHKC_Y As Boolean = False
	Private booHKC_Z As Boolean = False
	Private booHKC_F1 As Boolean = False
	Private booHKC_F2 As Boolean = False
	Private booHKC_F3 As Boolean = False
	Private booHKC_F4 As Boolean = False
	Private booHKC_F5 As Boolean = False
	Private booHKC_F6 As Boolean = False
	Private booHKC_F7 As Boolean = False
	Private booHKC_F8 As Boolean = False
	Private booHKC_F9 As Boolean = False
	Private booHKC_F10 As Boolean = False
	Private booHKC_F11 As Boolean = False
	Private booHKC_F12 As Boolean = False
	Private booHKC_上 As Boolean = False
	Private booHKC_下 As Boolean = False
	Private booHKC_左 As Boolean = False
	Private booHKC_右 As Boolean = False
	Private booHKS_0 As Boolean = False
	Private booHKS_1 As Boolean = False
	Private booHKS_2 As Boolean = False
	Private booHKS_3 As Boolean = False
	Private booHKS_4 As Boolean = False
	Private booHKS_5 As Boolean = False
	Private booHKS_6 As Boolean = False
	Private booHKS_7 As Boolean = False
	Private booHKS_8 As Boolean = False
	Private booHKS_9 As Boolean = False
	Private booHKS_A As Boolean = False
	Private booHKS_B As Boolean = False
	Private booHKS_C As Boolean = False
	Private booHKS_D As Boolean = False
	Private booHKS_E As Boolean = False
	Private booHKS_F As Boolean = False
	Private booHKS_G As Boolean = False
	Private booHKS_H As Boolean = False
	Private booHKS_I As Boolean = False
	Private booHKS_J As Boolean = False
	Private booHKS_K As Boolean = False
	Private booHKS_L As Boolean = False
	Private booHKS_M As Boolean = False
	Private booHKS_N As Boolean = False
	Private booHKS_O As Boolean = False
	Private booHKS_P As Boolean = False
	Private booHKS_Q As Boolean = False
	Private booHKS_R As Boolean = False
	Private booHKS_S As Boolean = False
	Private booHKS_T As Boolean = False
	Private booHKS_U As Boolean = False
	Private booHKS_V As Boolean = False
	Private booHKS_W As Boolean = False
	Private booHKS_X As Boolean = False
	Private booHKS_Y As Boolean = False
	Private booHKS_Z As Boolean = False
	Private booHKS_F1 As Boolean = False
	Private booHKS_F2 As Boolean = False
	Private booHKS_F3 As Boolean = False
	Private booHKS_F4 As Boolean = False
	Private booHKS_F5 As Boolean = False
	Private booHKS_F6 As Boolean = False
	Private booHKS_F7 As Boolean = False
	Private booHKS_F8 As Boolean = False
	Private booHKS_F9 As Boolean = False
	Private booHKS_F10 As Boolean = False
	Private booHKS_F11 As Boolean = False
	Private booHKS_F12 As Boolean = False
	Private booHKS_上 As Boolean = False
	Private booHKS_下 As Boolean = False
	Private booHKS_左 As Boolean = False
	Private booHKS_右 As Boolean = False

	''' <summary>
	''' Returns the first match in list order, so a duplicate id always yields the earlier entry.
	''' Returns Nothing when no item matches or the list is empty, and callers must handle that.
	''' </summary>
	Friend Overloads Function 小窓コンid指定(ByVal 引id As Integer) As コントラベル窓
		For Each 実体 As コントラベル窓 In 小窓コンリスト
			If 実体.参照親窓.id = 引id Then Return 実体
		Next
		Return Nothing
	End Function

	Sub New()

		Dim 同名プロセス As Process()
		Dim 自プロセス名 As String = Process.GetCurrentProcess().ProcessName
		同名プロセス = Process.GetProcessesByName(自プロセス名)
		' The array also holds this process, so UBound is 0 for a lone instance and 1 or more when
		' another copy is running. End then stops the process before InitializeComponent runs.
		If UBound(同名プロセス, 1) > 0 Then
			Dim 二重通知 As New 通知パネル("＃二重起動を感知しましたので終了します", 2)
			二重通知.ShowDialog()
			二重通知.Dispose()
			End
		End If

		モジュ日本.DateTimeFormat.Calendar = New Globalization.JapaneseCalendar()
		共有.canvas = New Bitmap(1000, 1000)
		共有.g = Graphics.FromImage(共有.canvas)
		共有.モジュ自動メッセージフォームインスタンス初期化()
		' Raises any value below 100 to 101, for example 50 becomes 101; a stored value of exactly
		' 100 is left unchanged.
		If My.Settings.日付文字列番号 < 100 Then My.Settings.日付文字列番号 = 101

		' この呼び出しはデザイナーで必要です。
		InitializeComponent()

		標準.ダブルバッファを強制オン(Me)
		標準.ダブルバッファを強制オン(大Pメインパネル)
		標準.ダブルバッファを強制オン(特大Pメイン)
		標準.ダブルバッファを強制オン(Sコンテナ上下)
		標準.ダブルバッファを強制オン(Sコンテナ左右)


		パスノンシリ更新()
		' The bitwise And tests only the Shift bit, so Ctrl+Shift also takes this path.
		' コマンド設定初期化_デフォルト ends the program, so 設定読込_デフォルト is never reached on this path.
		If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
			コマンド勝手に設定保存()
			コマンド設定初期化_デフォルト()
		End If
		設定読込_デフォルト()

		モジュ親父.登録ホットキー.ノンシリ更新登録ホットリスト()

		' Hides the connecting lines and lets a click anywhere on a node's row select it.
		TVメルアド.ShowLines = False
		TVメルアド.FullRowSelect = True

		画面リフレッシュ()
		カレントID = 0

		' Must run after InitializeComponent so that the designer's controls exist. Controls added
		' later are not wired.
		SetEventHandler(Me)
	End Sub


#Region "クリックフォーカス"

	''' <summary>
	''' ActiveForm is Nothing while none of the application's forms is active, so hovering only
	''' activates the form in that case and does nothing when it is already active.
	''' </summary>
	Private Sub みんなのマウスオーバー(ByVal sender As Object, ByVal e As System.EventArgs)
		If ActiveForm Is Nothing Then Activate()
	End Sub

	''' <summary>
	''' Walks the tree depth-first and attaches the handler to each descendant, but not to 引親
	''' itself. Calling it twice on the same tree would attach the handler twice.
	''' </summary>
	Private Sub SetEventHandler(ByVal 引親 As Control)

		If 引親.Controls.Count > 0 Then
			For Each c As Control In 引親.Controls
				AddHandler c.MouseHover, AddressOf みんなのマウスオーバー
				SetEventHandler(c)
			Next c
		End If
	End Sub

#End Region
	''' <summary>
	''' Reset followed by Save writes the default values to storage before モジュ親父.設定だけ初期化 and
	''' 設定保存_デフォルト run. End then terminates without returning to the caller.
	''' </summary>
	Public Sub コマンド設定初期化_デフォルト設定のみ()
		'設定de初期化
		My.Settings.Reset()
		My.Settings.Save()

		モジュ親父.設定だけ初期化()
		設定保存_デフォルト()

		Dim 通知 As New 通知パネル("＃設定をリセットして終了します", 2)
		通知.ShowDialog()
		通知.Dispose()

		End
	End Sub
	''' <summary>
	''' Same reset-and-exit sequence as コマンド設定初期化_デフォルト設定のみ, except that after saving the reset
	''' settings it calls 設定削除_デフォルト in place of the two calls there. The constructor calls it when
	''' Shift is held at startup.
	''' </summary>
	Public Sub コマンド設定初期化_デフォルト()
		'設定de初期化
		My.Settings.Reset()
		My.Settings.Save()

		設定削除_デフォルト()

		Dim 通知 As New 通知パネル("＃設定をリセットして終了します", 2)
		通知.ShowDialog()
		通知.Dispose()
		End
	End Sub

#Region "ショートカットは上に"

	''' <summary>
	''' A bare Dim at class level is Private. The flag starts False.
	''' </summary>
	Dim クリック前展開済 As Boolean = False

#End Region

End Class
