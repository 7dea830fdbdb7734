' Holds the main form's construction, its disposal and the fields it keeps for its lifetime: data
' views, application settings, status colours, address strings, bitmaps and selection indexes.
' Construction runs the designer setup, and disposal releases the designer's components before the
' base form.
Option Explicit On 
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form
    'VRMfox用テクスチャー作成WFソフト

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' The base form must be constructed before InitializeComponent creates and attaches the child
    ''' controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        '初期化後 InitializeComponent() 呼び出しの後に追記します。

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False, only the base class is disposed and the components are left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Friend WithEvents radPicJust As System.Windows.Forms.RadioButton
    Friend WithEvents radPicNormal As System.Windows.Forms.RadioButton
    Friend WithEvents btnSubpart1 As System.Windows.Forms.Button
    Friend WithEvents btnSubpart3 As System.Windows.Forms.Button
    Friend WithEvents btnSubpart2 As System.Windows.Forms.Button

#End Region

    ''' <summary>
    ''' These data objects stay Nothing until code assigns them, so code reading them must allow for
    ''' Nothing.
    ''' </summary>
    Friend madoDset As System.Data.DataSet
    Friend madoTbl As System.Data.DataTable
    Friend madoView As System.Data.DataView
    Friend madoGouView As System.Data.DataView
    Friend madoCarView As System.Data.DataView
    Friend madoPartsView As System.Data.DataView
    Friend madoSubPartsView As System.Data.DataView

    ''' <summary>
    ''' In Visual Basic the bound 3 is the highest index, so this array has four slots, 0 through 3.
    ''' Each slot starts as Nothing until it is filled.
    ''' </summary>
    Friend mAppsets(3) As AppSetting   'アプリケーション設定データ（直接は動かない）


    ''' <summary>
    ''' The default save folder (Tools menu). Nothing until the settings are read, and empty when no
    ''' folder has been chosen; code that builds a path from this must allow for both.
    ''' </summary>
    Friend mstrSaveDir As String = Nothing  'プレビュー時の一時ファイル置き場ディレクトリパス

    Private cNGColor As Color = Color.Red   'フォントカラー（NG色）
    Private cOKColor As Color = Color.Blue  'OK色

    Private cstrFoxHelphp As String = "http://texture-site.example/train_texture/compose/index.html"
    Private cstrFoxNewshp As String = "http://texture-site.example/train_texture/compose/update_info.html"
    Private cstrFoxhp As String = "http://texture-site.example/train_texture/index.html"
    Private cstrTesturl As String = "http://texture-site.example/train_texture/compose_data/"
    Private cstrReadMe As String = "readme.html"

    Private mbtmNoFBack As Bitmap
    Private mintNoFBackX As Integer
    Private mbtmNoSBack As Bitmap
    Private mintNoSBackX As Integer


    Friend mOldBanBitmap As Bitmap = Nothing     'ユーザーメッセージボックス用ビットマップＯＢ(解放用)
    ''' <summary>
    ''' Starts at 0 before any tree selection has been recorded.
    ''' </summary>
    Friend mOldTreeIndex As Integer = 0

    Private mintSelRow As Integer
End Class
