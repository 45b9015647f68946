''' <summary>
''' A product picker dialog. The caller sets the company and store inputs, shows the form, and
''' afterwards reads mblnOutFlag and mlngOutCD. Each time the form becomes visible, it clears the
''' flag and reloads the grid with the code/name list of that company's products, using store 0
''' instead when gintSyohnTenpoLock is 1. Enter, or a double click on a data row, takes the current
''' row's CD, sets the flag and closes. Escape closes with the flag still False and mlngOutCD
''' unchanged, so callers must check the flag before using the code.
''' </summary>
Public Class frmSyohn_Get

    Public mintInKaisya As Integer              ' 会社（入力）
    Public mintInTenpo As Integer               ' 店舗（入力）
    Public mblnOutFlag As Boolean               ' 選択あり（出力）
    Public mlngOutCD As Long                    ' 選択したＪＡＮ（出力）

    ''' <summary>
    ''' 表示のたびに、会社・店舗の商品一覧を読み込む
    ''' </summary>
    Private Sub frmSyohn_Get_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        If Me.Visible = False Then Exit Sub

        Dim intTenpo As Integer = mintInTenpo

        mblnOutFlag = False
        ' 店舗ロックのときは店舗0の商品（frmManual の商品検索と同じ）
        If gintSyohnTenpoLock = 1 Then
            intTenpo = 0
        End If

        Me.dgvSyohn.DataSource = fncGetCD_NM("select CD, NM from SYOHN where KAISYA = :KAISYA and TENPO = :TENPO order by CD", _
                                             "KAISYA", mintInKaisya, "TENPO", intTenpo)

    End Sub

    ''' <summary>
    ''' キー押下：Enter で選択、Escape で戻る
    ''' </summary>
    Private Sub frmSyohn_Get_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                e.Handled = True
                sub選択()
            Case Keys.Escape
                Me.Close()
        End Select

    End Sub

    Private Sub dgvSyohn_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSyohn.CellDoubleClick

        If e.RowIndex >= 0 Then sub選択()

    End Sub

    ''' <summary>
    ''' 現在行の商品を選択して閉じる
    ''' </summary>
    Private Sub sub選択()

        If Me.dgvSyohn.CurrentRow Is Nothing Then Exit Sub

        mlngOutCD = CLng(Me.dgvSyohn.CurrentRow.Cells("CD").Value)
        mblnOutFlag = True
        Me.Close()

    End Sub

End Class
