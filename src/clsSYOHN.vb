Imports System.Data.OracleClient

''' <summary>
''' 商品マスタ
''' </summary>
Public Class clsSYOHN

    ''' <summary>
    ''' One product record. The caller fills the key members (company, store, JAN), and fnc商品_get
    ''' fills the rest from the SYOHN row.
    ''' </summary>
    Public Structure typSYOHN
        Public mintKAISYA As Integer            ' 会社
        Public mintTENPO As Integer             ' 店舗
        Public mlngCD As Long                   ' ＪＡＮ
        Public mintBUMON As Integer             ' 部門
        Public mstrNM As String                 ' ＪＡＮ名称
        Public mstrCOLOR As String              ' カラー名称
        Public mstrSSIZE As String              ' サイズ名称
        Public mintMAKER As Integer             ' メーカー / ブランドコード
        Public mintSIIRE As Integer             ' 仕入先
        Public mintESDATE As Integer            ' 登録日付
        Public mintSSDATE As Integer            ' 納期日
        Public mstrHINBAN As String             ' 品番
        Public mdecUKINS As Decimal             ' 売単価(税込)
        Public mdecUKIN As Decimal              ' 売単価(税抜)
        Public mdecTEIKA As Decimal             ' 定価
        Public mdecDKINS As Decimal             ' 原単価(税込)
        Public mdecDKIN As Decimal              ' 原単価(税抜)
        Public mlngTANTO As Long                ' 担当者
        Public mintKISETU As Integer            ' 季節コード
        Public mintCOLONO As Integer            ' カラー№
        Public mintITAK As Integer              ' 委託区分
        Public mintSIZENO As Integer            ' サイズ№
    End Structure

    ''' <summary>
    ''' Only element 0 is used here. The caller puts the key into mudtSYOHN(0), and fnc商品_get writes
    ''' the found values back into that same element.
    ''' </summary>
    Public mudtSYOHN(0) As typSYOHN

    ''' <summary>
    ''' 商品データのクリア
    ''' </summary>
    Public Sub sub商品_Clear_All()
        ' ReDim without Preserve leaves one element with every member at its default (0 or
        ' Nothing), so the key must be set again before the next lookup.
        ReDim mudtSYOHN(0)
    End Sub

    ''' <summary>
    ''' 会社・店舗・ＪＡＮ（mudtSYOHN(0)）の商品を読み込む（有りのとき True）
    ''' </summary>
    Public Function fnc商品_get() As Boolean

        Dim dr As OracleDataReader

        fnc商品_get = False
        ' With on an array element works on the element in place, so the assignments below change
        ' mudtSYOHN(0) itself.
        With mudtSYOHN(0)
            ' All three keys are bound as numbers. The query uses select *, so each column named
            ' below must exist in SYOHN.
            dr = gobjCommDB.fncReader("select * from SYOHN where KAISYA = :KAISYA and TENPO = :TENPO and CD = :CD", _
                                      "KAISYA", .mintKAISYA, "TENPO", .mintTENPO, "CD", .mlngCD)
            ' Only the first matching row is read. When none matches, the members keep their
            ' earlier values and the result stays False.
            If dr.Read Then
                ' CInt, CDec and CLng throw on a NULL column (DBNull). ToString turns a NULL text
                ' column into an empty string.
                .mintBUMON = CInt(dr.Item("BUMON"))
                .mstrNM = dr.Item("NM").ToString
                .mstrCOLOR = dr.Item("COLOR").ToString
                .mstrSSIZE = dr.Item("SSIZE").ToString
                .mintMAKER = CInt(dr.Item("MAKER"))
                .mintSIIRE = CInt(dr.Item("SIIRE"))
                .mintESDATE = CInt(dr.Item("ESDATE"))
                .mintSSDATE = CInt(dr.Item("SSDATE"))
                .mstrHINBAN = dr.Item("HINBAN").ToString
                .mdecUKINS = CDec(dr.Item("UKINS"))
                .mdecUKIN = CDec(dr.Item("UKIN"))
                .mdecTEIKA = CDec(dr.Item("TEIKA"))
                .mdecDKINS = CDec(dr.Item("DKINS"))
                .mdecDKIN = CDec(dr.Item("DKIN"))
                .mlngTANTO = CLng(dr.Item("TANTO"))
                .mintKISETU = CInt(dr.Item("KISETU"))
                .mintCOLONO = CInt(dr.Item("COLONO"))
                .mintITAK = CInt(dr.Item("ITAK"))
                .mintSIZENO = CInt(dr.Item("SIZENO"))
                fnc商品_get = True
            End If
            ' Closed whether or not a row was found, before the shared command serves another
            ' query.
            dr.Close()
        End With

    End Function

End Class
