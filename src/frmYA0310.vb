''' <summary>
''' The main screen of tag printing. On load it runs sub初期処理, binds the shared tag table gdtbPrint
''' to dgvTag, publishes the grid through gdgvTag, and fills the layout and printer lists. The
''' manual button opens frmManual modally; rows registered there go into the same table, so they
''' appear in this grid. The print button loads the chosen layout into MLmeControl1 and opens the
''' DR300 port from the settings. It then sends each row whose Complete is 0 and marks it 1 once
''' printed. The port is closed and the cursor restored before any message is shown.
''' </summary>
Public Class frmYA0310
    '------------------------------------------------------------------------------------------------------------
    '   イベント処理
    '------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    Private Sub frmYA0310_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' 設定・データベース・マスタ・タグ一覧
        sub初期処理()

        ' Binding the shared table means rows added elsewhere show without a reload. Complete
        ' flags written to the underlying rows in btnPrint_Click show here as well.
        Me.dgvTag.DataSource = gdtbPrint
        gdgvTag = Me.dgvTag

        ' レイアウト（Label フォルダの *.mllay）
        For Each strFile As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\Label\", FileIO.SearchOption.SearchTopLevelOnly, "*.mllay")
            ' Only the file name is listed; btnPrint_Click rebuilds the full path under
            ' StartupPath\Label\. GetFiles throws when that folder does not exist.
            Me.cboLayout.Items.Add(IO.Path.GetFileName(strFile))
        Next
        ' With no layout file nothing is selected, and printing stops at the layout check.
        If Me.cboLayout.Items.Count > 0 Then Me.cboLayout.SelectedIndex = 0

        ' プリンター
        For Each strPrinter As String In Printing.PrinterSettings.InstalledPrinters
            Me.cboPrinter.Items.Add(strPrinter)
        Next
        ' Selecting the first entry means CheckPrint fails on a fresh screen only when there is no
        ' layout file or no printer installed.
        If Me.cboPrinter.Items.Count > 0 Then Me.cboPrinter.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' 印刷の条件チェック（レイアウトとプリンターが選択済みのとき True）
    ''' </summary>
    Public Function CheckPrint(ByVal blnChk As Boolean, ByVal blnOpt As Boolean) As Boolean

        Dim strMsg As String = ""

        ' The layout is checked first, so when both are missing only the layout message appears.
        If Me.cboLayout.SelectedItem Is Nothing Then
            strMsg = "レイアウトを選択してください。"
        ElseIf Me.cboPrinter.SelectedItem Is Nothing Then
            strMsg = "プリンターを選択してください。"
        End If

        If strMsg <> "" Then
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' 手動発行ボタン クリック
    ''' </summary>
    Private Sub btnManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManual.Click

        Using frm As New frmManual
            ' ShowDialog blocks until frmManual closes, and Using disposes it afterwards, so each
            ' click gets a fresh form.
            frm.ShowDialog(Me)
        End Using

    End Sub

    ''' <summary>
    ''' 印刷ボタン クリック：タグ一覧の未発行分を DR300 で印刷する
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim strMsg As String = ""
        Dim objDR300 As clsDR300

        If Me.cboLayout.SelectedItem Is Nothing Then
            MessageBox.Show("レイアウトを選択してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The layout path is rebuilt from the name shown in the list.
        Me.MLmeControl1.LayoutFile = Application.StartupPath & "\Label\" & Trim(Me.cboLayout.SelectedItem.ToString)
        objDR300 = New clsDR300(Me.MLmeControl1)

        ' ポートオープン（エラーはメッセージ表示済み）
        If objDR300.PortOpen(My.Settings.DR300Port, My.Settings.DR300BaudRate, My.Settings.DR300TimeOutSend) <> 0 Then
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        ' A return of 0 is treated as no field definitions. Printing is skipped, but the port
        ' opened above is still closed below.
        If objDR300.Set_FieldParam() = 0 Then
            strMsg = "DR300 のフィールド定義がありません。"
        Else
            For Each dgvRow As DataGridViewRow In Me.dgvTag.Rows
                ' Rows already marked as printed are skipped, so pressing Print again sends only
                ' new or unsent rows.
                If CInt(dgvRow.Cells("Complete").Value) <> 0 Then Continue For

                ' Each tag's bytes are built from scratch before being sent.
                Dim bytSend() As Byte = Nothing
                If objDR300.Set_MediaParam(bytSend) = False Then
                    strMsg = "DR300 のメディア定義がありません。"
                    Exit For
                End If
                If objDR300.Set_FieldParamData(dgvRow.Cells, bytSend) <> 0 Then
                    strMsg = "印刷データの作成に失敗しました。"
                    Exit For
                End If
                ' 送信エラーはメッセージ表示済み
                If objDR300.Print(bytSend, CInt(dgvRow.Cells("MAISUU").Value)) <> 0 Then
                    Exit For
                End If
                ' Complete is written on the DataRow behind the grid row, so it lands in gdtbPrint
                ' itself. A row is marked only after its Print returned 0; an error leaves it and
                ' every later row at 0 for another try.
                CType(dgvRow.DataBoundItem, DataRowView).Row.Item("Complete") = 1
            Next
        End If

        ' Reached on every path after a successful open, including the exits from the loop.
        objDR300.PortClose()
        Cursor = Cursors.Default

        If strMsg <> "" Then
            MessageBox.Show(strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

End Class
