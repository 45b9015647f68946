<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManual
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtTANTO = New NnsTextBox.NnsTextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtDKINS = New NnsTextBox.NnsTextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtDKIN = New NnsTextBox.NnsTextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtMAKER = New NnsTextBox.NnsTextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtDENP = New NnsTextBox.NnsTextBox
        Me.txtSIZENO = New NnsTextBox.NnsTextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtNDATE = New NnsTextBox.NnsTextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtTEIKA = New NnsTextBox.NnsTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtCM2 = New NnsTextBox.NnsTextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCM1 = New NnsTextBox.NnsTextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtCOLONO = New NnsTextBox.NnsTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtUKIN = New NnsTextBox.NnsTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtKISETU = New NnsTextBox.NnsTextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboITAK = New System.Windows.Forms.ComboBox
        Me.txtHINBAN = New NnsTextBox.NnsTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtJAN = New NnsTextBox.NnsTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtUKINS = New NnsTextBox.NnsTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDate = New NnsTextBox.NnsTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBUMON = New NnsTextBox.NnsTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSIIRE = New NnsTextBox.NnsTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtBLANDNM = New NnsTextBox.NnsTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSIZENM = New NnsTextBox.NnsTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCOLONM = New NnsTextBox.NnsTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtJAN_NM = New NnsTextBox.NnsTextBox
        Me.lblOutTenpoCD = New System.Windows.Forms.Label
        Me.lblMessage = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.lbl01 = New System.Windows.Forms.Label
        Me.btn発行 = New System.Windows.Forms.Button
        Me.lblSelect = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt枚数 = New NnsTextBox.NnsTextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbnTest = New System.Windows.Forms.RadioButton
        Me.rbnSyohn = New System.Windows.Forms.RadioButton
        Me.btn消去 = New System.Windows.Forms.Button
        Me.lbl03 = New System.Windows.Forms.Label
        Me.cboTenpo = New System.Windows.Forms.ComboBox
        Me.txtTenpo = New NnsTextBox.NnsTextBox
        Me.lblTenpoNM = New System.Windows.Forms.Label
        Me.lblTenpoCD = New System.Windows.Forms.Label
        Me.btnRegist = New System.Windows.Forms.Button
        Me.lblFunc09 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.txtTANTO)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.txtDKINS)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.txtDKIN)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.txtMAKER)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtDENP)
        Me.Panel1.Controls.Add(Me.txtSIZENO)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.txtNDATE)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.txtTEIKA)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtCM2)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.txtCM1)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.txtCOLONO)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txtUKIN)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.txtKISETU)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.cboITAK)
        Me.Panel1.Controls.Add(Me.txtHINBAN)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtJAN)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtUKINS)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtDate)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtBUMON)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtSIIRE)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtBLANDNM)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtSIZENM)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtCOLONM)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtJAN_NM)
        Me.Panel1.Controls.Add(Me.lblOutTenpoCD)
        Me.Panel1.Location = New System.Drawing.Point(16, 146)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(524, 402)
        Me.Panel1.TabIndex = 1
        '
        'txtTANTO
        '
        Me.txtTANTO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTANTO.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTANTO.Location = New System.Drawing.Point(140, 176)
        Me.txtTANTO.MaxLength = 0
        Me.txtTANTO.Name = "txtTANTO"
        Me.txtTANTO.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtTANTO.NnsDecimal = 0
        Me.txtTANTO.NnsDefault = "0"
        Me.txtTANTO.NnsErrValue = False
        Me.txtTANTO.NnsExitCheck = True
        Me.txtTANTO.NnsFormat = ""
        Me.txtTANTO.NnsMaxByte = CType(32767, Short)
        Me.txtTANTO.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txtTANTO.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTANTO.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtTANTO.NnsMsg = "入力の値が正しくありません"
        Me.txtTANTO.NnsNextFocus = True
        Me.txtTANTO.NnsOnlyChar = ""
        Me.txtTANTO.NnsSelAll = True
        Me.txtTANTO.Nnsﾏｲﾅｽ = False
        Me.txtTANTO.Size = New System.Drawing.Size(116, 22)
        Me.txtTANTO.TabIndex = 9
        Me.txtTANTO.Tag = "2"
        Me.txtTANTO.Text = "1234567890123"
        Me.txtTANTO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(12, 176)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(128, 22)
        Me.Label24.TabIndex = 56
        Me.Label24.Text = "担当者 ｺｰﾄﾞ:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDKINS
        '
        Me.txtDKINS.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDKINS.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDKINS.Location = New System.Drawing.Point(392, 284)
        Me.txtDKINS.MaxLength = 0
        Me.txtDKINS.Name = "txtDKINS"
        Me.txtDKINS.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtDKINS.NnsDecimal = 0
        Me.txtDKINS.NnsDefault = "0"
        Me.txtDKINS.NnsErrValue = False
        Me.txtDKINS.NnsExitCheck = True
        Me.txtDKINS.NnsFormat = "###,###,##0"
        Me.txtDKINS.NnsMaxByte = CType(32767, Short)
        Me.txtDKINS.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtDKINS.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDKINS.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtDKINS.NnsMsg = "入力の値が正しくありません"
        Me.txtDKINS.NnsNextFocus = True
        Me.txtDKINS.NnsOnlyChar = ""
        Me.txtDKINS.NnsSelAll = True
        Me.txtDKINS.Nnsﾏｲﾅｽ = False
        Me.txtDKINS.Size = New System.Drawing.Size(112, 22)
        Me.txtDKINS.TabIndex = 18
        Me.txtDKINS.Tag = "2"
        Me.txtDKINS.Text = "12345"
        Me.txtDKINS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(264, 284)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(128, 22)
        Me.Label22.TabIndex = 54
        Me.Label22.Text = "原単価(税込):"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDKIN
        '
        Me.txtDKIN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDKIN.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDKIN.Location = New System.Drawing.Point(392, 256)
        Me.txtDKIN.MaxLength = 0
        Me.txtDKIN.Name = "txtDKIN"
        Me.txtDKIN.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtDKIN.NnsDecimal = 0
        Me.txtDKIN.NnsDefault = "0"
        Me.txtDKIN.NnsErrValue = False
        Me.txtDKIN.NnsExitCheck = True
        Me.txtDKIN.NnsFormat = "###,###,##0"
        Me.txtDKIN.NnsMaxByte = CType(32767, Short)
        Me.txtDKIN.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtDKIN.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDKIN.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtDKIN.NnsMsg = "入力の値が正しくありません"
        Me.txtDKIN.NnsNextFocus = True
        Me.txtDKIN.NnsOnlyChar = ""
        Me.txtDKIN.NnsSelAll = True
        Me.txtDKIN.Nnsﾏｲﾅｽ = False
        Me.txtDKIN.Size = New System.Drawing.Size(112, 22)
        Me.txtDKIN.TabIndex = 17
        Me.txtDKIN.Tag = "2"
        Me.txtDKIN.Text = "12345"
        Me.txtDKIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Location = New System.Drawing.Point(264, 256)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 22)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "原単価(税抜):"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMAKER
        '
        Me.txtMAKER.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMAKER.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMAKER.Location = New System.Drawing.Point(140, 148)
        Me.txtMAKER.MaxLength = 9
        Me.txtMAKER.Name = "txtMAKER"
        Me.txtMAKER.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtMAKER.NnsDecimal = 0
        Me.txtMAKER.NnsDefault = "0"
        Me.txtMAKER.NnsErrValue = False
        Me.txtMAKER.NnsExitCheck = True
        Me.txtMAKER.NnsFormat = ""
        Me.txtMAKER.NnsMaxByte = CType(32767, Short)
        Me.txtMAKER.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtMAKER.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMAKER.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtMAKER.NnsMsg = "入力の値が正しくありません"
        Me.txtMAKER.NnsNextFocus = True
        Me.txtMAKER.NnsOnlyChar = ""
        Me.txtMAKER.NnsSelAll = True
        Me.txtMAKER.Nnsﾏｲﾅｽ = False
        Me.txtMAKER.Size = New System.Drawing.Size(88, 22)
        Me.txtMAKER.TabIndex = 7
        Me.txtMAKER.Tag = "2"
        Me.txtMAKER.Text = "123456789"
        Me.txtMAKER.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(12, 148)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 22)
        Me.Label21.TabIndex = 50
        Me.Label21.Text = "ﾌﾞﾗﾝﾄﾞ ｺｰﾄﾞ:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDENP
        '
        Me.txtDENP.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDENP.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDENP.Location = New System.Drawing.Point(376, 312)
        Me.txtDENP.MaxLength = 10
        Me.txtDENP.Name = "txtDENP"
        Me.txtDENP.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtDENP.NnsDecimal = 0
        Me.txtDENP.NnsDefault = "0"
        Me.txtDENP.NnsErrValue = False
        Me.txtDENP.NnsExitCheck = True
        Me.txtDENP.NnsFormat = ""
        Me.txtDENP.NnsMaxByte = CType(32767, Short)
        Me.txtDENP.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtDENP.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDENP.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txtDENP.NnsMsg = "入力の値が正しくありません"
        Me.txtDENP.NnsNextFocus = True
        Me.txtDENP.NnsOnlyChar = ""
        Me.txtDENP.NnsSelAll = True
        Me.txtDENP.Nnsﾏｲﾅｽ = False
        Me.txtDENP.Size = New System.Drawing.Size(112, 22)
        Me.txtDENP.TabIndex = 48
        Me.txtDENP.Tag = "2"
        Me.txtDENP.Text = "9999/99/99"
        Me.txtDENP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDENP.Visible = False
        '
        'txtSIZENO
        '
        Me.txtSIZENO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSIZENO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSIZENO.Location = New System.Drawing.Point(440, 120)
        Me.txtSIZENO.MaxLength = 5
        Me.txtSIZENO.Name = "txtSIZENO"
        Me.txtSIZENO.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtSIZENO.NnsDecimal = 0
        Me.txtSIZENO.NnsDefault = "0"
        Me.txtSIZENO.NnsErrValue = False
        Me.txtSIZENO.NnsExitCheck = True
        Me.txtSIZENO.NnsFormat = ""
        Me.txtSIZENO.NnsMaxByte = CType(32767, Short)
        Me.txtSIZENO.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtSIZENO.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSIZENO.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtSIZENO.NnsMsg = "入力の値が正しくありません"
        Me.txtSIZENO.NnsNextFocus = True
        Me.txtSIZENO.NnsOnlyChar = ""
        Me.txtSIZENO.NnsSelAll = True
        Me.txtSIZENO.Nnsﾏｲﾅｽ = False
        Me.txtSIZENO.Size = New System.Drawing.Size(52, 22)
        Me.txtSIZENO.TabIndex = 6
        Me.txtSIZENO.Tag = "2"
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label19.Location = New System.Drawing.Point(336, 120)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 22)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "サイズ番号:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNDATE
        '
        Me.txtNDATE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNDATE.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNDATE.Location = New System.Drawing.Point(392, 230)
        Me.txtNDATE.MaxLength = 10
        Me.txtNDATE.Name = "txtNDATE"
        Me.txtNDATE.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtNDATE.NnsDecimal = 0
        Me.txtNDATE.NnsDefault = "0"
        Me.txtNDATE.NnsErrValue = False
        Me.txtNDATE.NnsExitCheck = True
        Me.txtNDATE.NnsFormat = ""
        Me.txtNDATE.NnsMaxByte = CType(32767, Short)
        Me.txtNDATE.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtNDATE.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNDATE.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txtNDATE.NnsMsg = "入力の値が正しくありません"
        Me.txtNDATE.NnsNextFocus = True
        Me.txtNDATE.NnsOnlyChar = ""
        Me.txtNDATE.NnsSelAll = True
        Me.txtNDATE.Nnsﾏｲﾅｽ = False
        Me.txtNDATE.Size = New System.Drawing.Size(112, 22)
        Me.txtNDATE.TabIndex = 14
        Me.txtNDATE.Tag = "2"
        Me.txtNDATE.Text = "9999/99/99"
        Me.txtNDATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Location = New System.Drawing.Point(319, 230)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 22)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "納期日:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTEIKA
        '
        Me.txtTEIKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTEIKA.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTEIKA.Location = New System.Drawing.Point(140, 312)
        Me.txtTEIKA.MaxLength = 0
        Me.txtTEIKA.Name = "txtTEIKA"
        Me.txtTEIKA.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtTEIKA.NnsDecimal = 0
        Me.txtTEIKA.NnsDefault = "0"
        Me.txtTEIKA.NnsErrValue = False
        Me.txtTEIKA.NnsExitCheck = True
        Me.txtTEIKA.NnsFormat = "###,###,##0"
        Me.txtTEIKA.NnsMaxByte = CType(32767, Short)
        Me.txtTEIKA.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtTEIKA.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTEIKA.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtTEIKA.NnsMsg = "入力の値が正しくありません"
        Me.txtTEIKA.NnsNextFocus = True
        Me.txtTEIKA.NnsOnlyChar = ""
        Me.txtTEIKA.NnsSelAll = True
        Me.txtTEIKA.Nnsﾏｲﾅｽ = False
        Me.txtTEIKA.Size = New System.Drawing.Size(112, 22)
        Me.txtTEIKA.TabIndex = 19
        Me.txtTEIKA.Tag = "2"
        Me.txtTEIKA.Text = "12345"
        Me.txtTEIKA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Location = New System.Drawing.Point(12, 312)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 22)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "定　価 :"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCM2
        '
        Me.txtCM2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCM2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCM2.Location = New System.Drawing.Point(140, 368)
        Me.txtCM2.MaxLength = 20
        Me.txtCM2.Name = "txtCM2"
        Me.txtCM2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtCM2.NnsDecimal = 0
        Me.txtCM2.NnsDefault = "0"
        Me.txtCM2.NnsErrValue = False
        Me.txtCM2.NnsExitCheck = True
        Me.txtCM2.NnsFormat = ""
        Me.txtCM2.NnsMaxByte = CType(32767, Short)
        Me.txtCM2.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtCM2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCM2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.通常
        Me.txtCM2.NnsMsg = ""
        Me.txtCM2.NnsNextFocus = True
        Me.txtCM2.NnsOnlyChar = ""
        Me.txtCM2.NnsSelAll = True
        Me.txtCM2.Nnsﾏｲﾅｽ = False
        Me.txtCM2.Size = New System.Drawing.Size(220, 22)
        Me.txtCM2.TabIndex = 21
        Me.txtCM2.Tag = "2"
        Me.txtCM2.Text = "123456789A123456789B"
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(12, 368)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 22)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "ｺﾏｰｼｬﾙ文 ２:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCM1
        '
        Me.txtCM1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCM1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtCM1.Location = New System.Drawing.Point(140, 340)
        Me.txtCM1.MaxLength = 0
        Me.txtCM1.Name = "txtCM1"
        Me.txtCM1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtCM1.NnsDecimal = 0
        Me.txtCM1.NnsDefault = "0"
        Me.txtCM1.NnsErrValue = False
        Me.txtCM1.NnsExitCheck = True
        Me.txtCM1.NnsFormat = ""
        Me.txtCM1.NnsMaxByte = CType(32767, Short)
        Me.txtCM1.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtCM1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCM1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.通常
        Me.txtCM1.NnsMsg = ""
        Me.txtCM1.NnsNextFocus = True
        Me.txtCM1.NnsOnlyChar = ""
        Me.txtCM1.NnsSelAll = True
        Me.txtCM1.Nnsﾏｲﾅｽ = False
        Me.txtCM1.Size = New System.Drawing.Size(220, 22)
        Me.txtCM1.TabIndex = 20
        Me.txtCM1.Tag = "2"
        Me.txtCM1.Text = "123456789A123456789B"
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(12, 340)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 22)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "ｺﾏｰｼｬﾙ文 １:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCOLONO
        '
        Me.txtCOLONO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCOLONO.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtCOLONO.Location = New System.Drawing.Point(440, 90)
        Me.txtCOLONO.MaxLength = 5
        Me.txtCOLONO.Name = "txtCOLONO"
        Me.txtCOLONO.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtCOLONO.NnsDecimal = 0
        Me.txtCOLONO.NnsDefault = "0"
        Me.txtCOLONO.NnsErrValue = False
        Me.txtCOLONO.NnsExitCheck = True
        Me.txtCOLONO.NnsFormat = ""
        Me.txtCOLONO.NnsMaxByte = CType(32767, Short)
        Me.txtCOLONO.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtCOLONO.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCOLONO.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtCOLONO.NnsMsg = "入力の値が正しくありません"
        Me.txtCOLONO.NnsNextFocus = True
        Me.txtCOLONO.NnsOnlyChar = ""
        Me.txtCOLONO.NnsSelAll = True
        Me.txtCOLONO.Nnsﾏｲﾅｽ = False
        Me.txtCOLONO.Size = New System.Drawing.Size(52, 22)
        Me.txtCOLONO.TabIndex = 4
        Me.txtCOLONO.Tag = "2"
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Location = New System.Drawing.Point(336, 90)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 22)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "カラー番号:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUKIN
        '
        Me.txtUKIN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUKIN.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUKIN.Location = New System.Drawing.Point(140, 286)
        Me.txtUKIN.MaxLength = 0
        Me.txtUKIN.Name = "txtUKIN"
        Me.txtUKIN.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtUKIN.NnsDecimal = 0
        Me.txtUKIN.NnsDefault = "0"
        Me.txtUKIN.NnsErrValue = False
        Me.txtUKIN.NnsExitCheck = True
        Me.txtUKIN.NnsFormat = "###,###,##0"
        Me.txtUKIN.NnsMaxByte = CType(32767, Short)
        Me.txtUKIN.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtUKIN.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtUKIN.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtUKIN.NnsMsg = "入力の値が正しくありません"
        Me.txtUKIN.NnsNextFocus = True
        Me.txtUKIN.NnsOnlyChar = ""
        Me.txtUKIN.NnsSelAll = True
        Me.txtUKIN.Nnsﾏｲﾅｽ = False
        Me.txtUKIN.Size = New System.Drawing.Size(112, 22)
        Me.txtUKIN.TabIndex = 16
        Me.txtUKIN.Tag = "2"
        Me.txtUKIN.Text = "12345"
        Me.txtUKIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Location = New System.Drawing.Point(12, 286)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 22)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "売単価(税抜):"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKISETU
        '
        Me.txtKISETU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKISETU.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKISETU.Location = New System.Drawing.Point(392, 202)
        Me.txtKISETU.MaxLength = 0
        Me.txtKISETU.Name = "txtKISETU"
        Me.txtKISETU.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtKISETU.NnsDecimal = 0
        Me.txtKISETU.NnsDefault = "0"
        Me.txtKISETU.NnsErrValue = False
        Me.txtKISETU.NnsExitCheck = True
        Me.txtKISETU.NnsFormat = ""
        Me.txtKISETU.NnsMaxByte = CType(32767, Short)
        Me.txtKISETU.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtKISETU.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKISETU.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.通常
        Me.txtKISETU.NnsMsg = ""
        Me.txtKISETU.NnsNextFocus = True
        Me.txtKISETU.NnsOnlyChar = ""
        Me.txtKISETU.NnsSelAll = True
        Me.txtKISETU.Nnsﾏｲﾅｽ = False
        Me.txtKISETU.Size = New System.Drawing.Size(100, 22)
        Me.txtKISETU.TabIndex = 12
        Me.txtKISETU.Tag = "2"
        Me.txtKISETU.Text = "123456789A"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(336, 202)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 22)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "季節:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboITAK
        '
        Me.cboITAK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboITAK.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboITAK.FormattingEnabled = True
        Me.cboITAK.Items.AddRange(New Object() {"買取", "委託"})
        Me.cboITAK.Location = New System.Drawing.Point(232, 202)
        Me.cboITAK.Name = "cboITAK"
        Me.cboITAK.Size = New System.Drawing.Size(68, 23)
        Me.cboITAK.TabIndex = 11
        '
        'txtHINBAN
        '
        Me.txtHINBAN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHINBAN.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHINBAN.Location = New System.Drawing.Point(140, 62)
        Me.txtHINBAN.MaxLength = 15
        Me.txtHINBAN.Name = "txtHINBAN"
        Me.txtHINBAN.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtHINBAN.NnsDecimal = 0
        Me.txtHINBAN.NnsDefault = "0"
        Me.txtHINBAN.NnsErrValue = False
        Me.txtHINBAN.NnsExitCheck = True
        Me.txtHINBAN.NnsFormat = ""
        Me.txtHINBAN.NnsMaxByte = CType(32767, Short)
        Me.txtHINBAN.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtHINBAN.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHINBAN.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.通常
        Me.txtHINBAN.NnsMsg = "入力の値が正しくありません"
        Me.txtHINBAN.NnsNextFocus = True
        Me.txtHINBAN.NnsOnlyChar = ""
        Me.txtHINBAN.NnsSelAll = True
        Me.txtHINBAN.Nnsﾏｲﾅｽ = False
        Me.txtHINBAN.Size = New System.Drawing.Size(168, 22)
        Me.txtHINBAN.TabIndex = 2
        Me.txtHINBAN.Tag = "2"
        Me.txtHINBAN.Text = "12345"
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(12, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 22)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "品番:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtJAN
        '
        Me.txtJAN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJAN.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtJAN.Location = New System.Drawing.Point(140, 6)
        Me.txtJAN.MaxLength = 14
        Me.txtJAN.Name = "txtJAN"
        Me.txtJAN.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtJAN.NnsDecimal = 0
        Me.txtJAN.NnsDefault = "0"
        Me.txtJAN.NnsErrValue = False
        Me.txtJAN.NnsExitCheck = True
        Me.txtJAN.NnsFormat = ""
        Me.txtJAN.NnsMaxByte = CType(32767, Short)
        Me.txtJAN.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtJAN.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJAN.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtJAN.NnsMsg = "入力の値が正しくありません"
        Me.txtJAN.NnsNextFocus = True
        Me.txtJAN.NnsOnlyChar = ""
        Me.txtJAN.NnsSelAll = True
        Me.txtJAN.Nnsﾏｲﾅｽ = False
        Me.txtJAN.Size = New System.Drawing.Size(136, 22)
        Me.txtJAN.TabIndex = 0
        Me.txtJAN.Tag = "2"
        Me.txtJAN.Text = "1234567890123"
        Me.txtJAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(12, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 22)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "商品ｺｰﾄﾞ*:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUKINS
        '
        Me.txtUKINS.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtUKINS.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUKINS.Location = New System.Drawing.Point(140, 258)
        Me.txtUKINS.MaxLength = 0
        Me.txtUKINS.Name = "txtUKINS"
        Me.txtUKINS.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtUKINS.NnsDecimal = 0
        Me.txtUKINS.NnsDefault = "0"
        Me.txtUKINS.NnsErrValue = False
        Me.txtUKINS.NnsExitCheck = True
        Me.txtUKINS.NnsFormat = "###,###,##0"
        Me.txtUKINS.NnsMaxByte = CType(32767, Short)
        Me.txtUKINS.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtUKINS.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtUKINS.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtUKINS.NnsMsg = "入力の値が正しくありません"
        Me.txtUKINS.NnsNextFocus = True
        Me.txtUKINS.NnsOnlyChar = ""
        Me.txtUKINS.NnsSelAll = True
        Me.txtUKINS.Nnsﾏｲﾅｽ = False
        Me.txtUKINS.Size = New System.Drawing.Size(112, 22)
        Me.txtUKINS.TabIndex = 15
        Me.txtUKINS.Tag = "2"
        Me.txtUKINS.Text = "12345"
        Me.txtUKINS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(12, 258)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 22)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "売単価(税込):"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDate
        '
        Me.txtDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDate.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtDate.Location = New System.Drawing.Point(140, 230)
        Me.txtDate.MaxLength = 10
        Me.txtDate.Name = "txtDate"
        Me.txtDate.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtDate.NnsDecimal = 0
        Me.txtDate.NnsDefault = "0"
        Me.txtDate.NnsErrValue = False
        Me.txtDate.NnsExitCheck = True
        Me.txtDate.NnsFormat = ""
        Me.txtDate.NnsMaxByte = CType(32767, Short)
        Me.txtDate.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtDate.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDate.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txtDate.NnsMsg = "入力の値が正しくありません"
        Me.txtDate.NnsNextFocus = True
        Me.txtDate.NnsOnlyChar = ""
        Me.txtDate.NnsSelAll = True
        Me.txtDate.Nnsﾏｲﾅｽ = False
        Me.txtDate.Size = New System.Drawing.Size(112, 22)
        Me.txtDate.TabIndex = 13
        Me.txtDate.Tag = "2"
        Me.txtDate.Text = "9999/99/99"
        Me.txtDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(12, 230)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 22)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "仕入年月日:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBUMON
        '
        Me.txtBUMON.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBUMON.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtBUMON.Location = New System.Drawing.Point(140, 34)
        Me.txtBUMON.MaxLength = 4
        Me.txtBUMON.Name = "txtBUMON"
        Me.txtBUMON.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtBUMON.NnsDecimal = 0
        Me.txtBUMON.NnsDefault = "0"
        Me.txtBUMON.NnsErrValue = False
        Me.txtBUMON.NnsExitCheck = True
        Me.txtBUMON.NnsFormat = ""
        Me.txtBUMON.NnsMaxByte = CType(32767, Short)
        Me.txtBUMON.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txtBUMON.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBUMON.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtBUMON.NnsMsg = "入力の値が正しくありません"
        Me.txtBUMON.NnsNextFocus = True
        Me.txtBUMON.NnsOnlyChar = ""
        Me.txtBUMON.NnsSelAll = True
        Me.txtBUMON.Nnsﾏｲﾅｽ = False
        Me.txtBUMON.Size = New System.Drawing.Size(52, 22)
        Me.txtBUMON.TabIndex = 1
        Me.txtBUMON.Tag = "2"
        Me.txtBUMON.Text = "1234"
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(12, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 22)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "部門ｺｰﾄﾞ:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSIIRE
        '
        Me.txtSIIRE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSIIRE.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSIIRE.Location = New System.Drawing.Point(140, 202)
        Me.txtSIIRE.MaxLength = 5
        Me.txtSIIRE.Name = "txtSIIRE"
        Me.txtSIIRE.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtSIIRE.NnsDecimal = 0
        Me.txtSIIRE.NnsDefault = "0"
        Me.txtSIIRE.NnsErrValue = False
        Me.txtSIIRE.NnsExitCheck = True
        Me.txtSIIRE.NnsFormat = ""
        Me.txtSIIRE.NnsMaxByte = CType(32767, Short)
        Me.txtSIIRE.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtSIIRE.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSIIRE.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtSIIRE.NnsMsg = "入力の値が正しくありません"
        Me.txtSIIRE.NnsNextFocus = True
        Me.txtSIIRE.NnsOnlyChar = ""
        Me.txtSIIRE.NnsSelAll = True
        Me.txtSIIRE.Nnsﾏｲﾅｽ = False
        Me.txtSIIRE.Size = New System.Drawing.Size(68, 22)
        Me.txtSIIRE.TabIndex = 10
        Me.txtSIIRE.Tag = "2"
        Me.txtSIIRE.Text = "12345"
        Me.txtSIIRE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 202)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 22)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "仕入先 ｺｰﾄﾞ:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBLANDNM
        '
        Me.txtBLANDNM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBLANDNM.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBLANDNM.Location = New System.Drawing.Point(336, 148)
        Me.txtBLANDNM.MaxLength = 0
        Me.txtBLANDNM.Name = "txtBLANDNM"
        Me.txtBLANDNM.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtBLANDNM.NnsDecimal = 0
        Me.txtBLANDNM.NnsDefault = "0"
        Me.txtBLANDNM.NnsErrValue = False
        Me.txtBLANDNM.NnsExitCheck = True
        Me.txtBLANDNM.NnsFormat = ""
        Me.txtBLANDNM.NnsMaxByte = CType(32767, Short)
        Me.txtBLANDNM.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtBLANDNM.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBLANDNM.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.通常
        Me.txtBLANDNM.NnsMsg = ""
        Me.txtBLANDNM.NnsNextFocus = True
        Me.txtBLANDNM.NnsOnlyChar = ""
        Me.txtBLANDNM.NnsSelAll = True
        Me.txtBLANDNM.Nnsﾏｲﾅｽ = False
        Me.txtBLANDNM.Size = New System.Drawing.Size(168, 22)
        Me.txtBLANDNM.TabIndex = 8
        Me.txtBLANDNM.Tag = "2"
        Me.txtBLANDNM.Text = "123456789A123456789B"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(248, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 22)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "ﾌﾞﾗﾝﾄﾞ名:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSIZENM
        '
        Me.txtSIZENM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSIZENM.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtSIZENM.Location = New System.Drawing.Point(140, 118)
        Me.txtSIZENM.MaxLength = 0
        Me.txtSIZENM.Name = "txtSIZENM"
        Me.txtSIZENM.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtSIZENM.NnsDecimal = 0
        Me.txtSIZENM.NnsDefault = "0"
        Me.txtSIZENM.NnsErrValue = False
        Me.txtSIZENM.NnsExitCheck = True
        Me.txtSIZENM.NnsFormat = ""
        Me.txtSIZENM.NnsMaxByte = CType(32767, Short)
        Me.txtSIZENM.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtSIZENM.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSIZENM.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.通常
        Me.txtSIZENM.NnsMsg = "入力の値が正しくありません"
        Me.txtSIZENM.NnsNextFocus = True
        Me.txtSIZENM.NnsOnlyChar = ""
        Me.txtSIZENM.NnsSelAll = True
        Me.txtSIZENM.Nnsﾏｲﾅｽ = False
        Me.txtSIZENM.Size = New System.Drawing.Size(168, 22)
        Me.txtSIZENM.TabIndex = 5
        Me.txtSIZENM.Tag = "2"
        Me.txtSIZENM.Text = "123456789A123456789B"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(12, 118)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 22)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "サイズ:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCOLONM
        '
        Me.txtCOLONM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCOLONM.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtCOLONM.Location = New System.Drawing.Point(140, 90)
        Me.txtCOLONM.MaxLength = 0
        Me.txtCOLONM.Name = "txtCOLONM"
        Me.txtCOLONM.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtCOLONM.NnsDecimal = 0
        Me.txtCOLONM.NnsDefault = "0"
        Me.txtCOLONM.NnsErrValue = False
        Me.txtCOLONM.NnsExitCheck = True
        Me.txtCOLONM.NnsFormat = ""
        Me.txtCOLONM.NnsMaxByte = CType(32767, Short)
        Me.txtCOLONM.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtCOLONM.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCOLONM.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.通常
        Me.txtCOLONM.NnsMsg = ""
        Me.txtCOLONM.NnsNextFocus = True
        Me.txtCOLONM.NnsOnlyChar = ""
        Me.txtCOLONM.NnsSelAll = True
        Me.txtCOLONM.Nnsﾏｲﾅｽ = False
        Me.txtCOLONM.Size = New System.Drawing.Size(168, 22)
        Me.txtCOLONM.TabIndex = 3
        Me.txtCOLONM.Tag = "2"
        Me.txtCOLONM.Text = "123456789A123456789B"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(12, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 22)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "カラー:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtJAN_NM
        '
        Me.txtJAN_NM.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJAN_NM.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtJAN_NM.Location = New System.Drawing.Point(300, 32)
        Me.txtJAN_NM.MaxLength = 0
        Me.txtJAN_NM.Name = "txtJAN_NM"
        Me.txtJAN_NM.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtJAN_NM.NnsDecimal = 0
        Me.txtJAN_NM.NnsDefault = "0"
        Me.txtJAN_NM.NnsErrValue = False
        Me.txtJAN_NM.NnsExitCheck = True
        Me.txtJAN_NM.NnsFormat = ""
        Me.txtJAN_NM.NnsMaxByte = CType(32767, Short)
        Me.txtJAN_NM.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtJAN_NM.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJAN_NM.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.通常
        Me.txtJAN_NM.NnsMsg = ""
        Me.txtJAN_NM.NnsNextFocus = True
        Me.txtJAN_NM.NnsOnlyChar = ""
        Me.txtJAN_NM.NnsSelAll = True
        Me.txtJAN_NM.Nnsﾏｲﾅｽ = False
        Me.txtJAN_NM.Size = New System.Drawing.Size(207, 20)
        Me.txtJAN_NM.TabIndex = 22
        Me.txtJAN_NM.Tag = "2"
        Me.txtJAN_NM.Text = "123456789A123456789B"
        '
        'lblOutTenpoCD
        '
        Me.lblOutTenpoCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOutTenpoCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOutTenpoCD.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOutTenpoCD.Location = New System.Drawing.Point(356, 9)
        Me.lblOutTenpoCD.Name = "lblOutTenpoCD"
        Me.lblOutTenpoCD.Size = New System.Drawing.Size(128, 22)
        Me.lblOutTenpoCD.TabIndex = 43
        Me.lblOutTenpoCD.Text = "ブランド名:"
        Me.lblOutTenpoCD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOutTenpoCD.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMessage.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMessage.Location = New System.Drawing.Point(30, 582)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(498, 24)
        Me.lblMessage.TabIndex = 82
        Me.lblMessage.Text = "操作ガイド"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.LightCoral
        Me.btnExit.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Location = New System.Drawing.Point(22, 628)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 30)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Tag = "1"
        Me.btnExit.Text = "戻る"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'lbl01
        '
        Me.lbl01.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl01.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl01.Location = New System.Drawing.Point(22, 612)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(78, 16)
        Me.lbl01.TabIndex = 81
        Me.lbl01.Text = "F1"
        '
        'btn発行
        '
        Me.btn発行.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn発行.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn発行.ForeColor = System.Drawing.Color.DarkGreen
        Me.btn発行.Location = New System.Drawing.Point(448, 628)
        Me.btn発行.Name = "btn発行"
        Me.btn発行.Size = New System.Drawing.Size(80, 30)
        Me.btn発行.TabIndex = 2
        Me.btn発行.Tag = "1"
        Me.btn発行.Text = "印刷"
        Me.btn発行.UseVisualStyleBackColor = False
        '
        'lblSelect
        '
        Me.lblSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lblSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSelect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelect.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelect.Location = New System.Drawing.Point(448, 612)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(78, 16)
        Me.lblSelect.TabIndex = 79
        Me.lblSelect.Text = "F12"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Blue
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(140, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(302, 34)
        Me.Label11.TabIndex = 83
        Me.Label11.Text = "手動入力 タグ発行"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt枚数
        '
        Me.txt枚数.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt枚数.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt枚数.Location = New System.Drawing.Point(462, 554)
        Me.txt枚数.MaxLength = 5
        Me.txt枚数.Name = "txt枚数"
        Me.txt枚数.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txt枚数.NnsDecimal = 0
        Me.txt枚数.NnsDefault = "0"
        Me.txt枚数.NnsErrValue = False
        Me.txt枚数.NnsExitCheck = True
        Me.txt枚数.NnsFormat = ""
        Me.txt枚数.NnsMaxByte = CType(32767, Short)
        Me.txt枚数.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt枚数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt枚数.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txt枚数.NnsMsg = "入力の値が正しくありません"
        Me.txt枚数.NnsNextFocus = True
        Me.txt枚数.NnsOnlyChar = ""
        Me.txt枚数.NnsSelAll = True
        Me.txt枚数.Nnsﾏｲﾅｽ = False
        Me.txt枚数.Size = New System.Drawing.Size(66, 23)
        Me.txt枚数.TabIndex = 2
        Me.txt枚数.Tag = "2"
        Me.txt枚数.Text = "12345"
        Me.txt枚数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(376, 554)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 22)
        Me.Label12.TabIndex = 85
        Me.Label12.Text = "発行枚数"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbnTest)
        Me.GroupBox1.Controls.Add(Me.rbnSyohn)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(40, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 52)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "操作モード"
        '
        'rbnTest
        '
        Me.rbnTest.AutoSize = True
        Me.rbnTest.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbnTest.Location = New System.Drawing.Point(224, 20)
        Me.rbnTest.Name = "rbnTest"
        Me.rbnTest.Size = New System.Drawing.Size(225, 19)
        Me.rbnTest.TabIndex = 1
        Me.rbnTest.TabStop = True
        Me.rbnTest.Text = "テスト（全項目 入力可能）"
        Me.rbnTest.UseVisualStyleBackColor = True
        '
        'rbnSyohn
        '
        Me.rbnSyohn.AutoSize = True
        Me.rbnSyohn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbnSyohn.Location = New System.Drawing.Point(24, 20)
        Me.rbnSyohn.Name = "rbnSyohn"
        Me.rbnSyohn.Size = New System.Drawing.Size(153, 19)
        Me.rbnSyohn.TabIndex = 0
        Me.rbnSyohn.TabStop = True
        Me.rbnSyohn.Text = "商品コードで検索"
        Me.rbnSyohn.UseVisualStyleBackColor = True
        '
        'btn消去
        '
        Me.btn消去.BackColor = System.Drawing.Color.LightPink
        Me.btn消去.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn消去.ForeColor = System.Drawing.Color.Black
        Me.btn消去.Location = New System.Drawing.Point(178, 628)
        Me.btn消去.Name = "btn消去"
        Me.btn消去.Size = New System.Drawing.Size(80, 30)
        Me.btn消去.TabIndex = 3
        Me.btn消去.Tag = "1"
        Me.btn消去.Text = "消去"
        Me.btn消去.UseVisualStyleBackColor = False
        '
        'lbl03
        '
        Me.lbl03.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lbl03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl03.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl03.Location = New System.Drawing.Point(178, 612)
        Me.lbl03.Name = "lbl03"
        Me.lbl03.Size = New System.Drawing.Size(78, 16)
        Me.lbl03.TabIndex = 89
        Me.lbl03.Text = "F3"
        '
        'cboTenpo
        '
        Me.cboTenpo.AutoCompleteCustomSource.AddRange(New String() {"01(仕入)", "02(返品)", "03(値引)", "04(現金仕入)", "05(現金返品)"})
        Me.cboTenpo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTenpo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboTenpo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboTenpo.FormattingEnabled = True
        Me.cboTenpo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboTenpo.Location = New System.Drawing.Point(220, 118)
        Me.cboTenpo.MaxDropDownItems = 10
        Me.cboTenpo.Name = "cboTenpo"
        Me.cboTenpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTenpo.Size = New System.Drawing.Size(20, 21)
        Me.cboTenpo.TabIndex = 93
        Me.cboTenpo.TabStop = False
        Me.cboTenpo.Tag = "1"
        '
        'txtTenpo
        '
        Me.txtTenpo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTenpo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtTenpo.Location = New System.Drawing.Point(148, 118)
        Me.txtTenpo.MaxLength = 5
        Me.txtTenpo.Name = "txtTenpo"
        Me.txtTenpo.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.通常
        Me.txtTenpo.NnsDecimal = 0
        Me.txtTenpo.NnsDefault = "0"
        Me.txtTenpo.NnsErrValue = False
        Me.txtTenpo.NnsExitCheck = True
        Me.txtTenpo.NnsFormat = ""
        Me.txtTenpo.NnsMaxByte = CType(32767, Short)
        Me.txtTenpo.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtTenpo.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTenpo.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値
        Me.txtTenpo.NnsMsg = "入力の値が正しくありません"
        Me.txtTenpo.NnsNextFocus = True
        Me.txtTenpo.NnsOnlyChar = ""
        Me.txtTenpo.NnsSelAll = True
        Me.txtTenpo.Nnsﾏｲﾅｽ = False
        Me.txtTenpo.Size = New System.Drawing.Size(72, 22)
        Me.txtTenpo.TabIndex = 0
        Me.txtTenpo.Tag = "4"
        Me.txtTenpo.Text = "12345"
        Me.txtTenpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTenpoNM
        '
        Me.lblTenpoNM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTenpoNM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTenpoNM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTenpoNM.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTenpoNM.Location = New System.Drawing.Point(240, 118)
        Me.lblTenpoNM.Name = "lblTenpoNM"
        Me.lblTenpoNM.Size = New System.Drawing.Size(184, 21)
        Me.lblTenpoNM.TabIndex = 91
        Me.lblTenpoNM.Text = "12345678901234567890"
        Me.lblTenpoNM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTenpoCD
        '
        Me.lblTenpoCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTenpoCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTenpoCD.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTenpoCD.Location = New System.Drawing.Point(36, 118)
        Me.lblTenpoCD.Name = "lblTenpoCD"
        Me.lblTenpoCD.Size = New System.Drawing.Size(112, 22)
        Me.lblTenpoCD.TabIndex = 90
        Me.lblTenpoCD.Text = "店舗ｺｰﾄﾞ*:"
        Me.lblTenpoCD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRegist
        '
        Me.btnRegist.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRegist.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRegist.ForeColor = System.Drawing.Color.Blue
        Me.btnRegist.Location = New System.Drawing.Point(326, 628)
        Me.btnRegist.Name = "btnRegist"
        Me.btnRegist.Size = New System.Drawing.Size(80, 30)
        Me.btnRegist.TabIndex = 94
        Me.btnRegist.Tag = "1"
        Me.btnRegist.Text = "登録"
        Me.btnRegist.UseVisualStyleBackColor = False
        '
        'lblFunc09
        '
        Me.lblFunc09.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.lblFunc09.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblFunc09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFunc09.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFunc09.Location = New System.Drawing.Point(326, 612)
        Me.lblFunc09.Name = "lblFunc09"
        Me.lblFunc09.Size = New System.Drawing.Size(78, 16)
        Me.lblFunc09.TabIndex = 95
        Me.lblFunc09.Text = "F9"
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Location = New System.Drawing.Point(232, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 22)
        Me.Label25.TabIndex = 57
        Me.Label25.Text = "商品名:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmManual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(557, 666)
        Me.Controls.Add(Me.btnRegist)
        Me.Controls.Add(Me.lblFunc09)
        Me.Controls.Add(Me.cboTenpo)
        Me.Controls.Add(Me.txtTenpo)
        Me.Controls.Add(Me.lblTenpoNM)
        Me.Controls.Add(Me.lblTenpoCD)
        Me.Controls.Add(Me.btn消去)
        Me.Controls.Add(Me.lbl03)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txt枚数)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lbl01)
        Me.Controls.Add(Me.btn発行)
        Me.Controls.Add(Me.lblSelect)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmManual"
        Me.Text = "frmManual"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtSIZENM As NnsTextBox.NnsTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCOLONM As NnsTextBox.NnsTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtJAN_NM As NnsTextBox.NnsTextBox
    Friend WithEvents lblOutTenpoCD As System.Windows.Forms.Label
    Friend WithEvents txtHINBAN As NnsTextBox.NnsTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtJAN As NnsTextBox.NnsTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtUKINS As NnsTextBox.NnsTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDate As NnsTextBox.NnsTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBUMON As NnsTextBox.NnsTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSIIRE As NnsTextBox.NnsTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBLANDNM As NnsTextBox.NnsTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtKISETU As NnsTextBox.NnsTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboITAK As System.Windows.Forms.ComboBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents btn発行 As System.Windows.Forms.Button
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt枚数 As NnsTextBox.NnsTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtUKIN As NnsTextBox.NnsTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbnSyohn As System.Windows.Forms.RadioButton
    Friend WithEvents rbnTest As System.Windows.Forms.RadioButton
    Friend WithEvents btn消去 As System.Windows.Forms.Button
    Friend WithEvents lbl03 As System.Windows.Forms.Label
    Friend WithEvents cboTenpo As System.Windows.Forms.ComboBox
    Friend WithEvents txtTenpo As NnsTextBox.NnsTextBox
    Friend WithEvents lblTenpoNM As System.Windows.Forms.Label
    Friend WithEvents lblTenpoCD As System.Windows.Forms.Label
    Friend WithEvents txtCOLONO As NnsTextBox.NnsTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCM1 As NnsTextBox.NnsTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtCM2 As NnsTextBox.NnsTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtTEIKA As NnsTextBox.NnsTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtNDATE As NnsTextBox.NnsTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSIZENO As NnsTextBox.NnsTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnRegist As System.Windows.Forms.Button
    Friend WithEvents lblFunc09 As System.Windows.Forms.Label
    Friend WithEvents txtDENP As NnsTextBox.NnsTextBox
    Friend WithEvents txtMAKER As NnsTextBox.NnsTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtDKINS As NnsTextBox.NnsTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtDKIN As NnsTextBox.NnsTextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtTANTO As NnsTextBox.NnsTextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
