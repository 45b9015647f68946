Imports Xunit
Imports YA0310

''' <summary>
''' clsDR300: the tag list printed on the DR300, and the rules its fields rest on.
''' </summary>
Public Class DR300Tests
    Implements IDisposable

    ''' <summary>
    ''' STX and ETX frame the data the print test expects on the port, and ESC starts each command
    ''' inside it.
    ''' </summary>
    Private Const STX As String = ChrW(2), ETX As String = ChrW(3), ESC As String = ChrW(&H1B)
    ''' <summary>
    ''' The run of zeros that follows each field definition in the expected data.
    ''' </summary>
    Private Shared ReadOnly ZEROS26 As String = New String("0"c, 26)

    Private mfrmMain As frmYA0310

    ''' <summary>
    ''' Puts back the module-wide rate settings that the rate theory changes, because modYA0310's
    ''' fields are shared by every test in the process.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If mfrmMain IsNot Nothing Then mfrmMain.Dispose()
        modYA0310.gintTEIKA_TAX = 0
        modYA0310.gintRITU_ROUND = 0
    End Sub

    <Fact>
    Public Sub PrintButtonSendsTheRegisteredTagsToTheDR300Port()
        ' Registers one product through the manual screen, so the tag list holds exactly one row
        ' to print.
        RegisterProduct()
        Assert.Equal(1, gdtbPrint.Rows.Count)

        ' A pseudo-terminal stands in for the printer's port; what reaches it lands in strOut.
        Dim strPty As String = IO.Path.GetTempFileName & ".pty"
        Dim strOut As String = IO.Path.GetTempFileName
        ' socat creates a pty linked at strPty and appends whatever is written to it to strOut; -u
        ' makes the copy one-way.
        Dim prcSocat As Process = Process.Start("socat", "-u pty,raw,echo=0,link=" & strPty & " OPEN:" & strOut & ",creat,append")
        Dim bytOut() As Byte = {}
        Try
            ' Waits up to about five seconds (50 × 100 ms) for socat to create the link before the
            ' port setting points at it.
            For i As Integer = 1 To 50
                If IO.File.Exists(strPty) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            SetSetting("DR300Port", strPty)
            mfrmMain.btnPrint.PerformClick()
            ' Polls for up to about five seconds until the last byte received is 3 (ETX), so a
            ' transfer still under way is not compared.
            For i As Integer = 1 To 50
                bytOut = IO.File.ReadAllBytes(strOut)
                If bytOut.Length > 0 AndAlso bytOut(bytOut.Length - 1) = 3 Then Exit For
                Threading.Thread.Sleep(100)
            Next
        Finally
            ' socat is stopped even when the click or a wait throws.
            prcSocat.Kill()
        End Try

        ' STX, the media command, each field's command and value (kanji as JIS codes), count, print, ETX.
        Dim strExpected As String = STX & ESC & "A" & ESC & "M" & "06000001100000000000000" &
            ESC & "L01" & "010004001000013110000" & ZEROS26 & ESC & "D01" & "4901234567894" &
            ESC & "L02" & "001010001000008110000" & ZEROS26 & ESC & "D02" & "%V%i%&%9" &
            ESC & "L03" & "000013001000004110000" & ZEROS26 & ESC & "D03" & "0012" &
            ESC & "L04" & "00A016001000006220000" & ZEROS26 & ESC & "D04" & "\1,296" &
            ESC & "L05" & "001016015000004110000" & ZEROS26 & ESC & "D05" & "@G9~" &
            ESC & "Q0001" & ESC & "Z" & ETX
        ' Decoding as ASCII means the comparison passes only if every byte sent, the kanji sent as
        ' JIS codes included, is below 128.
        Assert.Equal(strExpected, Text.Encoding.ASCII.GetString(bytOut))
        ' After printing, the row is marked in the shared table itself.
        Assert.Equal(1, CInt(gdtbPrint.Rows(0).Item("Complete")))
    End Sub

    Private Sub RegisterProduct()
        ' Keeps the main form in mfrmMain so that Dispose can close it.
        mfrmMain = StartProgram(SAMPLE_ROWS)
        Using frm As New frmManual
            frm.Show()
            frm.txtJAN.Text = "4901234567894"
            ' Enter after the JAN, then F9, registers the product. The caller checks only the
            ' resulting tag row.
            PressKey(frm.txtJAN, Keys.Enter)
            PressKey(frm, Keys.F9)
        End Using
    End Sub

    <Fact>
    Public Sub AFieldTheLabelLayoutLacksIsLeftOutAndTheNextStillSent()
        RegisterProduct()
        ' GetTempFileName creates a file. The layout is written under the same name plus .mllay,
        ' and the field file uses that name with mllay replaced by DR300Field.
        Dim strLayout As String = IO.Path.GetTempFileName & ".mllay"
        IO.File.WriteAllText(strLayout, "JAN1-CODE,BARCODE,0040,13,010,0,00,1,1,0")
        ' The field file lists NO-SUCH-FIELD ahead of JAN1-CODE. Its spaces are turned into tabs,
        ' so the columns are tab-separated.
        IO.File.WriteAllText(strLayout.Replace("mllay", "DR300Field"), ("NO-SUCH-FIELD 00 1 0100 010 0 00 1 1 0000" & vbCrLf &
                                                                        "JAN1-CODE 01 0 0040 010 0 00 1 1 0000" & vbCrLf).Replace(" ", vbTab))
        mfrmMain.MLmeControl1.LayoutFile = strLayout
        Dim objDR300 As New clsDR300(mfrmMain.MLmeControl1)
        objDR300.Set_FieldParam()

        Dim bytSend() As Byte = {}
        Assert.Equal(0, objDR300.Set_FieldParamData(mfrmMain.dgvTag.Rows(0).Cells, bytSend))
        ' Only JAN1-CODE comes out, as L02 and D02, with the same definition and 13-digit value as
        ' in the print test.
        Assert.Equal(ESC & "L02" & "010004001000013110000" & ZEROS26 & ESC & "D02" & "4901234567894", Text.Encoding.ASCII.GetString(bytSend))
    End Sub

    Private Shared Function GetData(ByVal strName As String, ByVal udtItem As clsLabelTag.typeSATO.Item) As String
        ' Only the name and a width of 6 are set on the field, so the cases below show which
        ' fields ignore that width.
        Return New clsDR300().GetData(New clsDR300.ItemForm With {.strName = strName, .intKeta = 6}, udtItem)
    End Function

    ''' <summary>
    ''' With JAN 123 the JAN field is padded to 13 digits, department 12 to 4 and store 7 to 5,
    ''' whatever the width of 6. TEIKA 1234567 becomes "\1,234,567", and a name GetData does not
    ''' know gives "".
    ''' </summary>
    <Theory>
    <InlineData("JAN1-CODE", "0000000000123")>
    <InlineData("BUMON-CODE", "0012")>
    <InlineData("TENPO-CODE", "00007")>
    <InlineData("TEIKA", "\1,234,567")>
    <InlineData("BAIKA-ZEIKOMI-4KETA", "0128")>
    <InlineData("BAIKA-ZEINUKI-4KETA", "2345")>
    <InlineData("MMYYDD", "032415")>
    <InlineData("DDMMYY", "150324")>
    <InlineData("変換年月", "D03")>
    <InlineData("NDATE", " ")>
    <InlineData("変換仕入月", "C")>
    <InlineData("変換原価", "00034203")>
    <InlineData("R-GENKA-ZEINUKI-ﾖﾂﾏ", "  ﾂﾏﾖﾔ")>
    <InlineData("R-GENKA-ZEINUKI-ｽｺﾄ", "  ｺﾄｽｷ")>
    <InlineData("UNKNOWN-FIELD", "")>
    Public Sub GetDataFormatsEachField(ByVal strName As String, ByVal strExpected As String)
        Dim udtItem As New clsLabelTag.typeSATO.Item With {
            .lngJAN = 123, .intBUMON = 12, .intTENPO = 7, .decTEIKA = 1234567, .decUKINS = 12800,
            .decUKIN = 1234500, .decDKIN = 1203, .intYYYYMMDD = 20240315, .strKISETU_NM = "2016/03/01"}
        Assert.Equal(strExpected, GetData(strName, udtItem))
    End Sub

    <Theory>
    <InlineData(0, 0, "59", "21")>
    <InlineData(1, 0, "60", "21")>
    <InlineData(2, 0, "60", "22")>
    <InlineData(0, 1, "30", "5")>
    Public Sub RatesFollowTheTaxAndRoundingSettings(ByVal intRound As Integer, ByVal intTax As Integer, ByVal strBaika As String, ByVal strTeika As String)
        ' Sets the shared module settings directly; Dispose puts both back to 0.
        modYA0310.gintRITU_ROUND = intRound
        modYA0310.gintTEIKA_TAX = intTax
        ' 1190 / 2000 = 59.5 %, 1190 / 5600 = 21.25 %; without tax 300 / 1000 and 300 / 5600.
        Dim udtItem As New clsLabelTag.typeSATO.Item With {
            .decDKINS = 1190, .decUKINS = 2000, .decDKIN = 300, .decUKIN = 1000, .decTEIKA = 5600}
        ' Trim drops any padding, so only the rate digits are compared.
        Assert.Equal(strBaika, GetData("KAKERITU-BAIKA", udtItem).Trim)
        Assert.Equal(strTeika, GetData("KAKERITU-TEIKA", udtItem).Trim)
    End Sub

End Class
