' Partial Windows Forms class for the main window. It declares a Win32 binding that reads an
' integer value from an INI file, and holds the form's working state along with its file names and
' INI section and key constants. It also handles construction and disposal: the constructor builds
' the designer controls, and Dispose releases the designer's component container before handing
' off to the base form.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Text
Imports Microsoft.VisualBasic.FileIO
Imports PtnReplace.clsIniAccess
Imports System.data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class A_メイン
	Inherits System.Windows.Forms.Form

	' INIファイル参照処理（INT値）
	' ・lpAppName:セクション名
	' ・lpKeyName:項目名
	' ・nDefault:初期値
	' ・lpFileName:参照対象ファイル名
	Public Declare Auto Function GetPrivateProfileInt Lib "KERNEL32.DLL" ( _
	 ByVal lpAppName As String, _
	 ByVal lpKeyName As String, _
	 ByVal nDefault As Integer, _
	 ByVal lpFileName As String) As Integer

	Private g置換一覧 As B_置換一覧 = Nothing
	Private g置換設定 As C_置換設定 = Nothing
	Private g置換方法 As Integer
	Private objNonCode As Object

	Private g条件更新flg As Boolean
	Private gチェック処理中 As Short
	Private g検出条件コンボ再設定 As Boolean
	Private g検出条件正規表現作成 As Boolean
	Private g入力条件bak As String

	' 初期処理正常完了
	Private gInit As Boolean = False
	' 終了時の条件のファイル名
	Dim G_終了時条件FILE As String = "PtnReplacOldCon.dat"

	' パターン置換DLL
	Dim G_認証DLL As String = "PtnReplacePass.dll"
	Dim G_INIFile As String = "PtnReplace.ini"  'INIファイル名

	Dim gbl認証 As Boolean

	Dim g一覧_表示 As Short = -2
	Dim g一覧_非表示 As Short = -605

	' 初期値ファイル名
	Private gIniFileName As String = ""
	Private gINI情報 As INI情報 = Nothing

	Private Const INI_System As String = "SYSTEM"
	Private Const INI_Xpos As String = "Xpos"
	Private Const INI_Ypos As String = "Ypos"
	Private Const INI_Width As String = "Width"
	Private Const INI_Height As String = "Height"
	Private Const INI_ConListDefFile As String = "ConListDefFile"
	Private Const INI_ListViewFix As String = "ListViewFix"
	Private Const STR_True As String = "1"

#Region " Windows フォーム デザイナで作成されたコード "

	Public ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents No As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 選択 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 置換概要 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents CHK_一覧表示制御 As System.Windows.Forms.CheckBox

	''' <summary>
	''' The base form must be constructed before InitializeComponent creates and attaches the
	''' designer's controls, so this order has to stay.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。  
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is False when called from the finalizer; managed components are released only
		' on the explicit Dispose path.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' This runs whether or not Disposing is True, so the base form always releases its own
		' resources.
		MyBase.Dispose(Disposing)
	End Sub

	'Windows フォーム デザイナで必要です。  
	Private components As System.ComponentModel.IContainer

#End Region

End Class
