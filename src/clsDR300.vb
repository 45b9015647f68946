' Builds the byte stream for a label printer and sends it over a serial port: a media block opened
' by STX, one block per label field, and a trailer with the copy count that ends in ETX. Field
' definitions come from two sources matched by name: the input fields reported by the
' AxMLmeControl, which the constructor loads into glstItemForm, and a tab-separated file beside
' the control's layout file, which Set_FieldParam loads into glstFieldParam. Values come from a
' DataGridView row through SetItemData2 and GetData. The caller's bytSend array is the shared
' buffer: Set_MediaParam replaces it, Set_FieldParamData appends to it, and Print appends the
' trailer and writes it, so these run in that order after PortOpen and Set_FieldParam. Text is
' encoded as iso-2022-jp, and the escape sequences are stripped from field data so two-byte
' characters go out as bare code pairs.
Imports System.IO.Ports
Imports clsLabelTag

''' <summary>
''' An instance made with New() alone leaves gctlMLme unset, so GetLabelInfo, Set_FieldParam and
''' Set_MediaParam only work once the control is assigned.
''' </summary>
Public Class clsDR300
    ' メディアパラメーター
    Public Structure MediaParam
        ' サイズ
        <VBFixedString(3)> Public strSize As String
        ' 基準方向
        <VBFixedString(1)> Public str基準方向 As String
        ' 移動量
        <VBFixedString(3)> Public str移動量 As String
        ' 用紙種類
        <VBFixedString(1)> Public str用紙種類 As String
        ' センサ
        <VBFixedString(1)> Public strセンサ As String
        ' カット
        <VBFixedString(1)> Public strカット As String
        ' 縦調整方向
        <VBFixedString(1)> Public str縦調整方向 As String
        ' 縦調整量
        <VBFixedString(2)> Public str縦調整量 As String
        ' 横調整方向
        <VBFixedString(1)> Public str横調整方向 As String
        ' 横調整量
        <VBFixedString(2)> Public str横調整量 As String
        ' 排出Cut
        <VBFixedString(1)> Public str排出Cut As String
        ' その他
        <VBFixedString(6)> Public str18_23 As String
        ''' <summary>
        ''' Fills each field with spaces to its declared width, 23 characters in all.
        ''' </summary>
        Public Sub FixedInit()
            strSize = Space(3)
            str基準方向 = Space(1)
            str移動量 = Space(3)
            str用紙種類 = Space(1)
            strセンサ = Space(1)
            strカット = Space(1)
            str縦調整方向 = Space(1)
            str縦調整量 = Space(2)
            str横調整方向 = Space(1)
            str横調整量 = Space(2)
            str排出Cut = Space(1)
            str18_23 = Space(6)
        End Sub
    End Structure

    ''' <summary>
    ''' One row of the DR300Field file. The parts after strName are joined in declaration order into
    ''' a 47-character field parameter string (2+1+4+3+1+2+2+1+1+4+26) when each value has its
    ''' declared width.
    ''' </summary>
    Public Structure FieldParam
        ' フィールド名称
        Public strName As String
        ' タイプ
        <VBFixedString(2)> Public strType As String
        ' 文字種
        <VBFixedString(1)> Public str文字種 As String
        ' 縦位置
        <VBFixedString(4)> Public str縦位置 As String
        ' 横位置
        <VBFixedString(3)> Public str横位置 As String
        ' 回転
        <VBFixedString(1)> Public str回転 As String
        ' 文字間
        <VBFixedString(2)> Public str文字間 As String
        ' 文字数
        <VBFixedString(2)> Public str文字数 As String
        ' 縦拡大
        <VBFixedString(1)> Public str縦拡大 As String
        ' 横拡大
        <VBFixedString(1)> Public str横拡大 As String
        ' その他(18-21)
        <VBFixedString(4)> Public str18_21 As String
        ' その他(22-47)
        <VBFixedString(26)> Public str22_47 As String
        ' パラメータ情報初期化
        Public Sub FixedInit()
            ' Zero-filling gives digits to the parts the file never supplies (str文字数, str22_47).
            ' Set_FieldParam calls this before each row because it reuses the same structure
            ' variable.
            strName = ""
            strType = StrDup(2, "0")
            str文字種 = StrDup(1, "0")
            str縦位置 = StrDup(4, "0")
            str横位置 = StrDup(3, "0")
            str回転 = StrDup(1, "0")
            str文字間 = StrDup(2, "0")
            str文字数 = StrDup(2, "0")
            str縦拡大 = StrDup(1, "0")
            str横拡大 = StrDup(1, "0")
            str18_21 = StrDup(4, "0")
            str22_47 = StrDup(26, "0")
        End Sub
        ' GetParamStr
        Public Function GetParamStr(ByVal intKeta As Integer) As String
            ' Emits the parts in declared order but puts intKeta in the str文字数 slot as two digits,
            ' so 7 gives "07". A value of 100 or more takes three digits and shifts every later
            ' position by one.
            GetParamStr = ""
            GetParamStr &= strType
            GetParamStr &= str文字種
            GetParamStr &= str縦位置
            GetParamStr &= str横位置
            GetParamStr &= str回転
            GetParamStr &= str文字間
            ' The count sent is the data's byte length from GetSendLength; str文字数 itself stays
            ' "00" and is never sent.
            GetParamStr &= intKeta.ToString("00")
            GetParamStr &= str縦拡大
            GetParamStr &= str横拡大
            GetParamStr &= str18_21
            GetParamStr &= str22_47
        End Function
    End Structure

    ' ラベル伝票フィールド情報
    Structure ItemForm
        Public strName As String 'ラベルフィールド名
        Public strPos As String  'ラベル縦位置
        Public intKeta As Integer 'ラベル桁数
        Public strMoji As String 'ラベル文字種0:数値 1:日本語 A:英数字
    End Structure
    ' ラベル伝票フィールド
    Public glstItemForm As New List(Of ItemForm)
    '
    Public gctlMLme As AxMLMECONTROLLib.AxMLmeControl
    '
    Dim mstrSTX As String = Chr(&H2)
    ''' <summary>
    ''' STX opens the media block, every command starts with ESC, and ETX closes the job after ESC Z
    ''' in Print.
    ''' </summary>
    Dim mstrETX As String = Chr(&H3)
    Dim mstrESC As String = Chr(&H1B)
    ''' <summary>
    ''' Assigned only by PortOpen. Print, PortClose and SendLine all use it, so each needs a
    ''' successful PortOpen first.
    ''' </summary>
    Public gobjSerialPort As SerialPort
    ' Field情報コレクション
    Public glstFieldParam As New List(Of FieldParam)

    ' コンストラクタ
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Stores the control and loads its input fields into glstItemForm at once. The return code of
    ''' GetLabelInfo is discarded, so on failure the list stays empty and Set_FieldParamData sends
    ''' only fixed-text fields.
    ''' </summary>
    Public Sub New(ctlMLme As AxMLMECONTROLLib.AxMLmeControl)
        Me.New()
        ' MLmeControl
        gctlMLme = ctlMLme
        GetLabelInfo(glstItemForm)
    End Sub

    ' ラベルフィールド情報を取得する
    Public Function GetLabelInfo(ByVal lstItemForm As List(Of ItemForm)) As Integer
        Dim intRet As Integer = -1
        Dim intPos As Integer = 0
        Dim objFieldsData As Object = Nothing
        Dim udtItemForm As New ItemForm

        ' intPos is passed as 0. A return of 0 is treated as success, with objFieldsData as an
        ' array of comma-separated strings; any other return leaves lstItemForm untouched and is
        ' handed back to the caller.
        intRet = gctlMLme.GetInputFields(intPos, objFieldsData)

        If intRet = 0 Then
            ' Each entry needs at least ten comma-separated parts, since index 9 is read.
            Dim strFields() As String = objFieldsData
            Dim strParam() As String
            For Each strField As String In strFields
                strParam = strField.Split(",")
                udtItemForm.strName = strParam(0)
                udtItemForm.strPos = strParam(2)
                udtItemForm.intKeta = Val(strParam(3))
                udtItemForm.strMoji = strParam(9)
                ' udtItemForm is a structure, so Add stores a copy and reusing the variable does
                ' not change earlier items. Entries are appended, so calling this again on the
                ' same list duplicates them.
                lstItemForm.Add(udtItemForm)
            Next
        End If
        GetLabelInfo = intRet
    End Function

    ' フィールドパラメータを登録する
    Public Function Set_FieldParam() As Integer
        ' The field file path is the layout path with every "mllay" replaced by "DR300Field", so a
        ' path ending in sample.mllay becomes sample.DR300Field.
        Dim strLayoutFile As String = gctlMLme.LayoutFile

        Dim udtFieldParam As New FieldParam
        ' The list is cleared first so it reflects only the current file. If the file is missing
        ' the method returns 0 and no fields are sent.
        glstFieldParam.Clear()

        strLayoutFile = Replace(strLayoutFile, "mllay", "DR300Field")
        If My.Computer.FileSystem.FileExists(strLayoutFile) Then

            ' The file is read as Shift_JIS and split on CRLF. The loop stops one short of the
            ' last piece, which is the empty piece after a trailing CRLF, so a file without a
            ' final CRLF loses its last row.
            Dim FileData As String = My.Computer.FileSystem.ReadAllText(strLayoutFile, System.Text.Encoding.GetEncoding("shift_jis"))
            Dim FileRecord() As String = Split(FileData, vbCrLf)


            For i = 0 To FileRecord.Length - 2
                Dim lstValues() As String

                ' Each row needs at least ten tab-separated values, and a shorter row raises an
                ' exception that is not caught here. Values are stored as read, without padding to
                ' the widths above.
                lstValues = Split(FileRecord(i), vbTab)
                udtFieldParam.FixedInit()
                udtFieldParam.strName = lstValues(0)
                udtFieldParam.strType = lstValues(1)
                udtFieldParam.str文字種 = lstValues(2)
                udtFieldParam.str縦位置 = lstValues(3)
                udtFieldParam.str横位置 = lstValues(4)
                udtFieldParam.str回転 = lstValues(5)
                udtFieldParam.str文字間 = lstValues(6)
                udtFieldParam.str縦拡大 = lstValues(7)
                udtFieldParam.str横拡大 = lstValues(8)
                udtFieldParam.str18_21 = lstValues(9)
                ' Row order fixes the field number: Set_FieldParamData sends the row at index n as
                ' field n+1.
                glstFieldParam.Add(udtFieldParam)
            Next
        End If
        Set_FieldParam = glstFieldParam.Count
    End Function

    ' Print
    Public Function Print(ByRef bytSend() As Byte, ByVal int枚数 As Integer) As Integer
        Dim BAC_Length As Integer
        Dim bytAC As Byte()
        Dim enc As System.Text.Encoding
        Dim enc2 As System.Text.Encoding
        Dim bytAC2 As Byte()
        Dim strPS As String
        Dim intRet As Integer

        ' 発行枚数
        strPS = mstrESC & "Q" & int枚数.ToString("0000")
        ' 印刷
        strPS &= mstrESC & "Z" & mstrETX
        ' int枚数 is zero-padded to four digits, so 12 gives ESC Q 0012. ESC Z and ETX follow.
        BAC_Length = bytSend.Length
        enc = System.Text.Encoding.GetEncoding("iso-2022-jp")
        enc2 = System.Text.Encoding.Unicode
        intRet = 0
        ' The buffer grows by one byte per character of strPS, which holds only control
        ' characters, letters and digits.
        ReDim Preserve bytSend(BAC_Length + strPS.Length - 1)
        bytAC2 = enc2.GetBytes(strPS)
        ' The trailer is converted from UTF-16 to iso-2022-jp and copied in after the existing
        ' bytes, starting at BAC_Length.
        bytAC = System.Text.Encoding.Convert(enc2, enc, bytAC2)
        bytAC.CopyTo(bytSend, BAC_Length)
        Try
            ' The whole buffer is written: media block, field blocks and trailer. Any failure,
            ' including a timeout from the WriteTimeout set in PortOpen, is shown in a message box
            ' and returned as -1; 0 means the write completed.
            gobjSerialPort.Write(bytSend, 0, bytSend.Length)
        Catch ex As Exception
            intRet = -1
            MessageBox.Show(ex.Message, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return intRet
    End Function

    ' Set_MediaParam
    Public Function Set_MediaParam(ByRef bytSend() As Byte) As Boolean
        Dim strData As String = ""
        Dim strLayoutFile As String = gctlMLme.LayoutFile
        Dim strFile As String = ""

        ' Media settings come from the file beside the layout file with "mllay" replaced by
        ' "DR300Media". Unlike the field file, it is read without an explicit encoding.
        strFile = Replace(strLayoutFile, "mllay", "DR300Media")

        If My.Computer.FileSystem.FileExists(strFile) Then
            Dim FileData As String = My.Computer.FileSystem.ReadAllText(strFile)
            Dim bytSendData() As Byte
            Dim enc As System.Text.Encoding
            Dim enc2 As System.Text.Encoding
            Dim bytSend2() As Byte
            Dim FileRecord() As String = Split(FileData, vbCrLf)

            ' STX
            strData = strData & mstrSTX
            ' 指令２
            strData = strData & mstrESC & "A"
            ' パラメータ指定コマンド
            strData = strData & mstrESC & "M" & FileRecord(0) & FileRecord(1) & FileRecord(2)
            ' The first fifteen lines (indices 0 to 14) are joined after ESC M with no separator.
            ' Lines after the fifteenth are ignored, and a file with fewer lines raises an
            ' exception that is not caught.
            strData = strData & FileRecord(3)
            strData = strData & FileRecord(4)
            strData = strData & FileRecord(5)
            strData = strData & FileRecord(6)
            strData = strData & FileRecord(7)
            strData = strData & FileRecord(8)
            strData = strData & FileRecord(9)
            strData = strData & FileRecord(10)
            strData = strData & FileRecord(11)
            strData = strData & FileRecord(12)
            strData = strData & FileRecord(13)
            strData = strData & FileRecord(14)
            ' bytSend is replaced, not extended, so this call starts a new job buffer and must
            ' come before Set_FieldParamData and Print.
            ReDim bytSend(strData.Length - 1)
            enc = System.Text.Encoding.GetEncoding("iso-2022-jp")
            enc2 = System.Text.Encoding.Unicode
            bytSend2 = enc2.GetBytes(strData)
            bytSendData = System.Text.Encoding.Convert(enc2, enc, bytSend2)
            bytSendData.CopyTo(bytSend, 0)

            ' Returns True when the file existed and the block was built; False leaves bytSend as
            ' it was.
            Return True
        End If
        Return False
    End Function

    ' Set_FieldParamData
    Public Function Set_FieldParamData(ByVal Cells As DataGridViewCellCollection, ByRef bytSend() As Byte) As Integer
        Dim strData As String = ""
        Dim strParam As String
        Dim strValue As String
        Dim pos2 As Integer
        Dim enc As System.Text.Encoding
        Dim i As Integer
        Dim i2 As Integer
        Dim udtFieldParam As FieldParam
        ' SetItemData2 runs before the Try, so a missing or unconvertible required cell throws out
        ' of this method instead of returning -1.
        Dim udtItem As typeSATO.Item = SetItemData2(Cells)
        Dim strBAC As String = ""
        Dim enc2 As System.Text.Encoding
        Dim bytSend2() As Byte
        Dim bytSendData() As Byte
        Dim strChr As Char
        enc = System.Text.Encoding.GetEncoding("iso-2022-jp")
        enc2 = System.Text.Encoding.Unicode

        Try
            ' Fields are taken in glstFieldParam order and appended to bytSend, which must already
            ' hold the media block from Set_MediaParam.
            For i2 = 0 To glstFieldParam.Count - 1

                udtFieldParam = glstFieldParam(i2)
                ' The 発行枚数 field is never sent as a field; the count reaches the printer only
                ' through ESC Q in Print.
                If udtFieldParam.strName = "発行枚数" Then
                    Continue For
                End If
                ' The field number is the list index plus one in two digits, so index 2 gives ESC
                ' L 03. Skipped fields leave gaps in the numbering.
                strData = mstrESC & "L" & (i2 + 1).ToString("00")

                ' A str回転 of 9 marks fixed text. The field name itself is printed, and its
                ' parameters come from MakeFieldParam_固定文字.
                If udtFieldParam.str回転 = "9" Then
                    ' 固定文字
                    ' 固定文字の場合、データ、型式とも、フィールド名を設定する
                    strValue = udtFieldParam.strName
                    strBAC = MakeFieldParam_固定文字(udtFieldParam)
                Else
                    ' ラベルモジの検索
                    For i = 0 To glstItemForm.Count - 1
                        If udtFieldParam.strName = glstItemForm(i).strName Then
                            Exit For
                        End If
                    Next
                    ' ラベルにないフィールドは送らない
                    If i = glstItemForm.Count Then Continue For
                    '' 印刷伝票データ編集（Item用）
                    strValue = GetData(glstItemForm(i), udtItem)
                    ' The count passed is the byte count from GetSendLength, so it matches the
                    ' bytes the data loop below appends.
                    strBAC = udtFieldParam.GetParamStr(GetSendLength(strValue))
                End If
                ' Each field block is ESC L nn, then the parameter string, then ESC D nn, followed
                ' directly by the data bytes.
                strParam = strData & strBAC & mstrESC & "D" & (i2 + 1).ToString("00")

                bytSend2 = enc2.GetBytes(strParam)
                bytSendData = System.Text.Encoding.Convert(enc2, enc, bytSend2)
                ' The header is encoded whole and appended at the current end of bytSend.
                pos2 = bytSend.Length
                ReDim Preserve bytSend(pos2 + bytSendData.Length - 1)
                bytSendData.CopyTo(bytSend, pos2)

                ' Data is encoded one character at a time. When the iso-2022-jp result starts with
                ' ESC (27), a three-byte designation precedes the two code bytes, so only bytes 3
                ' and 4 are kept; any other character contributes its single byte. For example,
                ' "\1,980" appends six bytes, and two full-width characters append four.
                For Each strChr In strValue
                    bytSendData = enc.GetBytes(strChr)
                    If bytSendData(0) = 27 Then
                        ReDim Preserve bytSend(bytSend.Length + 1)
                        bytSend(bytSend.Length - 2) = bytSendData(3)
                        bytSend(bytSend.Length - 1) = bytSendData(4)
                    Else
                        ReDim Preserve bytSend(bytSend.Length)
                        bytSend(bytSend.Length - 1) = bytSendData(0)
                    End If

                Next
            Next

            ' Returns 0 when every field was appended. On any exception it returns -1, and bytSend
            ' keeps whatever blocks were added before the failure.
            Set_FieldParamData = 0
        Catch ex As Exception
            Set_FieldParamData = -1
        End Try
    End Function


    ' 固定文字モジの場合のフィールドパラメータ文字列を作成する
    Private Function MakeFieldParam_固定文字(ByVal udtFieldParam As FieldParam) As String
        ' Uses the same layout as FieldParam.GetParamStr, with three differences. The rotation
        ' slot is sent as 0, so the 9 marker never reaches the printer. Positions 22-47 are always
        ' zeros. The count is the byte length of the name.
        Dim strRet As String

        With udtFieldParam
            strRet = ""
            strRet = strRet & .strType
            strRet = strRet & .str文字種
            strRet = strRet & .str縦位置
            strRet = strRet & .str横位置
            strRet = strRet & "0"
            strRet = strRet & .str文字間
            strRet = strRet & GetSendLength(.strName).ToString("00")
            strRet = strRet & .str縦拡大
            strRet = strRet & .str横拡大
            strRet = strRet & .str18_21
            strRet = strRet & StrDup(26, "0")
        End With

        Return strRet
    End Function

    ' The byte count that Set_FieldParamData sends for strValue: 2 for a character that iso-2022-jp
    ' encodes after ESC (full-width or half-width katakana), 1 otherwise.
    Private Function GetSendLength(ByVal strValue As String) As Integer
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("iso-2022-jp")
        ' For example, "AB" gives 2, and a string of two full-width characters gives 4.
        Return strValue.Length + strValue.Count(Function(c) enc.GetBytes(c)(0) = 27)
    End Function

    ' PortOpen
    Public Function PortOpen(ByVal strPort As String, ByVal intBaudRate As Integer, ByVal intTimeOutSend As Integer) As Integer
        Dim strErrorItem As String = Nothing

        Try
            ' Opens the port with no parity, 8 data bits and one stop bit. DTR and RTS/CTS
            ' handshaking are set after opening, and intTimeOutSend becomes the write timeout in
            ' milliseconds.
            gobjSerialPort = My.Computer.Ports.OpenSerialPort(strPort, intBaudRate, IO.Ports.Parity.None, 8, IO.Ports.StopBits.One)
            With gobjSerialPort
                .DtrEnable = True
                .Handshake = System.IO.Ports.Handshake.RequestToSend
                .WriteTimeout = intTimeOutSend
            End With
        Catch e As Exception
            strErrorItem = e.Message
            MessageBox.Show(strErrorItem, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The error is shown to the user, the port is closed, and the method returns -1
            ' instead of throwing.
            If gobjSerialPort IsNot Nothing Then gobjSerialPort.Close()
            Return -1
        End Try

        ' Returns 0 once the port is open and configured.
        Return 0

    End Function

    ' PortClose
    Public Function PortClose() As Integer
        ' Needs the port object from PortOpen. Closing only when open lets repeated calls return 0
        ' without error.
        If gobjSerialPort.IsOpen Then
            gobjSerialPort.Close()
        End If

        Return 0
    End Function

    ' SendLine
    Public Function SendLine(ByVal shtCode As Short) As Short
        ' The Short code is converted to one byte. On success the function returns its default
        ' value of 0.
        Dim bytData As Byte = shtCode
        Dim bytSend(0 To 1) As Byte

        bytSend(0) = bytData

        Try
            ' Only the first byte of the two-byte buffer is sent. A write error returns -1.
            gobjSerialPort.Write(bytSend, 0, 1)
        Catch ex As Exception
            SendLine = -1
        End Try
    End Function
    ' 入力されたラベルフィールドデータを対応する設定データに置き換える
    Friend Function GetData(udtItemForm As ItemForm, udtItem As typeSATO.Item) As String
        ' Maps a label field name to its printed text from the item. Names not listed return an
        ' empty string, which Set_FieldParamData sends with a count of 00.
        Dim strRet As String = ""
        ' The pattern adds thousands separators and keeps at least one digit, so 1980 gives 1,980
        ' and 0 gives 0. The money cases below put a backslash in front.
        Dim strFormat As String = "#,###,##0"

        Select Case udtItemForm.strName
            Case "JAN1-CODE"
                strRet = Format(udtItem.lngJAN, "0000000000000")
            Case "BUMON-CODE"
                strRet = Format(udtItem.intBUMON, "0000")
            Case "BUMON-CODE-ZERONASI"
                strRet = udtItem.intBUMON.ToString
            Case "SIIRE-CODE"
                strRet = Format(udtItem.intSIIRE, "000000")
            Case "MAKER-CODE"
                strRet = Format(udtItem.intMAKER, "000000000")
            Case "MAKER-CODE-ZERONASI"
                strRet = udtItem.intMAKER.ToString
            Case "JAN1-NAME"
                strRet = udtItem.strNM
            Case "BUMON-NAME"
                strRet = udtItem.strBUMON_NM
            Case "SIIRE-NAME"
                strRet = udtItem.strSIIRE_NM
            Case "MAKER-NAME"
                strRet = udtItem.strMAKER_NM
            Case "TEIKA"
                strRet = "\" & Format(udtItem.decTEIKA, strFormat)
            Case "BAIKA-ZEIKOMI"
                strRet = "\" & Format(udtItem.decUKINS, strFormat)
            Case "BAIKA-ZEIKOMI-DIRECT"
                strRet = udtItem.decUKINS.ToString
            Case "BAIKA-ZEINUKI"
                strRet = "\" & Format(udtItem.decUKIN, strFormat)
            Case "BAIKA-ZEINUKI-DIRECT"
                strRet = udtItem.decUKIN.ToString
            Case "GENKA-ZEIKOMI"
                strRet = "\" & Format(udtItem.decDKINS, strFormat)
            Case "GENKA-ZEIKOMI-DIRECT"
                strRet = udtItem.decDKINS.ToString
            Case "GENKA-ZEINUKI"
                strRet = "\" & Format(udtItem.decDKIN, strFormat)
            Case "GENKA-ZEINUKI-DIRECT"
                strRet = udtItem.decDKIN.ToString
            Case "発行枚数"
                strRet = udtItem.intMAISUU.ToString
            Case "JAN2-CODE"
                strRet = Format(udtItem.lngJAN2, "0000000000000")
            Case "JAN1-6-7"
                ' Substring positions are zero-based on the 13-digit padded code: (5,7) takes
                ' digits 6 to 12, and (2,10) below takes digits 3 to 12.
                strRet = udtItem.lngJAN.ToString("0000000000000").Substring(5, 7)
            Case "JAN1-3-10"
                strRet = udtItem.lngJAN.ToString("0000000000000").Substring(2, 10)
            Case "YYMM"
                ' intYYYYMMDD is padded to eight digits, so (2,4) takes the last two year digits
                ' followed by the month.
                strRet = udtItem.intYYYYMMDD.ToString("00000000").Substring(2, 4)
            Case "COLOR-NAME"
                strRet = udtItem.strCOLOR_NM
            Case "SIZE-NAME"
                strRet = udtItem.strSIZE_NM
            Case "TENPO-CODE"
                strRet = udtItem.intTENPO.ToString("00000")
            Case "TENPO-CODE-ZERONASI"
                strRet = udtItem.intTENPO.ToString
            Case "SIIRE-CODE-ZERONASI"
                strRet = udtItem.intSIIRE.ToString
            Case "HINBAN-CODE"
                strRet = udtItem.strHINBAN.ToString
            Case "変換年月"
                strRet = GetConvYYMM(udtItem.intYYYYMMDD)
            Case "COLONO"
                strRet = udtItem.intCOLONO.ToString
            Case "BAIKA-ZEIKOMI-4KETA"
                ' Keeps the hundreds: the value is divided by 100 and truncated, then kept to
                ' exactly four digits. So 12345 gives 123, then 0123, and 1234567 gives 12345,
                ' then 2345.
                strRet = Int(udtItem.decUKINS / 100).ToString
                If strRet.Length > 3 Then
                    strRet = strRet.Substring(strRet.Length - 4, 4)
                Else
                    strRet = strRet.PadLeft(4, "0"c)
                End If
            Case "BAIKA-ZEINUKI-4KETA"
                strRet = Int(udtItem.decUKIN / 100).ToString
                If strRet.Length > 3 Then
                    strRet = strRet.Substring(strRet.Length - 4, 4)
                Else
                    strRet = strRet.PadLeft(4, "0"c)
                End If
            Case "TEIKA-4KETA"
                strRet = Int(udtItem.decTEIKA / 100).ToString
                If strRet.Length > 3 Then
                    strRet = strRet.Substring(strRet.Length - 4, 4)
                Else
                    strRet = strRet.PadLeft(4, "0"c)
                End If
            Case "CM1"
                strRet = udtItem.strCM1
            Case "CM2"
                strRet = udtItem.strCM2
            Case "取引形態"
                strRet = Get取引形態(udtItem.intTOKUBAI, udtItem.intITAK)
            Case "変換仕入月"
                If Len(udtItem.strKISETU_NM) = 10 Then
                    strRet = Get仕入月(udtItem.strKISETU_NM)
                Else
                    strRet = " "
                End If
            Case "変換原価"
                strRet = Get変換原価(udtItem.decDKIN)
            Case "R-BUNRI"
                ' The R- names right-align the value to the label's digit count with spaces, and
                ' the -CODE variants pad with zeros. PadLeft never shortens, so a longer value
                ' prints in full.
                strRet = udtItem.intBUNRI.ToString.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-BAIKA-ZEIKOMI"
                strRet = "\" & Format(udtItem.decUKINS, strFormat)
                strRet = strRet.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-BAIKA-ZEINUKI"
                strRet = "\" & Format(udtItem.decUKIN, strFormat)
                strRet = strRet.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-GENKA-ZEIKOMI"
                strRet = "\" & Format(udtItem.decDKINS, strFormat)
                strRet = strRet.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-GENKA-ZEINUKI"
                strRet = "\" & Format(udtItem.decDKIN, strFormat)
                strRet = strRet.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-TEIKA"
                strRet = "\" & Format(udtItem.decTEIKA, strFormat)
                strRet = strRet.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-BUMON"
                strRet = udtItem.intBUMON.ToString.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-SIIRE"
                strRet = udtItem.intSIIRE.ToString.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-MAKER"
                strRet = udtItem.intMAKER.ToString.PadLeft(udtItemForm.intKeta, " "c)
            Case "ITAK"
                strRet = udtItem.intITAK.ToString
            Case "ITAK-JE"
                If udtItem.intITAK = 0 Then
                    strRet = "J"
                ElseIf udtItem.intITAK = 1 Then
                    strRet = "E"
                Else
                    strRet = " "
                End If
            Case "JAN2-UKIN"
                strRet = Format(udtItem.lngJAN2_UKIN, "0000000000000")
            Case "MMYYDD"
                strRet = udtItem.intYYYYMMDD.ToString("00000000")
                ' Reorders the padded yyyymmdd digits into month, two-digit year, then day.
                strRet = strRet.Substring(4, 2) & strRet.Substring(2, 2) & strRet.Substring(6, 2)
            Case "NDATE-MMYYDD"
                strRet = udtItem.intNDATE.ToString("00000000")
                strRet = strRet.Substring(4, 2) & strRet.Substring(2, 2) & strRet.Substring(6, 2)
            Case "R-GENKA-ZEINUKI-ﾖﾂﾏ"
                strRet = Get変換原価_ﾖﾂﾏ(udtItem.decDKIN).PadLeft(udtItemForm.intKeta, " "c)
            Case "R-GENKA-ZEINUKI-ｽｺﾄ"
                strRet = Get変換原価_ｽｺﾄ(udtItem.decDKIN).PadLeft(udtItemForm.intKeta, " "c)
            Case "KISETU-CODE"
                strRet = udtItem.intKISETU.ToString.PadLeft(udtItemForm.intKeta, "0"c)
            Case "R-KISETU"
                strRet = udtItem.intKISETU.ToString.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-TENPO"
                strRet = udtItem.intTENPO.ToString.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-TENPO-CODE"
                strRet = udtItem.intTENPO.ToString.PadLeft(udtItemForm.intKeta, "0"c)
            Case "R-BUMON-CODE"
                strRet = udtItem.intBUMON.ToString.PadLeft(udtItemForm.intKeta, "0"c)
            Case "R-SIIRE-CODE"
                strRet = udtItem.intSIIRE.ToString.PadLeft(udtItemForm.intKeta, "0"c)
            Case "R-MAKER-CODE"
                strRet = udtItem.intMAKER.ToString.PadLeft(udtItemForm.intKeta, "0"c)
            Case "R-SIZE"
                strRet = udtItem.intSIZENO.ToString.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-SIZE-CODE"
                strRet = udtItem.intSIZENO.ToString.PadLeft(udtItemForm.intKeta, "0"c)
            Case "R-COLOR-CODE"
                strRet = udtItem.intCOLONO.ToString.PadLeft(udtItemForm.intKeta, "0"c)
            Case "MMDD"
                strRet = udtItem.intYYYYMMDD.ToString("00000000")
                strRet = strRet.Substring(4, 4)
            Case "DDMMYY"
                strRet = udtItem.intYYYYMMDD.ToString("00000000")
                ' Reorders the padded digits into day, month, then two-digit year.
                strRet = strRet.Substring(6, 2) & strRet.Substring(4, 2) & strRet.Substring(2, 2)
            Case "TANTO-CODE-ZERONASI"
                strRet = udtItem.lngTANTO.ToString
            Case "R-TANTO-CODE-ZERONASI"
                strRet = udtItem.lngTANTO.ToString.PadLeft(udtItemForm.intKeta, " "c)
            Case "R-TANTO-CODE"
                strRet = udtItem.lngTANTO.ToString.PadLeft(udtItemForm.intKeta, "0"c)
            Case "KAKERITU-BAIKA"
                ' The rate is rounded as Get掛率by売価 chooses, then right-aligned to the digit count.
                strRet = Get掛率by売価(udtItem).ToString.PadLeft(udtItemForm.intKeta, " "c)
            Case "KAKERITU-TEIKA"
                strRet = Get掛率by定価(udtItem).ToString.PadLeft(udtItemForm.intKeta, " "c)
            Case "YY"
                strRet = udtItem.intYYYYMMDD.ToString("00000000").Substring(2, 2)
            Case "MM"
                strRet = udtItem.intYYYYMMDD.ToString("00000000").Substring(4, 2)
            Case "DD"
                strRet = udtItem.intYYYYMMDD.ToString("00000000").Substring(6, 2)
            Case "NDATE-YY"
                strRet = udtItem.intNDATE.ToString("00000000").Substring(2, 2)
            Case "NDATE-MM"
                strRet = udtItem.intNDATE.ToString("00000000").Substring(4, 2)
            Case "NDATE-DD"
                strRet = udtItem.intNDATE.ToString("00000000").Substring(6, 2)
            Case "ITAK-MARU"
                If udtItem.intITAK <> 0 Then
                    strRet = "●"
                Else
                    strRet = " "
                End If
            Case "NDATE"
                strRet = udtItem.intNDATE.ToString
                ' A stored value that is not eight digits long, such as 0, prints as a single
                ' space.
                If Len(strRet) <> 8 Then
                    strRet = " "
                End If
            Case "KISETU-NAME"
                strRet = udtItem.strKISETU_NM
            Case "R-BUMON-NAME"
                ' The name is trimmed before it is right-aligned, so stored padding does not shift
                ' it.
                strRet = Trim(udtItem.strBUMON_NM).PadLeft(udtItemForm.intKeta, " "c)
            Case Else
                Return ""
        End Select
        Return strRet
    End Function

    ' アイテム情報設定
    '
    Public Function SetItemData2(ByVal Cells As DataGridViewCellCollection) As typeSATO.Item
        ' ConvToItem fills the basic fields, then this method overwrites or adds the rest. The
        ' function's own return variable is passed ByRef, so ConvToItem writes into it directly.
        ConvToItem(Cells, SetItemData2)

        SetItemData2.lngJAN2 = Cells("CD2").Value
        SetItemData2.intYYYYMMDD = Cells("S_DATE").Value

        ' These overwrite the color and size names that ConvToItem took from COLOR1 and SSIZA.
        ' Unlike there, a missing column here throws to the caller.
        SetItemData2.strCOLOR_NM = Cells("COLOR_NM").Value.ToString
        SetItemData2.strSIZE_NM = Cells("SIZE_NM").Value.ToString
        SetItemData2.intTENPO = Cells("TENPO").Value
        SetItemData2.strHINBAN = Cells("HINBAN").Value.ToString
        SetItemData2.intCOLONO = Cells("COLONO").Value

        ' A cell with no value gives an empty comment instead of a null reference from ToString.
        If Cells("CM1").Value Is Nothing Then
            SetItemData2.strCM1 = ""
        Else
            SetItemData2.strCM1 = Cells("CM1").Value.ToString
        End If
        If Cells("CM2").Value Is Nothing Then
            SetItemData2.strCM2 = ""
        Else
            SetItemData2.strCM2 = Cells("CM2").Value.ToString
        End If

        ' From here on, each failing assignment is skipped and its field keeps what it already
        ' held, so these columns may be absent.
        On Error Resume Next
        SetItemData2.intBUNRI = Cells("BUNRI").Value
        SetItemData2.intITAK = Cells("ITAK").Value
        SetItemData2.intTOKUBAI = Cells("TOKUBAI").Value
        SetItemData2.strKISETU_NM = Cells("KISETU_NM").Value.ToString
        SetItemData2.intKISETU = Cells("KISETU").Value
        SetItemData2.intNDATE = Cells("NDATE").Value
        '
        SetItemData2.lngJAN2_UKIN = Cells("JAN2_UKIN").Value
        SetItemData2.intSIZENO = Cells("SIZENO").Value
    End Function
    ' アイテム情報設定
    '
    Private Sub ConvToItem(ByVal Cells As DataGridViewCellCollection, ByRef udtItem As typeSATO.Item)
        ' Columns before On Error Resume Next are required. A missing column or an unconvertible
        ' value raises an error that propagates through SetItemData2 to its caller.
        udtItem.lngJAN = Cells("CD").Value
        udtItem.intBUMON = Cells("BUMON").Value
        udtItem.intSIIRE = Cells("SIIRE").Value
        udtItem.intMAKER = Cells("MAKER").Value
        udtItem.strNM = Cells("NM").Value.ToString
        udtItem.strBUMON_NM = Cells("BUMON_NM").Value.ToString
        udtItem.strSIIRE_NM = Cells("SIIRE_NM").Value.ToString
        udtItem.strMAKER_NM = Cells("MAKER_NM").Value.ToString
        udtItem.decTEIKA = Cells("TEIKA").Value
        udtItem.decUKINS = Cells("UKINS").Value
        udtItem.decUKIN = Cells("UKIN").Value
        udtItem.decDKINS = Cells("DKINS").Value
        udtItem.decDKIN = Cells("DKIN").Value
        udtItem.intMAISUU = Cells("MAISUU").Value
        ' The remaining columns are optional: a failing assignment is skipped, and the handler
        ' ends when this Sub returns.
        On Error Resume Next
        udtItem.intTENPO = Cells("TENPO").Value
        udtItem.intITAK = Cells("ITAK").Value
        udtItem.strHINBAN = Cells("HINBAN").Value.ToString
        udtItem.strCOLOR_NM = Cells("COLOR1").Value.ToString
        udtItem.strSIZE_NM = Cells("SSIZA").Value.ToString
        udtItem.lngTANTO = Cells("TANTO").Value

    End Sub

    Private Function GetConvYYMM(ByVal intYYYYMMDD As Integer) As String
        Dim intYYYY As Integer
        Dim intMM As Integer
        Dim intDWK As Integer
        Dim intMMDD As Integer

        ' Takes the last digit of the year as a letter from strTIKU (0 gives J, 1 gives A, up to 9
        ' gives I), followed by the two-digit month. So a year ending in 5 with month 7 gives E07.
        intYYYY = intYYYYMMDD \ 10000
        intDWK = intYYYY Mod 1000
        intMMDD = intYYYYMMDD Mod 10000
        intMM = intMMDD \ 100
        Dim strTIKU As String = "JABCDEFGHI"

        If intDWK >= 10 Then
            intDWK = intDWK Mod 10
        End If
        GetConvYYMM = strTIKU.Substring(intDWK, 1) & intMM.ToString("00")
    End Function

    Private Function Get取引形態(ByVal intTOKUBAI As Integer, ByVal intITAK As Integer) As String
        Dim strBAC As String = ""

        ' A nonzero TOKUBAI gives 77 and a nonzero ITAK gives 99; ITAK wins when both are set.
        ' Both zero give an empty string.
        If intTOKUBAI <> 0 Then
            strBAC = "77"
        End If
        If intITAK <> 0 Then
            strBAC = "99"
        End If
        Get取引形態 = strBAC
    End Function

    Private Function Get仕入月(ByVal strDDATE As String) As String
        Dim lngMONTH As Integer
        Dim strMONTH As String = "ABCDEFGHIJKL"
        Dim strGetMonth As String

        ' Reads the sixth and seventh characters as the month. 1 to 12 map to A to L, so 03 gives
        ' C; anything else, including text that Val reads as 0, gives a space. GetData calls this
        ' only for 10-character strings, so Substring(5,2) is in range.
        lngMONTH = Val(strDDATE.ToString.Substring(5, 2))
        strGetMonth = " "
        If lngMONTH > 0 And lngMONTH < 13 Then
            strGetMonth = strMONTH.Substring(lngMONTH - 1, 1)
        End If

        Return strGetMonth
    End Function

    Private Function Get変換原価(ByVal decDKIN As Decimal) As String
        ' Adds 33000 and zero-pads to eight characters, so 1200 gives 00034200. Any decimal places
        ' in decDKIN stay in the text and count toward the eight.
        Return (decDKIN + 33000).ToString.PadLeft(8, "0"c)
    End Function
    Private Function Get変換原価_ﾖﾂﾏ(ByVal decDKIN As Decimal) As String
        Dim strBAC As String
        Dim strDKIN As String
        Dim strChar As String = "ﾖﾂﾏﾔﾄﾓｵｱｲｾ"

        ' Replaces each character of the number's text with the table character at that digit's
        ' index: 0 takes the first and 9 the tenth. Characters that Val reads as 0, such as a
        ' decimal point or minus sign, also take the first.
        strDKIN = decDKIN.ToString
        strBAC = ""
        For Each strChr As Char In strDKIN
            strBAC &= strChar.Substring(Val(strChr), 1)
        Next

        Return strBAC
    End Function
    Private Function Get変換原価_ｽｺﾄ(ByVal decDKIN As Decimal) As String
        Dim strBAC As String
        Dim strDKIN As String
        Dim strChar As String = "ｽｺﾄｷｶﾗｳｹﾓﾅ"

        ' Uses the same digit-to-character mapping as Get変換原価_ﾖﾂﾏ with a different table.
        strDKIN = decDKIN.ToString
        strBAC = ""
        For Each strChr As Char In strDKIN
            strBAC &= strChar.Substring(Val(strChr), 1)
        Next

        Return strBAC
    End Function

    Private Function Get掛率by売価(udtItem As typeSATO.Item) As Decimal
        Get掛率by売価 = 0
        ' A gintTEIKA_TAX of 0 divides DKINS by UKINS; any other value divides DKIN by UKIN. A
        ' zero divisor leaves the rate at 0. For example, DKIN 600 and UKIN 980 give 61.22.
        If modYA0310.gintTEIKA_TAX = 0 Then
            If udtItem.decUKINS <> 0 Then
                Get掛率by売価 = (udtItem.decDKINS * 100) / udtItem.decUKINS
            End If
        Else
            If udtItem.decUKIN <> 0 Then
                Get掛率by売価 = (udtItem.decDKIN * 100) / udtItem.decUKIN
            End If
        End If

        ' A gintRITU_ROUND of 0 truncates, 1 rounds halves away from zero, and any other value
        ' rounds up. So 61.22 gives 61, 61 and 62 in turn.
        If modYA0310.gintRITU_ROUND = 0 Then
            Get掛率by売価 = Math.Truncate(Get掛率by売価)
        ElseIf modYA0310.gintRITU_ROUND = 1 Then
            Get掛率by売価 = Math.Round(Get掛率by売価, MidpointRounding.AwayFromZero)
        Else
            Get掛率by売価 = Math.Ceiling(Get掛率by売価)
        End If
    End Function
    Private Function Get掛率by定価(udtItem As typeSATO.Item) As Decimal
        Get掛率by定価 = 0
        ' Uses the same rate and rounding as Get掛率by売価, but always divides by decTEIKA; only the
        ' cost, DKINS or DKIN, follows gintTEIKA_TAX.
        If modYA0310.gintTEIKA_TAX = 0 Then
            If udtItem.decTEIKA <> 0 Then
                Get掛率by定価 = (udtItem.decDKINS * 100) / udtItem.decTEIKA
            End If
        Else
            If udtItem.decTEIKA <> 0 Then
                Get掛率by定価 = (udtItem.decDKIN * 100) / udtItem.decTEIKA
            End If
        End If

        If modYA0310.gintRITU_ROUND = 0 Then
            Get掛率by定価 = Math.Truncate(Get掛率by定価)
        ElseIf modYA0310.gintRITU_ROUND = 1 Then
            Get掛率by定価 = Math.Round(Get掛率by定価, MidpointRounding.AwayFromZero)
        Else
            Get掛率by定価 = Math.Ceiling(Get掛率by定価)
        End If
    End Function
End Class
