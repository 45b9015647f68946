' Lets an operator issue a single tag by hand, either from a product looked up by code or from
' fields typed in directly in test mode. A code in txtJAN (Enter, Home or double-click through the
' gFrmSyohn_Get picker) is looked up through gobjSYOHN and the purchase table to fill the form.
' F12 or the issue button copies the fields into a clsLabelTag.typeSATO record and prints it
' through the MLmeControl1 control owned by YA0310.frmYA0310. F9 or the register button instead
' appends the fields as a row to the shared gdtbPrint table. The form depends on module-level
' state it does not own: company and shop defaults, lookup tables, tax settings and shared
' database objects.
Option Explicit On
Option Strict On

Imports System.Data.OracleClient

Public Class frmManual
    '------------------------------------------------------------------------------------------------------------
    '   イベント処理
    '------------------------------------------------------------------------------------------------------------
    Public Sub New()

        InitializeComponent()
        ' The window is fixed, with no minimize, maximize or control box, so it is closed through
        ' F1 or the exit button; KeyPreview lets the form's KeyDown see the function keys before
        ' the focused control does.
        With Me
            .MaximizeBox = False
            .MinimizeBox = False
            .ControlBox = False
            .StartPosition = FormStartPosition.CenterScreen
            .KeyPreview = True
            .FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
            .Text = " タグ 手動発行"
            ' The shop combo is bound to gdtbTENPO itself, so its list index matches the table row
            ' index that cboTenpo_SelectionChangeCommitted reads back.
            .cboTenpo.DataSource = gdtbTENPO
            .cboTenpo.DisplayMember = "NM"
        End With  ' Me

    End Sub
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    Private Sub frmManual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With Me
            ' 既定値を設定する
            .txtTenpo.Text = gintIni店舗.ToString
            ' The shop name label is looked up in gdtbTENPO by the default shop code, after
            ' fncCheck_CInt turns the text back into a number.
            .lblTenpoNM.Text = fncGetNM_MyTable(gdtbTENPO, fncCheck_CInt(Me.txtTenpo.Text))

            ' ｼｽﾃﾑﾒﾆｭｰﾎﾟｼﾞｼｮﾝに記録された前回終了時の位置情報を復元
            If gintManualPos <> 0 Then .Left = gintManualPos
        End With

    End Sub
    ''' <summary>
    ''' フォーム 表示後処理
    ''' </summary>
    Private Sub frmManual_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        '-------------------------------------------------------------------
        '   画面の初期化
        '-------------------------------------------------------------------
        sub画面初期化()

    End Sub
    ''' <summary>
    ''' フォーム キー押下処理
    ''' </summary>
    Private Sub frmManual_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '------------------------------------------------------------------------------------------------------------
        '   キーを押した時の処理
        '------------------------------------------------------------------------------------------------------------
        Select Case e.KeyCode
            ' [F1]キー押下で戻る
            Case System.Windows.Forms.Keys.F1
                ' F1 closes with Cancel as the dialog result, which a caller using ShowDialog
                ' sees; the exit button closes without setting it.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()

            ' [F3]キー押下で消去
            Case System.Windows.Forms.Keys.F3
                sub画面初期化()

            ' [F9]キー押下で登録
            Case System.Windows.Forms.Keys.F9
                ' F9 reuses the register handler and passes on the key event arguments, which that
                ' handler does not read.
                btnRegist_Click(sender, e)

            ' [F12]キー押下で実行
            Case System.Windows.Forms.Keys.F12
                fnc実行()

            Case System.Windows.Forms.Keys.Up
                ' Up moves focus to the previous control but is ignored in txtJAN and in cboITAK,
                ' so the combo keeps the arrow keys for changing its selection; the wrap argument
                ' is True, so from other controls the order cycles.
                If Me.ActiveControl Is Me.txtJAN = True Then Exit Select
                If Me.ActiveControl Is Me.cboITAK = True Then Exit Select
                Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

            Case System.Windows.Forms.Keys.Down
                ' Down mirrors Up: it is ignored in txtUKIN and cboITAK, and otherwise moves focus
                ' forward.
                If Me.ActiveControl Is Me.txtUKIN = True Then Exit Select
                If Me.ActiveControl Is Me.cboITAK = True Then Exit Select
                Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)

        End Select

    End Sub
    ''' <summary>
    ''' クリアボタン クリック
    ''' </summary>
    Private Sub btn消去_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn消去.Click
        '-------------------------------------------------------------------
        '   画面の初期化
        '-------------------------------------------------------------------
        sub画面初期化()
    End Sub

    ''' <summary>
    ''' 印刷ボタン クリック
    ''' </summary>
    Private Sub btn発行_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn発行.Click

        '-------------------------------------------------------------------
        '   ラベル印刷処理
        '-------------------------------------------------------------------
        fnc実行()

    End Sub

    ''' <summary>
    ''' 戻るボタン クリック
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub
    ''' <summary>
    ''' J A N テキストボックス キーダウン
    ''' </summary>
    Private Sub txtJAN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtJAN.KeyDown

        ' In test mode the code is free text: there is no lookup and no picker, so the typed
        ' fields are printed as they are.
        If Me.rbnTest.Checked = True Then Exit Sub

        ' Enter looks the typed code up and fills the form, and focus stays in this box.
        If e.KeyCode = Keys.Enter Then
            Call subFindDispByJAN()
        End If

        If e.KeyCode = Keys.Home Then
            ' gFrmSyohn_Get is a shared picker form. Its In fields are set before it is shown, and
            ' after it closes mblnOutFlag tells whether a product was chosen and mlngOutCD holds
            ' its code.
            With gFrmSyohn_Get
                .mintInKaisya = gintIni会社
                .mintInTenpo = fncCheck_CInt(Me.txtTenpo.Text)
                .ShowDialog()
                ' Repaints this form right after the modal picker closes, before the lookup runs.
                Me.Refresh()

                If .mblnOutFlag = True Then
                    ' The picked code replaces the text and is looked up the same way as on Enter,
                    ' then focus goes to the count field.
                    Me.txtJAN.Text = .mlngOutCD.ToString
                    Call subFindDispByJAN()
                    Me.txt枚数.Focus()
                End If
            End With
        End If

    End Sub
    ''' <summary>
    ''' J A N テキストボックス ダブルクリック
    ''' </summary>
    Private Sub txtJAN_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJAN.DoubleClick

        ' Same picker flow as the Home key in txtJAN_KeyDown, and it is also skipped in test mode.
        If Me.rbnTest.Checked = True Then Exit Sub

        With gFrmSyohn_Get
            .mintInKaisya = gintIni会社
            .mintInTenpo = fncCheck_CInt(Me.txtTenpo.Text)
            .ShowDialog()

            If .mblnOutFlag = True Then
                Me.txtJAN.Text = .mlngOutCD.ToString
                Call subFindDispByJAN()
                Me.txt枚数.Focus()
            End If
        End With

    End Sub

    ''' <summary>
    ''' 操作モード クリック
    ''' </summary>
    Private Sub rbn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbnSyohn.CheckedChanged, rbnTest.CheckedChanged

    End Sub


    ''' <summary>
    ''' 実行処理
    ''' </summary>
    Private Function fnc実行() As Boolean

        ' プリンターをオープンする
        Dim strMsg As String = ""
        ' The label printer control is opened on port 1 below, and layout files are read from the
        ' Label folder beside the executable.
        Dim cPort As Integer = 1
        Dim strPath As String = Application.StartupPath & "\Label\"

        Dim rec As clsLabelTag.typeSATO.Item    ' Itemレコード型
        ' rec is a structure, so setting it to Nothing gives every field its default (0 or
        ' Nothing) before the form values are copied in.
        rec = Nothing

        '------------------------------------------------------------------------------------------------------------
        '   印刷用レイアウトの選択
        '------------------------------------------------------------------------------------------------------------
        Dim blnChk As Boolean = True                        ' ﾗｲﾝｾﾝｻｰ 有りがTrue
        Dim strBUMON_NM As String = ""                      ' 部門名称


        ' CheckPrint on the main form decides whether printing may go ahead; on False the function
        ' leaves with its default result False, before the port is opened.
        If YA0310.frmYA0310.CheckPrint(blnChk, False) = False Then
            Exit Function
        End If

        With YA0310.frmYA0310.MLmeControl1
            ' The layout file name is the selected layout entry, trimmed and appended to the Label
            ' path; Setting names the selected printer driver.
            .LayoutFile = strPath & Trim(YA0310.frmYA0310.cboLayout.SelectedItem.ToString)
            .Protocol = MLMECONTROLLib.Protocols.CMD_PROPERTY
            .Setting = "DRV:" & YA0310.frmYA0310.cboPrinter.SelectedItem.ToString
            ' Cut settings follow the main form's check boxes: chkOutCut selects cutter on or off,
            ' and chkCut gives MultiCut 1 or 0.
            If YA0310.frmYA0310.chkOutCut.Checked = True Then
                .OutCut = MLMECONTROLLib.OutCuts.CMD_CUTTER_ON1         ' プリンタ クリアランスカット
            Else
                .OutCut = MLMECONTROLLib.OutCuts.CMD_CUTTER_OFF
            End If
            .MultiCut = CType(IIf(YA0310.frmYA0310.chkCut.Checked = True, 1, 0), Integer)

        End With

        ' typeSATO wraps the same control, so the record written by SetItemData goes to the layout
        ' configured above; the tax and rounding settings are copied in before use.
        Dim c As New clsLabelTag.typeSATO(YA0310.frmYA0310.MLmeControl1)
        c.gintTEIKA_TAX = gintTEIKA_TAX     ' 2016/04/26
        c.gintRITU_ROUND = gintRITU_ROUND   ' 2017/04/04

        Dim Rtn As Integer = YA0310.frmYA0310.MLmeControl1.OpenPort(cPort)

        ' A nonzero OpenPort result is shown with its code and returns False; the cursor has not
        ' been changed yet, so nothing needs undoing.
        If Rtn <> 0 Then
            strMsg = "プリンター オープンエラー。" & Rtn.ToString
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Cursor = Cursors.WaitCursor

        Me.lblMessage.Text = " タグ発行中・・・"
        ' 部門の取得 / 部門名称セット
        With gobjBumon
            .mintKaisya = gintIni会社
            .mintCd = fncCheck_CInt(Me.txtBUMON.Text)
        End With

        ' The department name is looked up by company and department code; if the check fails, the
        ' name stays empty and printing still continues.
        If gobjBumon.fncBumon_Check = True Then
            strBUMON_NM = gobjBumon.mstrBumon_Name
        End If

        ' Val reads the leading number of the text, so "4901234abc" gives 4901234, and an empty or
        ' non-numeric code gives 0.
        rec.lngJAN = CLng(Val(Me.txtJAN.Text))                '   ＪＡＮ
        rec.strNM = Trim(Me.txtJAN_NM.Text)                 '   ＪＡＮ名称
        rec.intBUMON = fncCheck_CInt(Me.txtBUMON.Text)      '   部門
        rec.intSIIRE = fncCheck_CInt(Me.txtSIIRE.Text)      '   仕入先
        rec.intMAKER = fncCheck_CInt(Me.txtMAKER.Text)      '   ﾒｰｶｰ/ﾌﾞﾗﾝﾄﾞｺｰﾄﾞ
        rec.strBUMON_NM = strBUMON_NM                     '   部門名称
        rec.strMAKER_NM = Trim(Me.txtBLANDNM.Text)          '   ﾒｰｶｰ/ﾌﾞﾗﾝﾄﾞ名称
        rec.decTEIKA = fncCheck_CDec(Me.txtTEIKA.Text)      '   定価
        rec.decUKINS = fncCheck_CDec(Me.txtUKINS.Text)      '   売単価(税込)
        rec.decUKIN = fncCheck_CDec(Me.txtUKIN.Text)        '   売単価(税抜)
        rec.decDKINS = fncCheck_CDec(Me.txtDKINS.Text)      '   原単価(税込)
        rec.decDKIN = fncCheck_CDec(Me.txtDKIN.Text)        '   原単価(税抜)
        rec.intMAISUU = fncCheck_CInt(Me.txt枚数.Text)      '   枚数
        ' Both price barcodes come from MakeJAN2 with the department: lngJAN2 from the
        ' tax-included price and lngJAN2_UKIN from the tax-excluded one.
        rec.lngJAN2 = MakeJAN2(rec.intBUMON, rec.decUKINS)  '   バーコード(単価あり) 'バーコードとRFIDで共通
        rec.intYYYYMMDD = fncCheck_CInt(Me.txtDate.Text)    '   仕入年月日
        rec.intNDATE = fncCheck_CInt(Me.txtNDATE.Text)      '   納期　2016.02.19
        rec.strCOLOR_NM = Trim(Me.txtCOLONM.Text)           '   カラー名称
        rec.strSIZE_NM = Trim(Me.txtSIZENM.Text)            '   サイズ 名称           
        rec.intTENPO = fncCheck_CInt(Me.txtTenpo.Text)      '   発注店舗  ' 現在の登録店番を入れるＶ１．５となる
        rec.strHINBAN = Trim(Me.txtHINBAN.Text)             '   品番
        rec.intCOLONO = fncCheck_CInt(Me.txtCOLONO.Text)    '   カラー番号
        rec.strCM1 = Me.txtCM1.Text                         '   コ－マーシャル文１
        rec.strCM2 = Me.txtCM2.Text                         '   コ－マーシャル文２
        ' The consignment type is the combo position, not a text value; the lookup only ever sets
        ' it to 0 or 1.
        rec.intITAK = Me.cboITAK.SelectedIndex              '   委託区分
        rec.intKISETU = fncCheck_CInt(Me.txtKISETU.Text)    '   季節 ｺｰﾄﾞ
        rec.lngJAN2_UKIN = MakeJAN2(rec.intBUMON, rec.decUKIN)  ' 2017.02.02
        rec.intSIZENO = fncCheck_CInt(Me.txtSIZENO.Text)    'サイズ番号
        '   季節 ｺｰﾄﾞ→名称
        rec.strKISETU_NM = fncGetNM_MyTable(gdtbKISETU, rec.intKISETU)

        ' SetItemData fills the layout from rec, and Output is only tried when it returns 0; Rtn
        ' keeps the last nonzero code for both the message and the result.
        Rtn = c.SetItemData(rec)

        If Rtn = 0 Then
            Rtn = YA0310.frmYA0310.MLmeControl1.Output()                            ' 印刷実行
            If Rtn <> 0 Then
                strMsg = "タグの印刷に失敗しました。 ｴﾗｰｺｰﾄﾞ = " & Rtn.ToString
                MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            strMsg = "レイアウトの作成に失敗しました。 ｴﾗｰｺｰﾄﾞ = " & Rtn.ToString
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' プリンターをクローズする
        YA0310.frmYA0310.MLmeControl1.ClosePort()
        ' The port is closed and the cursor restored on both success and failure; the function
        ' returns True only when layout and output both returned 0.
        Cursor = Cursors.Default

        Return Rtn = 0

    End Function

    ''' <summary>
    ''' Resets the input panel. Text boxes of exactly type NnsTextBox placed directly in Panel1 are
    ''' emptied, while nested controls or those of other types keep their text. The consignment
    ''' combo, count and mode then go back to their defaults, and focus returns to the shop field.
    ''' </summary>
    Private Sub sub画面初期化()

        Dim objWk As Control

        For Each objWk In Me.Panel1.Controls
            If objWk.GetType Is GetType(NnsTextBox.NnsTextBox) Then
                objWk.Text = ""
            End If
        Next

        With Me

            ' Setting index 0 requires the combo to hold at least one item.
            .cboITAK.SelectedIndex = 0

            .txt枚数.Text = "1"
            .rbnSyohn.Checked = True
        End With

        Me.txtTenpo.Focus()

    End Sub

    ''' <summary>
    ''' バーコードより商品データを表示
    ''' </summary>
    ''' <create>2016.02.19</create>
    Private Sub subFindDispByJAN()

        Dim strMsg As String            ' ﾒｯｾｰｼﾞ

        Dim intDenp As Integer = 0

        ' An empty code is turned into "0"; Val below reads a non-numeric code as 0 too. Code 0 is
        ' then looked up and normally reports "not found".
        If Me.txtJAN.Text = "" Then
            Me.txtJAN.Text = "0"
        End If

        ' gobjSYOHN is shared, and slot 0 serves as both the search key and the result, so it is
        ' cleared first to keep data from an earlier lookup out.
        With gobjSYOHN

            .sub商品_Clear_All()

            With .mudtSYOHN(0)
                .mintKAISYA = gintIni会社
                .mintTENPO = fncCheck_CInt(Me.txtTenpo.Text)
                .mlngCD = CLng(Val(Me.txtJAN.Text))
                ' When gintSyohnTenpoLock is 1, the shop typed on screen is ignored and the
                ' product is looked up under shop 0.
                If gintSyohnTenpoLock = 1 Then
                    .mintTENPO = 0
                End If
            End With  ' gobjSYOHN.mudtSYOHN(0)

            If .fnc商品_get() = True Then
                With .mudtSYOHN(0)
                    Me.txtBUMON.Text = .mintBUMON.ToString          ' 部門
                    Me.txtJAN_NM.Text = .mstrNM                     ' ＪＡＮ名称
                    Me.txtCOLONM.Text = .mstrCOLOR                  ' カラー名称
                    Me.txtSIZENM.Text = .mstrSSIZE                  ' サイズ名称

                    ' ﾒｰｶｰ/ﾌﾞﾗﾝﾄﾞ名称の取得・表示
                    Me.txtBLANDNM.Text = fncGetNM_MyTable(gdtbMAKER, .mintMAKER)

                    Me.txtSIIRE.Text = .mintSIIRE.ToString          ' 仕入先
                    ' The date is an integer laid out by the format mask, e.g. 12345678 becomes
                    ' "1234/56/78".
                    Me.txtDate.Text = Format(.mintESDATE, "0000/00/00")   ' 登録日付


                    ' When the type is 2, GetDDATE is not called, so intDenp stays 0 and txtDENP
                    ' shows "0".
                    If gintTypeNDATE = 2 Then           '商品マスタより取得
                        Me.txtNDATE.Text = .mintSSDATE.ToString("0000/00/00") ' 納期日（表示用）
                    Else                                '仕入ファイルより取得
                        Me.txtNDATE.Text = GetDDATE(CLng(Val(Me.txtJAN.Text)), intDenp).ToString("0000/00/00")    ' 納期日（表示用）
                    End If

                    Me.txtHINBAN.Text = .mstrHINBAN                 ' 品番

                    ' Prices are shown with thousands separators and no decimals, e.g. 1234567
                    ' gives "1,234,567" and 0 gives "0"; these formatted strings are what fnc実行
                    ' and btnRegist_Click later read back.
                    Me.txtUKINS.Text = Format(.mdecUKINS, "##,###,##0")     ' 売単価(税込)
                    Me.txtUKIN.Text = Format(.mdecUKIN, "##,###,##0")       ' 売単価(税抜)
                    Me.txtTEIKA.Text = Format(.mdecTEIKA, "##,###,##0")     ' 定価
                    Me.txtDKINS.Text = Format(.mdecDKINS, "##,###,##0")     ' 原単価(税込)
                    Me.txtDKIN.Text = Format(.mdecDKIN, "##,###,##0")       ' 原単価(税抜)
                    Me.txtTANTO.Text = .mlngTANTO.ToString          ' 担当者
                    Me.txtMAKER.Text = .mintMAKER.ToString          ' メーカー / ブランドコード
                    Me.txtKISETU.Text = .mintKISETU.ToString("00")  ' 季節コード
                    Me.txtCOLONO.Text = .mintCOLONO.ToString        ' カラー№
                    ' Only 0 or 1 is applied; any other stored value leaves the combo at its
                    ' current selection.
                    If .mintITAK = 0 Or .mintITAK = 1 Then
                        Me.cboITAK.SelectedIndex = .mintITAK        ' 委託区分
                    End If
                    Me.txtSIZENO.Text = .mintSIZENO.ToString        ' サイズ№
                    ' The purchase slip number comes from GetDDATE through its ByRef argument.
                    Me.txtDENP.Text = intDenp.ToString              ' 入荷伝票№
                End With

            Else
                ' When the lookup fails, the fields from the earlier product stay as they were;
                ' only the code text has changed.
                strMsg = "この商品はありません。"
                MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End With  ' gobjSYOHN

    End Sub
    ''' <summary>
    ''' J A N テキストボックス GotFocus
    ''' </summary>
    Private Sub txtJAN_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJAN.GotFocus
        '--------------------------------------------------------------------------------------------
        '商品コード
        '--------------------------------------------------------------------------------------------
        If Me.rbnSyohn.Checked = True Then
            ' The hint follows txtJAN's behavior: in product mode Home or double-click open the
            ' picker, and in test mode the typed fields are printed directly.
            Me.lblMessage.Text = "Homeｷｰ 又は ﾀﾞﾌﾞﾙｸﾘｯｸで商品一覧"
        Else
            Me.lblMessage.Text = "入力した内容で タグ を発行します"
        End If
        Me.lblMessage.Refresh()
    End Sub

    Private Sub txt枚数_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt枚数.GotFocus
        '--------------------------------------------------------------------------------------------
        '枚数
        '--------------------------------------------------------------------------------------------
        Me.lblMessage.Text = "発行枚数を入力してください"
    End Sub

    Private Sub txtTenpo_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTenpo.GotFocus
        '--------------------------------------------------------------------------------------------
        '店舗
        '--------------------------------------------------------------------------------------------
        Me.lblMessage.Text = "店舗ｺｰﾄﾞを入力してください"
    End Sub

    Private Sub txtTenpo_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTenpo.Validated
        ' When focus leaves the shop code, the name label is looked up again from gdtbTENPO.
        Me.lblTenpoNM.Text = fncGetNM_MyTable(gdtbTENPO, fncCheck_CInt(Me.txtTenpo.Text))
        Me.lblTenpoNM.Refresh()
    End Sub

    Private Sub cboTenpo_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTenpo.DropDown
        ' The combo is widened by the label width while open and narrowed by the same amount on
        ' close, which keeps its resting width unchanged; the two handlers must stay paired.
        Me.cboTenpo.Width += Me.lblTenpoNM.Width
    End Sub

    Private Sub cboTenpo_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTenpo.DropDownClosed
        Me.cboTenpo.Width -= Me.lblTenpoNM.Width
        Me.txtJAN.Focus()
    End Sub

    Private Sub cboTenpo_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTenpo.SelectionChangeCommitted
        ' Copies the code and name from the gdtbTENPO row at the selected index, then moves on to
        ' the product code.
        Me.txtTenpo.Text = gdtbTENPO.Rows(Me.cboTenpo.SelectedIndex).Item("CD").ToString
        Me.lblTenpoNM.Text = gdtbTENPO.Rows(Me.cboTenpo.SelectedIndex).Item("NM").ToString
        Me.txtJAN.Focus()
    End Sub

    Private Sub cboITAK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboITAK.KeyDown
        ' Enter in the consignment combo moves focus forward, because Up and Down are kept for the
        ' combo there.
        If e.KeyCode = System.Windows.Forms.Keys.Return Then
            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' 納期日（伝票日付）取得処理
    ''' </summary>
    ''' <history>作成　2016.2.19</history>
    Private Function GetDDATE(ByVal lngJan As Long, ByRef intDENP As Integer) As Integer

        ' Returns the latest DDATE and the highest DENP over undeleted SITZM rows for this company
        ' and code; the two maxima are taken separately, so they need not come from the same row.
        Dim intDDate As Integer = 0         '   発生日（和暦）← 納期日-2

        Dim strSQL As String = ""
        Dim dr As OracleDataReader = Nothing

        strSQL = " select max(DDATE) as DDATE "
        strSQL &= ",max(DENP) as DENP "
        strSQL &= " from SITZM "
        strSQL &= " where KAISYA = :KAISYA"
        strSQL &= "   and JAN    = :JAN"
        strSQL &= "   and DELDATE = 0"

        ' Any exception is caught and dropped, so the result stays 0 and intDENP keeps its
        ' incoming value. This includes the case of no matching rows, where MAX still returns one
        ' row of nulls and the integer conversion throws.
        Try
            With gobjCommDB.mcmdMate
                .CommandText = strSQL                       '  実行するＳＱＬコマンドを設定
                .Connection = gobjCommDB.mcnnMate
                .Parameters.Clear()
                .Parameters.Add("KAISYA", OracleType.Number).Value = gintIni会社
                .Parameters.Add("JAN", OracleType.Number).Value = lngJan
            End With
            dr = gobjCommDB.mcmdMate.ExecuteReader                                       ' ＯＫ
            With dr
                If .HasRows = True Then                                         ' データがあるとき
                    If .Read Then                                               ' 読込み 

                        intDDate = CInt(.Item("DDATE"))
                        intDENP = CInt(.Item("DENP"))

                    End If
                End If
            End With

        Catch ex As Exception

        End Try

        ' The reader and parameters are cleaned up outside the Try so that it happens on both
        ' paths; mcmdMate is shared, and clearing its parameters leaves it empty for the next
        ' caller.
        If dr IsNot Nothing Then
            If dr.IsClosed = False Then dr.Close()
        End If

        If gobjCommDB IsNot Nothing AndAlso gobjCommDB.mcmdMate IsNot Nothing Then
            gobjCommDB.mcmdMate.Parameters.Clear()
        End If

        Return intDDate

    End Function

    ''' <summary>
    ''' Queues the current fields as a new row of gdtbPrint instead of printing at once; gdgvTag is
    ''' refreshed to show the row, and the form is cleared for the next entry.
    ''' </summary>
    Private Sub btnRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegist.Click

        Dim dtr As DataRow = gdtbPrint.NewRow

        Try

            With dtr
                ' Text values are assigned as they are, so conversion is left to the column types
                ' of gdtbPrint.
                .Item("MAISUU") = Me.txt枚数.Text               ' 枚数
                .Item("S_DATE") = fncCheck_CInt(Me.txtDate.Text)    '発生日（仕入日）
                .Item("CD") = Me.txtJAN.Text                    ' ＪＡＮ
                .Item("NM") = Me.txtJAN_NM.Text                 ' ＪＡＮ名称
                .Item("HINBAN") = Me.txtHINBAN.Text             ' 品番
                .Item("COLOR_NM") = Me.txtCOLONM.Text           ' カラー名称
                .Item("SIZE_NM") = Me.txtSIZENM.Text            ' サイズ名称

                .Item("UKINS") = Me.txtUKINS.Text                 ' 売単価（税込）
                .Item("UKIN") = Me.txtUKIN.Text                 ' 売単価（税抜）
                .Item("Complete") = 0
                .Item("DKINS") = Me.txtDKINS.Text               ' 原単価（仕入単価）税込
                .Item("DKIN") = Me.txtDKIN.Text                 ' 原単価（仕入単価）税抜
                .Item("TEIKA") = Me.txtTEIKA.Text               ' 定価
                .Item("BUMON") = Me.txtBUMON.Text               ' 部門
                .Item("BUMON_NM") = ""                          ' 部門名称
                .Item("SIIRE_NM") = ""                          ' 仕入名称
                .Item("MAKER_NM") = Me.txtBLANDNM.Text          ' ブランド（ﾒｰｶｰ）名称
                .Item("TENPO") = Me.txtTenpo.Text               ' 店舗
                ' DENPNO and KUBN get the same fixed values for every row this form queues, and
                ' Complete starts at 0.
                .Item("DENPNO") = 36                            ' 種別
                .Item("KUBN") = 1                               ' 区分

                .Item("SIIRE") = Me.txtSIIRE.Text               ' 仕入先
                .Item("MAKER") = Me.txtMAKER.Text               ' ブランドコード
                .Item("DENP") = Me.txtDENP.Text                 ' 入荷伝票№
                .Item("CD2") = 0                                 ' 製品ｺｰﾄﾞ
                .Item("COLONO") = Me.txtCOLONO.Text             ' カラー№
                .Item("CM1_CD") = 0                             ' コマーシャル コード１
                .Item("CM2_CD") = 0                             ' コマーシャル コード２
                .Item("CM1") = Me.txtCM1.Text                   ' コマーシャル文１
                .Item("CM2") = Me.txtCM2.Text                   ' コマーシャル文２
                .Item("ITAK") = Me.cboITAK.SelectedIndex        ' 委託区分
                .Item("NDATE") = fncCheck_CInt(Me.txtNDATE.Text)    ' 納期２０１６．０２．１６
                .Item("KISETU") = Val(Me.txtKISETU.Text)        ' 2017.03.02
                ' JAN2_UKIN is built from the BUMON and UKINS values just stored in the row, so it
                ' uses the tax-included price.
                .Item("JAN2_UKIN") = MakeJAN2(CInt(.Item("BUMON")), CDec(.Item("UKINS")))  ' 2017.02.02
                .Item("SIZENO") = Me.txtSIZENO.Text             ' サイズ番号 2017.06.20
                .Item("TANTO") = Me.txtTANTO.Text               ' 担当者コード
                .Item("KISETU_NM") = fncGetNM_MyTable(gdtbKISETU, .Item("KISETU"))  ' 季節 ｺｰﾄﾞ→名称
            End With

            ' The row is added only when every assignment succeeded; on a failure the Catch shows
            ' one message, nothing is added, and the entered fields stay for correction.
            gdtbPrint.Rows.Add(dtr)
            gdgvTag.Refresh()

            Call sub画面初期化()

        Catch ex As Exception
            Dim strMsg As String = "登録内容に不正な値があります。"
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' Focus returns to the code field on both paths.
        Me.ActiveControl = Me.txtJAN

    End Sub

End Class
