Namespace Global.clsLabelTag

    ''' <summary>
    ''' SATO ラベル（MLme）：タグ１枚分のデータをレイアウトの入力フィールドにセットする
    ''' </summary>
    Public Class typeSATO

        ' タグ１枚分のデータ
        Public Structure Item
            ''' <summary>
            ''' One tag's values. SetItemData passes the whole structure to clsDR300.GetData for
            ''' each layout field, and GetData picks and formats what that field needs.
            ''' </summary>
            Public lngJAN As Long               ' ＪＡＮ
            Public strNM As String              ' ＪＡＮ名称
            Public intBUMON As Integer          ' 部門
            Public intSIIRE As Integer          ' 仕入先
            Public intMAKER As Integer          ' ﾒｰｶｰ/ﾌﾞﾗﾝﾄﾞｺｰﾄﾞ
            Public strBUMON_NM As String        ' 部門名称
            Public strSIIRE_NM As String        ' 仕入先名称
            Public strMAKER_NM As String        ' ﾒｰｶｰ/ﾌﾞﾗﾝﾄﾞ名称
            Public decTEIKA As Decimal          ' 定価
            Public decUKINS As Decimal          ' 売単価(税込)
            Public decUKIN As Decimal           ' 売単価(税抜)
            Public decDKINS As Decimal          ' 原単価(税込)
            Public decDKIN As Decimal           ' 原単価(税抜)
            Public intMAISUU As Integer         ' 枚数
            Public lngJAN2 As Long              ' バーコード(単価あり)
            ''' <summary>
            ''' A date held as an eight-digit number. With 20240315, the tests expect "032415" for
            ''' the MMYYDD field and "150324" for DDMMYY.
            ''' </summary>
            Public intYYYYMMDD As Integer       ' 仕入年月日
            Public intNDATE As Integer          ' 納期
            Public strCOLOR_NM As String        ' カラー名称
            Public strSIZE_NM As String         ' サイズ名称
            Public intTENPO As Integer          ' 店舗
            Public strHINBAN As String          ' 品番
            Public intCOLONO As Integer         ' カラー番号
            Public strCM1 As String             ' コ－マーシャル文１
            Public strCM2 As String             ' コ－マーシャル文２
            Public intITAK As Integer           ' 委託区分
            Public intKISETU As Integer         ' 季節 ｺｰﾄﾞ
            Public lngJAN2_UKIN As Long         ' バーコード(単価あり 税抜)
            Public intSIZENO As Integer         ' サイズ番号
            Public strKISETU_NM As String       ' 季節名称
            Public intBUNRI As Integer          ' 分類
            Public intTOKUBAI As Integer        ' 特売
            Public lngTANTO As Long             ' 担当者
        End Structure

        ' 掛率の設定（掛率は modYA0310 の同じ設定で計算する）
        Public gintTEIKA_TAX As Integer
        Public gintRITU_ROUND As Integer

        ''' <summary>
        ''' Kept for the instance's life. SetItemData lends it to clsDR300 for reading the layout
        ''' and also sends the field values to it, so both act on the same control.
        ''' </summary>
        Private mctlMLme As AxMLMECONTROLLib.AxMLmeControl

        Public Sub New(ByVal ctlMLme As AxMLMECONTROLLib.AxMLmeControl)
            mctlMLme = ctlMLme
        End Sub

        ''' <summary>
        ''' レイアウトの入力フィールドごとに、データを編集してコントロールに渡す（0:正常）
        ''' </summary>
        Public Function SetItemData(ByVal udtItem As Item) As Integer

            ' フィールドの一覧と編集は clsDR300 と共通
            Dim objDR300 As New YA0310.clsDR300
            Dim intRet As Integer

            ' GetLabelInfo reads the field list through this control, so the names it returns
            ' match the layout that receives SetInputData below.
            objDR300.gctlMLme = mctlMLme
            ' Fills glstItemForm with the layout's input fields. A nonzero code is returned
            ' unchanged and no field is sent.
            intRet = objDR300.GetLabelInfo(objDR300.glstItemForm)
            If intRet <> 0 Then Return intRet

            For Each udtItemForm As YA0310.clsDR300.ItemForm In objDR300.glstItemForm
                ' GetData builds each field's text from the field definition and the tag. A
                ' nonzero code from the control ends the loop at once: fields already handed over
                ' stay set and later ones are not sent.
                intRet = mctlMLme.SetInputData(udtItemForm.strName, objDR300.GetData(udtItemForm, udtItem))
                If intRet <> 0 Then Return intRet
            Next

            ' Reached only when every field of the layout was accepted.
            Return 0

        End Function

    End Class

End Namespace
