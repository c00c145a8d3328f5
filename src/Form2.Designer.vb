<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.btnBefore = New System.Windows.Forms.Button
        Me.txtQnum = New System.Windows.Forms.TextBox
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnSaitenEnd = New System.Windows.Forms.Button
        Me.btnAllOk = New System.Windows.Forms.Button
        Me.AllBad = New System.Windows.Forms.Button
        Me.btnSaveToExcel = New System.Windows.Forms.Button
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnBefore)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtQnum)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnNext)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(268, 33)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnBefore
        '
        Me.btnBefore.Location = New System.Drawing.Point(3, 3)
        Me.btnBefore.Name = "btnBefore"
        Me.btnBefore.Size = New System.Drawing.Size(75, 23)
        Me.btnBefore.TabIndex = 0
        Me.btnBefore.Text = "<<"
        Me.btnBefore.UseVisualStyleBackColor = True
        '
        'txtQnum
        '
        Me.txtQnum.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtQnum.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtQnum.Location = New System.Drawing.Point(84, 3)
        Me.txtQnum.Name = "txtQnum"
        Me.txtQnum.Size = New System.Drawing.Size(100, 22)
        Me.txtQnum.TabIndex = 1
        Me.txtQnum.Text = "1"
        Me.txtQnum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(190, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = ">>"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnSaitenEnd
        '
        Me.btnSaitenEnd.Location = New System.Drawing.Point(140, 72)
        Me.btnSaitenEnd.Name = "btnSaitenEnd"
        Me.btnSaitenEnd.Size = New System.Drawing.Size(125, 22)
        Me.btnSaitenEnd.TabIndex = 1
        Me.btnSaitenEnd.Text = "採点終了"
        Me.btnSaitenEnd.UseVisualStyleBackColor = True
        '
        'btnAllOk
        '
        Me.btnAllOk.Location = New System.Drawing.Point(2, 40)
        Me.btnAllOk.Name = "btnAllOk"
        Me.btnAllOk.Size = New System.Drawing.Size(132, 25)
        Me.btnAllOk.TabIndex = 2
        Me.btnAllOk.Text = "全員〇　(*^-^*)"
        Me.btnAllOk.UseVisualStyleBackColor = True
        '
        'AllBad
        '
        Me.AllBad.Location = New System.Drawing.Point(134, 40)
        Me.AllBad.Name = "AllBad"
        Me.AllBad.Size = New System.Drawing.Size(134, 25)
        Me.AllBad.TabIndex = 3
        Me.AllBad.Text = "全員×(>_<)"
        Me.AllBad.UseVisualStyleBackColor = True
        '
        'btnSaveToExcel
        '
        Me.btnSaveToExcel.Location = New System.Drawing.Point(3, 71)
        Me.btnSaveToExcel.Name = "btnSaveToExcel"
        Me.btnSaveToExcel.Size = New System.Drawing.Size(131, 23)
        Me.btnSaveToExcel.TabIndex = 4
        Me.btnSaveToExcel.Text = "採点を保存"
        Me.btnSaveToExcel.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(268, 93)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSaveToExcel)
        Me.Controls.Add(Me.AllBad)
        Me.Controls.Add(Me.btnAllOk)
        Me.Controls.Add(Me.btnSaitenEnd)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "目視採点"
        Me.TopMost = True
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnBefore As System.Windows.Forms.Button
    Friend WithEvents txtQnum As System.Windows.Forms.TextBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnSaitenEnd As System.Windows.Forms.Button
    Friend WithEvents btnAllOk As System.Windows.Forms.Button
    Friend WithEvents AllBad As System.Windows.Forms.Button
    Friend WithEvents btnSaveToExcel As System.Windows.Forms.Button
End Class
