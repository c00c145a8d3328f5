<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Haiten = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Seito = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Kaitou = New System.Windows.Forms.DataGridViewImageColumn
        Me.Maru = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bubunten = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tokuten = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Haiten, Me.Seito, Me.Kaitou, Me.Maru, Me.Bubunten, Me.Tokuten})
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 60
        Me.DataGridView1.Size = New System.Drawing.Size(784, 561)
        Me.DataGridView1.TabIndex = 0
        '
        'Haiten
        '
        Me.Haiten.HeaderText = "配点"
        Me.Haiten.Name = "Haiten"
        Me.Haiten.Width = 50
        '
        'Seito
        '
        Me.Seito.HeaderText = "生徒"
        Me.Seito.Name = "Seito"
        '
        'Kaitou
        '
        Me.Kaitou.HeaderText = "解答"
        Me.Kaitou.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Kaitou.Name = "Kaitou"
        Me.Kaitou.Width = 400
        '
        'Maru
        '
        Me.Maru.HeaderText = "○×"
        Me.Maru.Name = "Maru"
        Me.Maru.Width = 50
        '
        'Bubunten
        '
        Me.Bubunten.HeaderText = "部分点"
        Me.Bubunten.Name = "Bubunten"
        Me.Bubunten.Width = 60
        '
        'Tokuten
        '
        Me.Tokuten.HeaderText = "得点"
        Me.Tokuten.Name = "Tokuten"
        Me.Tokuten.Width = 50
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.DataGridView1)
        Me.Location = New System.Drawing.Point(320, 0)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ToraSaiten"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Haiten As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Seito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kaitou As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Maru As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Bubunten As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tokuten As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
