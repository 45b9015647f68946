Imports Xunit
Imports YA0310

''' <summary>
''' frmManual: the product lookup, the product list and the manual print (F12).
''' </summary>
Public Class ManualTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own database from
    ''' SAMPLE_ROWS. Field initializers run in declaration order, so the main window's Load start-up
    ''' has already run before frmManual is created.
    ''' </summary>
    Private ReadOnly mfrmMain As frmYA0310 = StartProgram(SAMPLE_ROWS)
    Private ReadOnly mfrm As New frmManual

    ''' <summary>
    ''' Showing the form and pumping messages lets its Load work finish before any key is pressed.
    ''' The store name checked below is filled at this point.
    ''' </summary>
    Public Sub New()
        mfrm.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The manual form is disposed before the main window that was started ahead of it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mfrm.Dispose()
        mfrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub EnterOnTheJanFieldFillsTheFormFromTheDatabase()
        Assert.Equal("本店", mfrm.lblTenpoNM.Text)

        mfrm.txtJAN.Text = "4901234567894"
        PressKey(mfrm.txtJAN, Keys.Enter)

        ' These values trace back to store 1's SYOHN row and its masters. MAKER 100 gives ブランドA,
        ' and ESDATE 20160219 shows as 2016/02/19. UKINS 1296 is formatted as "1,296" and KISETU 5
        ' shows as "05". The date and 345 come from the SITZM row.
        Assert.Equal("ブラウス", mfrm.txtJAN_NM.Text)
        Assert.Equal("12", mfrm.txtBUMON.Text)
        Assert.Equal("ブランドA", mfrm.txtBLANDNM.Text)
        Assert.Equal("2016/02/19", mfrm.txtDate.Text)
        Assert.Equal("2016/02/25", mfrm.txtNDATE.Text)
        Assert.Equal("345", mfrm.txtDENP.Text)
        Assert.Equal("1,296", mfrm.txtUKINS.Text)
        Assert.Equal("05", mfrm.txtKISETU.Text)
    End Sub

    <Fact>
    Public Sub EnterOnANonNumericJanReportsNoSuchProduct()
        mfrm.txtJAN.Text = "ABC"
        ' MessageShownBy closes the message box and returns its text, so the Enter handler does
        ' not wait on a user.
        Assert.Equal("この商品はありません。", MessageShownBy(Sub() PressKey(mfrm.txtJAN, Keys.Enter)))
    End Sub

    <Fact>
    Public Sub StoreLockAndDeliveryDateSettingChooseWhereTheLookupReads()
        ' Store 2 has no such product: with the lock the store-0 row is read, and type 2 takes the
        ' delivery date from the product master instead of the purchase file.
        gintSyohnTenpoLock = 1
        gintTypeNDATE = 2
        mfrm.txtTenpo.Text = "2"
        mfrm.txtJAN.Text = "4901234567894"
        PressKey(mfrm.txtJAN, Keys.Enter)

        Assert.Equal("全店", mfrm.txtJAN_NM.Text)
        Assert.Equal("2016/03/01", mfrm.txtNDATE.Text)
        Assert.Equal("0", mfrm.txtDENP.Text)
    End Sub

    <Fact>
    Public Sub HomeListsTheStoresProductsAndTheChosenOneFillsTheForm()
        Dim intRows As Integer
        ' The product list opens modally, so its action must be queued before Home is pressed;
        ' PressKey only returns once the list has closed. Store 1 has two products; the other
        ' store's row and the store-0 row do not appear. The second row is expected to hold
        ' 4901234567894.
        WhenShown(gFrmSyohn_Get, Sub()
                                     intRows = gFrmSyohn_Get.dgvSyohn.Rows.Count
                                     gFrmSyohn_Get.dgvSyohn.CurrentCell = gFrmSyohn_Get.dgvSyohn.Rows(1).Cells(0)
                                     PressKey(gFrmSyohn_Get, Keys.Enter)
                                 End Sub)
        PressKey(mfrm.txtJAN, Keys.Home)

        Assert.Equal(2, intRows)
        Assert.Equal("4901234567894", mfrm.txtJAN.Text)
        Assert.Equal("ブラウス", mfrm.txtJAN_NM.Text)

        ' Escape on the next showing chooses nothing and leaves the form as it is.
        WhenShown(gFrmSyohn_Get, Sub() PressKey(gFrmSyohn_Get, Keys.Escape))
        PressKey(mfrm.txtJAN, Keys.Home)
        ' mblnOutFlag stays False when nothing is chosen.
        Assert.False(gFrmSyohn_Get.mblnOutFlag)
        Assert.Equal("ブラウス", mfrm.txtJAN_NM.Text)
    End Sub

    <Fact>
    Public Sub F12PrintsTheTypedRecordThroughTheLayout()
        ' The label output is pointed at a temporary file that is read back after F12.
        Dim strOut As String = IO.Path.GetTempFileName
        Environment.SetEnvironmentVariable("MLME_OUTPUT", strOut)
        ' The selected printer name shows up in the label's SETTING line.
        mfrmMain.cboPrinter.Items.Add("SATO_TAG")
        mfrmMain.cboPrinter.SelectedItem = "SATO_TAG"

        mfrm.rbnTest.Checked = True
        mfrm.txtJAN.Text = "123"
        mfrm.txtJAN_NM.Text = "テスト"
        mfrm.txtBUMON.Text = "12"
        mfrm.txtUKINS.Text = "1,234"
        PressKey(mfrm, Keys.F12)

        Dim strLabel As String = IO.File.ReadAllText(strOut)
        Assert.Contains("SETTING=DRV:SATO_TAG", strLabel)
        ' The 3-digit JAN is left-padded to 13 digits and department 12 to 4 digits. The
        ' department name comes from the BUMON master row, and the price gets a yen sign.
        Assert.Contains("JAN1-CODE=0000000000123", strLabel)
        Assert.Contains("JAN1-NAME=テスト", strLabel)
        Assert.Contains("BUMON-CODE=0012", strLabel)
        Assert.Contains("BUMON-NAME=婦人服", strLabel)
        Assert.Contains("BAIKA-ZEIKOMI=\1,234", strLabel)
    End Sub

    <Fact>
    Public Sub SetItemDataFailsWhenTheLayoutCannotBeRead()
        mfrmMain.MLmeControl1.LayoutFile = "missing.mllay"
        ' With an unreadable layout, SetItemData is expected to return a nonzero result.
        Assert.NotEqual(0, New clsLabelTag.typeSATO(mfrmMain.MLmeControl1).SetItemData(Nothing))
    End Sub

End Class
