' Main form class, declaring the state that other parts of SCATMAIN share: an integer ID, a 通知パネル
' reference, 156 HotKey fields and the designer's controls. It also declares the user32
' keybd_event entry point. Declarations only: every field starts at its default (0 or Nothing)
' until other code assigns it. The Imports let those other parts use the shared members of
' System.Text.Encoding unqualified, such as UTF8.
Imports System.Threading
Imports Microsoft.Win32
Imports System.ComponentModel
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Drawing2D
Imports System.Text.Encoding
Imports System.Net.Mail
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SCATMAIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend, so any code in the same assembly can read or change it; it is 0 until something
    ''' assigns it.
    ''' </summary>
    Friend カレントID As Integer
    ''' <summary>
    ''' Dim at class level makes this Private to SCATMAIN; it holds Nothing until an instance is
    ''' assigned.
    ''' </summary>
    Dim 毎日窓 As 通知パネル

    ''' <summary>
    ''' First of three parallel blocks of 52 HotKey fields. Each block has the suffixes 0–9, A–Z,
    ''' F1–F12, then 上, 下, 左 and 右, in the same order. A key added to one block needs a matching
    ''' field in the other two to keep them aligned.
    ''' </summary>
    Dim HKN_0 As HotKey
    Dim HKN_1 As HotKey
    Dim HKN_2 As HotKey
    Dim HKN_3 As HotKey
    Dim HKN_4 As HotKey
    Dim HKN_5 As HotKey
    Dim HKN_6 As HotKey
    Dim HKN_7 As HotKey
    Dim HKN_8 As HotKey
    Dim HKN_9 As HotKey
    Dim HKN_A As HotKey
    Dim HKN_B As HotKey
    Dim HKN_C As HotKey
    Dim HKN_D As HotKey
    Dim HKN_E As HotKey
    Dim HKN_F As HotKey
    Dim HKN_G As HotKey
    Dim HKN_H As HotKey
    Dim HKN_I As HotKey
    Dim HKN_J As HotKey
    Dim HKN_K As HotKey
    Dim HKN_L As HotKey
    Dim HKN_M As HotKey
    Dim HKN_N As HotKey
    Dim HKN_O As HotKey
    Dim HKN_P As HotKey
    Dim HKN_Q As HotKey
    Dim HKN_R As HotKey
    Dim HKN_S As HotKey
    Dim HKN_T As HotKey
    Dim HKN_U As HotKey
    Dim HKN_V As HotKey
    Dim HKN_W As HotKey
    Dim HKN_X As HotKey
    Dim HKN_Y As HotKey
    Dim HKN_Z As HotKey
    Dim HKN_F1 As HotKey
    Dim HKN_F2 As HotKey
    Dim HKN_F3 As HotKey
    Dim HKN_F4 As HotKey
    Dim HKN_F5 As HotKey
    Dim HKN_F6 As HotKey
    Dim HKN_F7 As HotKey
    Dim HKN_F8 As HotKey
    Dim HKN_F9 As HotKey
    Dim HKN_F10 As HotKey
    Dim HKN_F11 As HotKey
    Dim HKN_F12 As HotKey
    Dim HKN_上 As HotKey
    Dim HKN_下 As HotKey
    Dim HKN_左 As HotKey
    Dim HKN_右 As HotKey
    ''' <summary>
    ''' Second block, prefix HKS, with the same 52 suffixes in the same order as the HKN block.
    ''' </summary>
    Dim HKS_0 As HotKey
    Dim HKS_1 As HotKey
    Dim HKS_2 As HotKey
    Dim HKS_3 As HotKey
    Dim HKS_4 As HotKey
    Dim HKS_5 As HotKey
    Dim HKS_6 As HotKey
    Dim HKS_7 As HotKey
    Dim HKS_8 As HotKey
    Dim HKS_9 As HotKey
    Dim HKS_A As HotKey
    Dim HKS_B As HotKey
    Dim HKS_C As HotKey
    Dim HKS_D As HotKey
    Dim HKS_E As HotKey
    Dim HKS_F As HotKey
    Dim HKS_G As HotKey
    Dim HKS_H As HotKey
    Dim HKS_I As HotKey
    Dim HKS_J As HotKey
    Dim HKS_K As HotKey
    Dim HKS_L As HotKey
    Dim HKS_M As HotKey
    Dim HKS_N As HotKey
    Dim HKS_O As HotKey
    Dim HKS_P As HotKey
    Dim HKS_Q As HotKey
    Dim HKS_R As HotKey
    Dim HKS_S As HotKey
    Dim HKS_T As HotKey
    Dim HKS_U As HotKey
    Dim HKS_V As HotKey
    Dim HKS_W As HotKey
    Dim HKS_X As HotKey
    Dim HKS_Y As HotKey
    Dim HKS_Z As HotKey
    Dim HKS_F1 As HotKey
    Dim HKS_F2 As HotKey
    Dim HKS_F3 As HotKey
    Dim HKS_F4 As HotKey
    Dim HKS_F5 As HotKey
    Dim HKS_F6 As HotKey
    Dim HKS_F7 As HotKey
    Dim HKS_F8 As HotKey
    Dim HKS_F9 As HotKey
    Dim HKS_F10 As HotKey
    Dim HKS_F11 As HotKey
    Dim HKS_F12 As HotKey
    Dim HKS_上 As HotKey
    Dim HKS_下 As HotKey
    Dim HKS_左 As HotKey
    Dim HKS_右 As HotKey
    ''' <summary>
    ''' Third block, prefix HKC, again 52 fields in the same order, for 156 HotKey fields in total.
    ''' </summary>
    Dim HKC_0 As HotKey
    Dim HKC_1 As HotKey
    Dim HKC_2 As HotKey
    Dim HKC_3 As HotKey
    Dim HKC_4 As HotKey
    Dim HKC_5 As HotKey
    Dim HKC_6 As HotKey
    Dim HKC_7 As HotKey
    Dim HKC_8 As HotKey
    Dim HKC_9 As HotKey
    Dim HKC_A As HotKey
    Dim HKC_B As HotKey
    Dim HKC_C As HotKey
    Dim HKC_D As HotKey
    Dim HKC_E As HotKey
    Dim HKC_F As HotKey
    Dim HKC_G As HotKey
    Dim HKC_H As HotKey
    Dim HKC_I As HotKey
    Dim HKC_J As HotKey
    Dim HKC_K As HotKey
    Dim HKC_L As HotKey
    Dim HKC_M As HotKey
    Dim HKC_N As HotKey
    Dim HKC_O As HotKey
    Dim HKC_P As HotKey
    Dim HKC_Q As HotKey
    Dim HKC_R As HotKey
    Dim HKC_S As HotKey
    Dim HKC_T As HotKey
    Dim HKC_U As HotKey
    Dim HKC_V As HotKey
    Dim HKC_W As HotKey
    Dim HKC_X As HotKey
    Dim HKC_Y As HotKey
    Dim HKC_Z As HotKey
    Dim HKC_F1 As HotKey
    Dim HKC_F2 As HotKey
    Dim HKC_F3 As HotKey
    Dim HKC_F4 As HotKey
    Dim HKC_F5 As HotKey
    Dim HKC_F6 As HotKey
    Dim HKC_F7 As HotKey
    Dim HKC_F8 As HotKey
    Dim HKC_F9 As HotKey
    Dim HKC_F10 As HotKey
    Dim HKC_F11 As HotKey
    Dim HKC_F12 As HotKey
    Dim HKC_上 As HotKey
    Dim HKC_下 As HotKey
    Dim HKC_左 As HotKey
    ''' <summary>
    ''' Last field of the HKC block; like the rest, it stays Nothing until assigned.
    ''' </summary>
    Dim HKC_右 As HotKey

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are Friend WithEvents. A method's Handles clause binds to whatever object the field
    ''' currently holds, so assigning another control to the field moves those handlers with it.
    ''' Setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents Pテスト As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents 大P定形文字 As System.Windows.Forms.Panel
    Friend WithEvents 大Pメインパネル As System.Windows.Forms.Panel
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TS上 As System.Windows.Forms.ToolStrip
    Friend WithEvents 特大Pメイン As System.Windows.Forms.Panel
    Friend WithEvents TSパソコンバー As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripSplitButton raises ButtonClick for its main part, separately from opening its
    ''' drop-down. A handler on Click alone behaves differently from one on ButtonClick.
    ''' </summary>
    Friend WithEvents TSBスキャナ１ As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents スキャナーを登録するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents スキャナー１ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBデスク As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBドキュメント As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TSBピクチャ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBビデオ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBミュージック As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Another split button; its menu items are ordinary ToolStripMenuItem fields with their own
    ''' Click events.
    ''' </summary>
    Friend WithEvents TB中級7今日の As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents 保存先を変更するToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents デスクトップToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ドキュメントToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ダウンロードToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pチェックパネル As System.Windows.Forms.Panel
    Friend WithEvents Ch判定自動最小化 As System.Windows.Forms.CheckBox
    Friend WithEvents Ch呼出 As System.Windows.Forms.CheckBox
    Friend WithEvents Lタイトル2 As System.Windows.Forms.Label
    Friend WithEvents Lタイトル1 As System.Windows.Forms.Label
    Friend WithEvents Chデスクリンク As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Lタイトル3 As System.Windows.Forms.Label
    Friend WithEvents T宣伝 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' A Windows.Forms.Timer raises Tick on the UI thread through the message loop. Tick handlers
    ''' can touch controls directly, but no Tick fires while that thread is busy.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 大Pアドレスバー As System.Windows.Forms.ToolStrip
    Friend WithEvents Button3 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Despite its name this is a ToolStripDropDownButton, not a Button. Clicking it opens its
    ''' drop-down, and it has no separate ButtonClick event.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents P定形文字タイトル As System.Windows.Forms.Panel
    Friend WithEvents Chメニューメルアド As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Also a drop-down button; the menu items after it are declared here but placed wherever the
    ''' designer puts them.
    ''' </summary>
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents デバイスマネージャーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents マウスプリンタToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ファイル名を指定して実行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents コマンドプロンプトToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents マルチ画面の設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents タスクマネージャーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 最近使ったファイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Win32 keybd_event synthesizes a keystroke into the system input stream. bVk is the
    ''' virtual-key code, bScan the hardware scan code, and dwFlags 0 for a press or 2
    ''' (KEYEVENTF_KEYUP) for a release. A full keystroke therefore takes two calls, press then
    ''' release. A Declare inside a class is implicitly Shared, so other code can call
    ''' SCATMAIN.keybd_event without an instance.
    ''' </summary>
    Public Declare Sub keybd_event Lib "user32" (ByVal bVk As Byte,
                           ByVal bScan As Byte,
                           ByVal dwFlags As Integer,
                           ByVal dwExtraInfo As Integer)

End Class
