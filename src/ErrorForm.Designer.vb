<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ErrorForm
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
        Me.ErrorTextBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ErrorTextBox
        '
        Me.ErrorTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ErrorTextBox.Location = New System.Drawing.Point(0, 0)
        Me.ErrorTextBox.Multiline = True
        Me.ErrorTextBox.Name = "ErrorTextBox"
        Me.ErrorTextBox.ReadOnly = True
        Me.ErrorTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.ErrorTextBox.Size = New System.Drawing.Size(484, 261)
        Me.ErrorTextBox.TabIndex = 0
        '
        'ErrorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 261)
        Me.Controls.Add(Me.ErrorTextBox)
        Me.Name = "ErrorForm"
        Me.Text = "エラー"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ErrorTextBox As System.Windows.Forms.TextBox
End Class
