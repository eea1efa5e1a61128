' Holds the main form's constants and state: title and member-choice label strings, text box index
' bounds, a label count, an XML root name, the entered data array with its count, edit mode, file
' path and name, a change flag, a recent file name and print flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region  "宣言"

    Private Const TITLE_NEW As String = "新しいデータ" 'データ指定なしラベル
    Private Const TITLE_NONE As String = "無題"

    Private Const MEMB_AUTO As String = "自動設定"      '部材選択時の選択文字
    Private Const MEMB_INPUT As String = "直接入力による"
    Private Const MEMB_SELECT As String = "指定なし"

    'textboxの数(index-1)
    Private Const MAX_DATF As Integer = 19  '0-19
    ''' <summary>
    ''' Both bounds are inclusive, so indexes 0 to 19 give 20 boxes and 0 to 5 give 6.
    ''' </summary>
    Private Const MAX_DATI As Integer = 5   '0-5
    '**************************************************************************
    ' ラベル数 constant
    '**************************************************************************
    Private Const A_LBL_RESF As Integer = 27

    Private Const XML_ROOT As String = "埋込柱脚の設計"

    Private Counter As Integer          '登録個数
    Private CurMode As Integer          '編集中か、最終入力待か
    Private Data() As OneData           '入力データ
    Private CurPath As String           'ファイル保存用のパス
    Private CurName As String           '現在のファイルネームボックス
    Private DataChanged As Integer      'データ変更フラグ
    Private RecentFile As String        'メニュー更新用過去ファイル名
#End Region

#Region "初期設定"

    Private pr_flag() As Integer   'print data

#End Region

    ''' <summary>
    ''' Container the Windows Forms designer uses to hold components it creates for this form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
