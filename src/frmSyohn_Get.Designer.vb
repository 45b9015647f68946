<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSyohn_Get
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
        Me.dgvSyohn = New System.Windows.Forms.DataGridView
        CType(Me.dgvSyohn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvSyohn
        '
        Me.dgvSyohn.AllowUserToAddRows = False
        Me.dgvSyohn.AllowUserToDeleteRows = False
        Me.dgvSyohn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSyohn.MultiSelect = False
        Me.dgvSyohn.Name = "dgvSyohn"
        Me.dgvSyohn.ReadOnly = True
        Me.dgvSyohn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSyohn.TabIndex = 0
        '
        'frmSyohn_Get
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 400)
        Me.Controls.Add(Me.dgvSyohn)
        Me.KeyPreview = True
        Me.Name = "frmSyohn_Get"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " 商品一覧"
        CType(Me.dgvSyohn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvSyohn As System.Windows.Forms.DataGridView
End Class
