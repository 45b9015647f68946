Imports System.Data.OracleClient

''' <summary>
''' YA0310 共通モジュール：設定値、データベース接続、マスタ、タグ一覧
''' </summary>
Module modYA0310
    '------------------------------------------------------------------------------------------------------------
    '   設定値（My.Settings より読込み）
    '------------------------------------------------------------------------------------------------------------
    Public gintIni会社 As Integer               ' 会社コード
    ''' <summary>
    ''' Default store code.
    ''' </summary>
    Public gintIni店舗 As Integer               ' 店舗コード（既定値）
    Public gintManualPos As Integer             ' 手動発行画面の位置（0:中央）
    ''' <summary>
    ''' The rate tests show the effect: with 0 the rates come from tax-included prices (1190 / 2000
    ''' gives 59), and with 1 from tax-excluded ones (300 / 1000 gives 30).
    ''' </summary>
    Public gintTEIKA_TAX As Integer             ' 掛率の単価 0:税込 それ以外:税抜
    ''' <summary>
    ''' Worked in the tests with 59.5 %: 0 gives 59, while 1 and 2 give 60. With 21.25 %, 0 and 1
    ''' give 21 and 2 gives 22.
    ''' </summary>
    Public gintRITU_ROUND As Integer            ' 掛率の端数 0:切捨 1:四捨五入 それ以外:切上
    Public gintSyohnTenpoLock As Integer        ' 1:商品マスタを店舗0で検索
    Public gintTypeNDATE As Integer             ' 納期 2:商品マスタ それ以外:仕入ファイル

    ''' <summary>
    ''' Created once in sub初期処理. Every master lookup here, in clsBumon and in clsSYOHN goes through
    ''' its single shared command.
    ''' </summary>
    Public gobjCommDB As clsCommDB              ' データベース接続
    Public gdtbTENPO As DataTable               ' 店舗マスタ（CD, NM）
    Public gdtbMAKER As DataTable               ' メーカー/ブランドマスタ（CD, NM）
    Public gdtbKISETU As DataTable              ' 季節マスタ（CD, NM）
    ''' <summary>
    ''' Shared with frmYA0310's grid. Its Complete column records which tags have been printed.
    ''' </summary>
    Public gdtbPrint As DataTable               ' タグ一覧
    Public gdgvTag As DataGridView              ' タグ一覧の表示（frmYA0310）
    Public gobjSYOHN As clsSYOHN                ' 商品マスタ
    Public gobjBumon As clsBumon                ' 部門マスタ
    ''' <summary>
    ''' One instance is reused, so the reload in frmSyohn_Get's VisibleChanged handler is what
    ''' refreshes its list for each showing.
    ''' </summary>
    Public gFrmSyohn_Get As frmSyohn_Get        ' 商品一覧

    ''' <summary>
    ''' 初期処理：設定の読込み、データベース接続、マスタとタグ一覧の作成
    ''' </summary>
    Public Sub sub初期処理()

        With My.Settings
            gintIni会社 = .Ini会社
            gintIni店舗 = .Ini店舗
            gintManualPos = .ManualPos
            gintTEIKA_TAX = .TEIKA_TAX
            gintRITU_ROUND = .RITU_ROUND
            gintSyohnTenpoLock = .SyohnTenpoLock
            gintTypeNDATE = .TypeNDATE
        End With

        ' The constructor opens the connection, so a bad connection string or an unreachable
        ' database throws here, before any master is read.
        gobjCommDB = New clsCommDB(My.Settings.ConnectionString)

        ' These three masters are loaded once at start; later changes in the database are not seen
        ' until the program starts again.
        gdtbTENPO = fncGetCD_NM("select CD, NM from TENPO order by CD")
        gdtbMAKER = fncGetCD_NM("select CD, NM from MAKER order by CD")
        gdtbKISETU = fncGetCD_NM("select CD, NM from KISETU order by CD")

        ' タグ一覧（frmManual の登録で追加）
        gdtbPrint = New DataTable("Print")
        ' Other code reads these columns by name (for example MAISUU and Complete in frmYA0310),
        ' so renaming one means changing those readers too.
        With gdtbPrint.Columns
            .Add("MAISUU", GetType(Integer))        ' 枚数
            .Add("S_DATE", GetType(Integer))        ' 発生日（仕入日）
            .Add("CD", GetType(Long))               ' ＪＡＮ
            .Add("NM", GetType(String))             ' ＪＡＮ名称
            .Add("HINBAN", GetType(String))         ' 品番
            .Add("COLOR_NM", GetType(String))       ' カラー名称
            .Add("SIZE_NM", GetType(String))        ' サイズ名称
            .Add("UKINS", GetType(Decimal))         ' 売単価（税込）
            .Add("UKIN", GetType(Decimal))          ' 売単価（税抜）
            ' btnPrint_Click sends only rows where this is 0 and sets it to 1 after the row has
            ' printed.
            .Add("Complete", GetType(Integer))      ' 発行済
            .Add("DKINS", GetType(Decimal))         ' 原単価 税込
            .Add("DKIN", GetType(Decimal))          ' 原単価 税抜
            .Add("TEIKA", GetType(Decimal))         ' 定価
            .Add("BUMON", GetType(Integer))         ' 部門
            .Add("BUMON_NM", GetType(String))       ' 部門名称
            .Add("SIIRE_NM", GetType(String))       ' 仕入名称
            .Add("MAKER_NM", GetType(String))       ' ブランド（ﾒｰｶｰ）名称
            .Add("TENPO", GetType(Integer))         ' 店舗
            .Add("DENPNO", GetType(Integer))        ' 種別
            .Add("KUBN", GetType(Integer))          ' 区分
            .Add("SIIRE", GetType(Integer))         ' 仕入先
            .Add("MAKER", GetType(Integer))         ' ブランドコード
            .Add("DENP", GetType(Integer))          ' 入荷伝票№
            .Add("CD2", GetType(Long))              ' 製品ｺｰﾄﾞ
            .Add("COLONO", GetType(Integer))        ' カラー№
            .Add("CM1_CD", GetType(Integer))        ' コマーシャル コード１
            .Add("CM2_CD", GetType(Integer))        ' コマーシャル コード２
            .Add("CM1", GetType(String))            ' コマーシャル文１
            .Add("CM2", GetType(String))            ' コマーシャル文２
            .Add("ITAK", GetType(Integer))          ' 委託区分
            .Add("NDATE", GetType(Integer))         ' 納期
            .Add("KISETU", GetType(Integer))        ' 季節 ｺｰﾄﾞ
            .Add("JAN2_UKIN", GetType(Long))        ' バーコード(単価あり)
            .Add("SIZENO", GetType(Integer))        ' サイズ番号
            .Add("TANTO", GetType(Long))            ' 担当者コード
            .Add("KISETU_NM", GetType(String))      ' 季節名称
        End With

        ' Created after the connection. Each object keeps state between calls: the product key and
        ' values, the department name, and the picker's inputs and outputs.
        gobjSYOHN = New clsSYOHN
        gobjBumon = New clsBumon
        gFrmSyohn_Get = New frmSyohn_Get

    End Sub

    ''' <summary>
    ''' コード（CD）と名称（NM）の表を読み込む
    ''' </summary>
    Public Function fncGetCD_NM(ByVal strSQL As String, ByVal ParamArray objParams() As Object) As DataTable

        ' The result always has CD as Long and NM as String, whatever the column types in the
        ' database.
        Dim dtb As New DataTable
        dtb.Columns.Add("CD", GetType(Long))
        dtb.Columns.Add("NM", GetType(String))

        ' objParams is handed on as the ParamArray itself, so name/value pairs reach fncReader
        ' unchanged. With none given, no parameter is bound.
        Dim dr As OracleDataReader = gobjCommDB.fncReader(strSQL, objParams)
        Do While dr.Read
            ' CLng throws when a CD is NULL or not numeric. A NULL name becomes an empty string.
            dtb.Rows.Add(CLng(dr.Item("CD")), dr.Item("NM").ToString)
        Loop
        dr.Close()

        Return dtb

    End Function

    ''' <summary>
    ''' マスタ表からコードの名称を取得する（無いときは ""）
    ''' </summary>
    Public Function fncGetNM_MyTable(ByVal dtb As DataTable, ByVal objCD As Object) As String

        ' A linear search that compares text forms, so a CD 7 stored as Long matches 7 given as
        ' Integer, as Long or as "7". The first match wins. objCD must not be Nothing, because
        ' ToString is called on it.
        For Each dtr As DataRow In dtb.Rows
            If dtr.Item("CD").ToString = objCD.ToString Then
                Return dtr.Item("NM").ToString
            End If
        Next
        Return ""

    End Function

    ''' <summary>
    ''' テキストの数値（"1,200" → 1200、"2016/02/19" → 20160219、数値でないときは 0）
    ''' </summary>
    Public Function fncCheck_CDec(ByVal strText As String) As Decimal

        ' Commas and slashes are removed before the check: " 1,200 " gives 1200 and "2016/02/19"
        ' gives 20160219. Text that IsNumeric rejects, "" included, gives 0.
        Dim strWk As String = Replace(Replace(Trim(strText), ",", ""), "/", "")
        If IsNumeric(strWk) Then
            Return CDec(strWk)
        End If
        Return 0

    End Function

    Public Function fncCheck_CInt(ByVal strText As String) As Integer
        ' CInt rounds half to even, so "2.5" gives 2 and "3.5" gives 4. A value outside Integer's
        ' range throws OverflowException.
        Return CInt(fncCheck_CDec(strText))
    End Function

    ''' <summary>
    ''' バーコード(単価あり)：2 + 部門4桁 + 単価7桁 + チェックデジット（EAN-13）
    ''' </summary>
    Public Function MakeJAN2(ByVal int部門 As Integer, ByVal dec単価 As Decimal) As Long

        ' Builds the 12 data digits: department 12 and price 1280 give "2" & "0012" & "0001280" =
        ' "200120001280". A department above 9999 or a price above 9999999 makes the text longer,
        ' and only its first 12 digits enter the sum.
        Dim strJAN As String = "2" & int部門.ToString("0000") & dec単価.ToString("0000000")
        Dim intSum As Integer = 0

        ' 左から奇数桁 ×1、偶数桁 ×3
        For i As Integer = 0 To 11
            ' For "200120001280", the even positions (×1) give 2+0+2+0+1+8 = 13 and the odd
            ' positions (×3) give (0+1+0+0+2+0)×3 = 9, so the sum is 22.
            intSum += CInt(strJAN.Substring(i, 1)) * IIf(i Mod 2 = 0, 1, 3)
        Next

        ' The check digit for sum 22 is (10 - 2) Mod 10 = 8, giving 2001200012808. The outer Mod
        ' turns a sum ending in 0 into check digit 0 instead of 10.
        Return CLng(strJAN & ((10 - intSum Mod 10) Mod 10).ToString)

    End Function

End Module
