' Builds the form's in-memory data and restores user settings at start-up, then handles closing
' and the File and Tool menu commands. On load, a DataSet is filled from four XSD/XML pairs under
' XMLDB and wrapped in sorted views. A settings array is then read from AppSetting.xml to restore
' the save folder, window position and NG-message checkbox. On closing, the user is asked to
' confirm, the data objects are released and subSaveSetting is called. The menu handlers mostly
' forward to other form methods, and Preview and Save first check whether their matching buttons
' are enabled.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization


Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "変数定義＆外部宣言"

    'ADO用
    '設定用

#End Region

#Region "共通エラーメッセージ処理"

    ''' <summary>
    ''' Callers pass the declaring type and method name from reflection, so the box names where the
    ''' error happened. If showing the box itself fails, a second, plain box shows that failure's
    ''' message instead.
    ''' </summary>
    Private Sub subErrMsgShow(ByVal inMsg As String, ByVal inMtype As String, ByVal inMname As String)
        Try
            MessageBox.Show(inMsg & ControlChars.CrLf & ControlChars.CrLf & _
                              "SOURCE： " & inMtype & ControlChars.CrLf & "METHOD： " & inMname, _
                              Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "異常メッセージ出力の異常", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "フォームロード、ADOテーブル作成"

    'フォームロード
    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Paired with ResumeLayout in the Finally block, so layout resumes even when a step
            ' below throws.
            Me.SuspendLayout()
            Me.Text = My.Application.Info.Title
            'Ado作成
            madoDset = New DataSet
            Call subAdoTableCrt()
            Call subHensyuInit(True)
            '選択部品名称表示クリア
            lblBaseName.Text = "ツリー表示から車両を選択して下さい。"
            'ラジオボタン処理
            radSelGou.Checked = True
            'メニュー
            MenusToolGetNewPoint.Enabled = True
            'コントロールのEnable初期化
            btnClrCopy.Enabled = False      '部品画像全削除とバックグランド配布
            ' Preview, Save and the number-plate buttons start disabled, and the Preview and Save
            ' menu items below mirror them. The menu handlers test these buttons' Enabled state
            ' before acting.
            btnPreview.Enabled = False      'プレビュー
            btnSave.Enabled = False         '保存
            MenusFilePreview.Enabled = False    'プレビュー　メニュー
            MenusFileNsave.Enabled = False      '保存　メニュー
            btnNoplateFClr.Enabled = False   '前面ナンバー消しリセット
            btnNoplateFundo.Enabled = False  '前面ナンバー消し
            btnNoplateSClr.Enabled = False   '前面ナンバー消し
            btnNoplateSundo.Enabled = False  '前面ナンバー消し
            radSize128.Checked = True '作成サイズ
            radPicNormal.Checked = True    '部品画像の表示モード
            Dim lstrTOOLTIP As String
            lstrTOOLTIP = "標準サイズです。taro氏サイトご利用の方は変更しないで下さい。"
            ToolTip.SetToolTip(radSize128, lstrTOOLTIP)
            lstrTOOLTIP = "パーツ自作者向けです。ビュジュアル向上の為には各パーツを別途ご用意下さい。ベース画像はオールブラック（透過色）になります。"
            ToolTip.SetToolTip(radSize256, lstrTOOLTIP)
            ToolTip.SetToolTip(radSize512, lstrTOOLTIP)
            lstrTOOLTIP = "標準サイズです。taro氏サイトご利用の方は変更する必要はありません。"
            ToolTip.SetToolTip(radPicNormal, lstrTOOLTIP)
            lstrTOOLTIP = "パーツ自作者向けです。部品画像全体が表示される様に適切なサイズで表示します。"
            ToolTip.SetToolTip(radPicJust, lstrTOOLTIP)
            'Appセットファイル読込：Xml
            Dim fs As System.IO.FileStream = Nothing
            ' Any failure reading the settings file is ignored on purpose. mAppsets keeps its empty
            ' slots, and the checks below then supply defaults, so a missing or broken file never
            ' stops start-up.
            Try
                ' The whole file is read as an array of AppSetting. Slot 0 holds the save folder,
                ' 1 and 2 hold Top and Left, and 3 holds the NG-message flag.
                Dim serializer As System.Xml.Serialization.XmlSerializer = _
                    New System.Xml.Serialization.XmlSerializer(GetType(AppSetting()))
                'ファイルを開く
                fs = New System.IO.FileStream(Application.StartupPath & "\XMLDB\AppSetting.xml", System.IO.FileMode.Open)
                'XMLファイルから読み込み、逆シリアル化する
                mAppsets = CType(serializer.Deserialize(fs), AppSetting())
                '閉じる
                fs.Close()
            Catch ex As System.Exception

            Finally
                ' Closes the stream in every case, including when Deserialize threw before the
                ' Close call in the Try block.
                If (Not fs Is Nothing) Then
                    fs.Close()
                    fs.Dispose()
                End If
            End Try
            '設定ファイル読み込み
            If mAppsets Is Nothing OrElse mAppsets.Length < 4 Then
                '配列が異常
                ReDim Preserve mAppsets(3)
            End If
            'SaveDIR復元()
            If mAppsets(0) Is Nothing Then
                ' An empty string means no save folder has been chosen yet. The folder dialog
                ' opens from this value.
                mstrSaveDir = ""
            Else
                mstrSaveDir = mAppsets(0).IniData
            End If
            'TOP、LEFT調整：ローカルPCで文字列が数字以外で発生する可能性があるチェックあり
            If mAppsets.Length >= 3 Then
                '範囲チェック
                If (Not mAppsets(1) Is Nothing) AndAlso (Not mAppsets(2) Is Nothing) Then
                    '文字列チェック
                    If IsNumeric(mAppsets(1).IniData) AndAlso IsNumeric(mAppsets(2).IniData) Then
                        ' IsNumeric accepts decimals, which CInt rounds. For example, "120" sets
                        ' Top to 120, while "abc" in either slot leaves the designer position
                        ' unchanged. With a two-entry file, ReDim above adds Nothing in slot 2, so
                        ' the position is not restored.
                        Me.Top = CInt(mAppsets(1).IniData)
                        Me.Left = CInt(mAppsets(2).IniData)
                    End If
                End If
            End If
            'NG表示
            If mAppsets(3) Is Nothing Then
                '設定なし（初回起動類）
                chkFileNGMsg.Checked = True
            ElseIf mAppsets(3).IniData = "1" Then
                'メッセージON
                chkFileNGMsg.Checked = True
            Else
                ' Only the exact text "1" turns the checkbox on. A missing slot 3 also turns it
                ' on, while "0" or any other text turns it off.
                chkFileNGMsg.Checked = False
            End If
        Catch xexc As Exception
            ' Any failure in the outer Try stops the remaining set-up steps. The form still opens
            ' afterwards.
            Call subErrMsgShow(xexc.Message, Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, Reflection.MethodBase.GetCurrentMethod.Name)
        Finally
            Me.ResumeLayout()
        End Try
    End Sub

    'ADOテーブル定義
    Private Sub subAdoTableCrt()
        ' Two readers are used, one for schemas and one for data. They are declared outside the
        ' Try so the Finally block can dispose whichever is still open after a failure.
        Dim sr As StreamReader = Nothing
        Dim srsc As StreamReader = Nothing
        Try
            ' Relative paths such as "XMLDB\GouCategory.xsd" resolve against the process's current
            ' directory, while AppSetting.xml is found through Application.StartupPath.
            ToolsMsg.Text = "データ読み込み中です。しばらくお待ちください。"
            '１：Cat１（GouCategory）Table
            srsc = New StreamReader("XMLDB\GouCategory.xsd", System.Text.Encoding.UTF8)
            madoTbl = New DataTable("GouCategory")
            ' The schema is read before the data, so the XSD fixes the table's columns and types.
            ' The name given to New DataTable must match the name used in the later Tables("...")
            ' lookup.
            madoTbl.ReadXmlSchema(srsc)
            srsc.Dispose()
            madoDset.Tables.Add(madoTbl)
            madoTbl.Dispose()
            madoTbl = Nothing
            'VRM
            sr = New StreamReader("XMLDB\GouCategory.xml", System.Text.Encoding.UTF8)
            madoDset.Tables("GouCategory").ReadXml(sr)
            sr.Dispose()
            '２：Cat２（CarCategory）Table
            srsc = New StreamReader("XMLDB\CarCategory.xsd", System.Text.Encoding.UTF8)
            madoTbl = New DataTable("CarCategory")
            madoTbl.ReadXmlSchema(srsc)
            srsc.Dispose()
            madoDset.Tables.Add(madoTbl)
            madoTbl.Dispose()
            madoTbl = Nothing
            sr = New StreamReader("XMLDB\CarCategory.xml", System.Text.Encoding.UTF8)
            madoDset.Tables("CarCategory").ReadXml(sr)
            sr.Dispose()
            '３：部品テーブル（Parts）Table
            srsc = New StreamReader("XMLDB\Parts.xsd", System.Text.Encoding.UTF8)
            madoTbl = New DataTable("Parts")
            madoTbl.ReadXmlSchema(srsc)
            srsc.Dispose()
            madoDset.Tables.Add(madoTbl)
            madoTbl.Dispose()
            madoTbl = Nothing
            sr = New StreamReader("XMLDB\Parts.xml", System.Text.Encoding.UTF8)
            madoDset.Tables("Parts").ReadXml(sr)
            sr.Dispose()
            '４：サブ部品テーブル（SubParts）Table
            srsc = New StreamReader("XMLDB\SubParts.xsd", System.Text.Encoding.UTF8)
            madoTbl = New DataTable("SubParts")
            madoTbl.ReadXmlSchema(srsc)
            madoDset.Tables.Add(madoTbl)
            madoTbl.Dispose()
            madoTbl = Nothing
            sr = New StreamReader("XMLDB\SubParts.xml", System.Text.Encoding.UTF8)
            madoDset.Tables("SubParts").ReadXml(sr)
            'ビュー定義：世代区分、クラス区分
            madoGouView = New DataView(madoDset.Tables("GouCategory"))
            madoGouView.Sort = "gousuu ASC"
            madoCarView = New DataView(madoDset.Tables("CarCategory"))
            madoCarView.Sort = "carcate ASC"
            madoPartsView = New DataView(madoDset.Tables("Parts"))
            madoSubPartsView = New DataView(madoDset.Tables("SubParts"))
            madoSubPartsView.Sort = "subpartno ASC"
            ToolsMsg.Text = _
                "ツリーから作成したい車両を選択し、各領域に部品画像をドラッグドロップして下さい。座標は左から X:→ Y:↓ WIDTH:幅 HEIGHT:高さ ﾌﾟﾚｰﾄ文字座標は X:→ Y:↓"
        Catch exfnf As FileNotFoundException
            ' Raised when any of the eight XSD or XML files is missing. Tables loaded before the
            ' failure stay in madoDset, and the views are not created.
            MessageBox.Show("座標データが見つかりません。メニューのツールから「最新座標取得」を選択して下さい。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ToolsMsg.Text = "メニューの「ツール」から「最新座標読込」を行ってください。"
        Catch xexc As Exception
            Call subErrMsgShow(xexc.Message, Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, Reflection.MethodBase.GetCurrentMethod.Name)
        Finally
            ' Disposing here and setting the reader to Nothing covers readers left open by an
            ' exception part-way through the loading sequence.
            If Not (srsc Is Nothing) Then
                srsc.Dispose()
                srsc = Nothing
            End If
            If Not (sr Is Nothing) Then
                sr.Dispose()
                sr = Nothing
            End If
        End Try
    End Sub

#End Region

#Region "終了"

    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim msgRC As DialogResult
        Try
            ' Any cursor other than the default, such as a wait cursor, cancels the close without
            ' a prompt.
            If Not (Me.Cursor.ToString = Cursors.Default.ToString) Then
                e.Cancel = True
                Exit Try
            End If
            ' Button2 makes Cancel the default, so pressing Enter does not close the form.
            msgRC = MessageBox.Show("終了してもよろしいですか", Me.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If msgRC = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
                Exit Try
            End If
            'オブジェクト破棄
            If Not (IsNothing(madoTbl)) Then
                madoTbl.Dispose()
                madoTbl = Nothing
            End If
            If Not (IsNothing(madoDset)) Then
                madoDset.Dispose()
                madoDset = Nothing
            End If
            'Appセットファイル終了
            Call subSaveSetting()
        Catch xexc As Exception
            ' An exception here only shows a message and does not set e.Cancel, so the form still
            ' closes.
            Call subErrMsgShow(xexc.Message, Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, Reflection.MethodBase.GetCurrentMethod.Name)
        Finally
        End Try
    End Sub

#End Region

#Region "メニューボタン処理"

    '新規
    Private Sub MenusFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenusFileNew.Click
        ' Order matters here: the screen is cleared, the editing base is rebuilt, and then the
        ' preview and part images are cleared. btnClrCopy_Click is called with Nothing arguments,
        ' so it must not rely on sender or e.
        Try
            '画面クリア
            Call subBasefileInit()
            'ベース作成
            Call subHensyuInit(True)
            'プレビュー、画像クリア
            Call btnClrCopy_Click(Nothing, Nothing)
        Catch xexc As Exception
            Call subErrMsgShow(xexc.Message, Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Sub

    '作成＆プレビュー
    Private Sub MenusFilePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenusFilePreview.Click
        Try
            ' Checking the button keeps the menu from running image creation when the button state
            ' says it is not allowed.
            If btnPreview.Enabled Then Call subImageCrt()
        Catch xexc As Exception
            Call subErrMsgShow(xexc.Message, Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Sub

    '保存
    Private Sub MenusFileNsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenusFileNsave.Click
        Try
            ' Saving reuses the button handler. It runs only when the Save button is enabled.
            If btnSave.Enabled Then Call btnSave_Click(Nothing, Nothing)
        Catch xexc As Exception
            Call subErrMsgShow(xexc.Message, Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Sub

    '終了
    Private Sub MenusFileEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenusFileEnd.Click
        Try
            ' Application.Exit raises FormClosing, so the busy-cursor check and the confirmation
            ' still apply.
            Application.Exit()
        Catch xexc As Exception
            Call subErrMsgShow(xexc.Message, Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Sub

    'フォルダ指定
    Private Sub MenusToolCastamu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenusToolCastamu.Click
        Try
            Dim folderDlg As New FolderBrowserDialog

            folderDlg.Description = "通常使用する格納フォルダを指定して下さい。"
            ' Starting at the current save folder lets the user confirm or change it. Cancelling
            ' leaves mstrSaveDir unchanged.
            folderDlg.SelectedPath = mstrSaveDir

            'ダイアログを表示する
            If folderDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                mstrSaveDir = folderDlg.SelectedPath
            End If

        Catch xexc As Exception
            Call subErrMsgShow(xexc.Message, Reflection.MethodBase.GetCurrentMethod.DeclaringType.ToString, Reflection.MethodBase.GetCurrentMethod.Name)
        End Try
    End Sub

#End Region

End Class
