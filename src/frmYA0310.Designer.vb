<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYA0310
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
        Me.lblLayout = New System.Windows.Forms.Label
        Me.cboLayout = New System.Windows.Forms.ComboBox
        Me.lblPrinter = New System.Windows.Forms.Label
        Me.cboPrinter = New System.Windows.Forms.ComboBox
        Me.chkOutCut = New System.Windows.Forms.CheckBox
        Me.chkCut = New System.Windows.Forms.CheckBox
        Me.btnManual = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.dgvTag = New System.Windows.Forms.DataGridView
        Me.MLmeControl1 = New AxMLMECONTROLLib.AxMLmeControl
        CType(Me.dgvTag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblLayout
        '
        Me.lblLayout.Location = New System.Drawing.Point(12, 15)
        Me.lblLayout.Name = "lblLayout"
        Me.lblLayout.Size = New System.Drawing.Size(70, 20)
        Me.lblLayout.Text = "レイアウト:"
        Me.lblLayout.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboLayout
        '
        Me.cboLayout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLayout.Location = New System.Drawing.Point(88, 15)
        Me.cboLayout.Name = "cboLayout"
        Me.cboLayout.Size = New System.Drawing.Size(180, 20)
        Me.cboLayout.TabIndex = 0
        '
        'lblPrinter
        '
        Me.lblPrinter.Location = New System.Drawing.Point(280, 15)
        Me.lblPrinter.Name = "lblPrinter"
        Me.lblPrinter.Size = New System.Drawing.Size(70, 20)
        Me.lblPrinter.Text = "プリンター:"
        Me.lblPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPrinter
        '
        Me.cboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrinter.Location = New System.Drawing.Point(356, 15)
        Me.cboPrinter.Name = "cboPrinter"
        Me.cboPrinter.Size = New System.Drawing.Size(180, 20)
        Me.cboPrinter.TabIndex = 1
        '
        'chkOutCut
        '
        Me.chkOutCut.Location = New System.Drawing.Point(88, 45)
        Me.chkOutCut.Name = "chkOutCut"
        Me.chkOutCut.Size = New System.Drawing.Size(150, 20)
        Me.chkOutCut.TabIndex = 2
        Me.chkOutCut.Text = "クリアランスカット"
        '
        'chkCut
        '
        Me.chkCut.Location = New System.Drawing.Point(244, 45)
        Me.chkCut.Name = "chkCut"
        Me.chkCut.Size = New System.Drawing.Size(150, 20)
        Me.chkCut.TabIndex = 3
        Me.chkCut.Text = "マルチカット"
        '
        'btnManual
        '
        Me.btnManual.Location = New System.Drawing.Point(560, 12)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.Size = New System.Drawing.Size(100, 26)
        Me.btnManual.TabIndex = 4
        Me.btnManual.Text = "手動発行"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(560, 42)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 26)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "DR300 印刷"
        '
        'dgvTag
        '
        Me.dgvTag.AllowUserToAddRows = False
        Me.dgvTag.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvTag.Location = New System.Drawing.Point(12, 76)
        Me.dgvTag.Name = "dgvTag"
        Me.dgvTag.Size = New System.Drawing.Size(760, 380)
        Me.dgvTag.TabIndex = 6
        '
        'MLmeControl1
        '
        Me.MLmeControl1.Location = New System.Drawing.Point(740, 12)
        Me.MLmeControl1.Name = "MLmeControl1"
        Me.MLmeControl1.Size = New System.Drawing.Size(32, 32)
        Me.MLmeControl1.Visible = False
        '
        'frmYA0310
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 468)
        Me.Controls.Add(Me.MLmeControl1)
        Me.Controls.Add(Me.dgvTag)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnManual)
        Me.Controls.Add(Me.chkCut)
        Me.Controls.Add(Me.chkOutCut)
        Me.Controls.Add(Me.cboPrinter)
        Me.Controls.Add(Me.lblPrinter)
        Me.Controls.Add(Me.cboLayout)
        Me.Controls.Add(Me.lblLayout)
        Me.Name = "frmYA0310"
        Me.Text = "タグ発行"
        CType(Me.dgvTag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblLayout As System.Windows.Forms.Label
    Friend WithEvents cboLayout As System.Windows.Forms.ComboBox
    Friend WithEvents lblPrinter As System.Windows.Forms.Label
    Friend WithEvents cboPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents chkOutCut As System.Windows.Forms.CheckBox
    Friend WithEvents chkCut As System.Windows.Forms.CheckBox
    Friend WithEvents btnManual As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents dgvTag As System.Windows.Forms.DataGridView
    Friend WithEvents MLmeControl1 As AxMLMECONTROLLib.AxMLmeControl
End Class
