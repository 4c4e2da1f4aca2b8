<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WriteForm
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
        Me.TitleTextBox = New System.Windows.Forms.TextBox()
        Me.TextTextBox = New System.Windows.Forms.TextBox()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.BikouTextBox = New System.Windows.Forms.TextBox()
        Me.CategoryTextBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TitleTextBox
        '
        Me.TitleTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleTextBox.Location = New System.Drawing.Point(0, 0)
        Me.TitleTextBox.Name = "TitleTextBox"
        Me.TitleTextBox.Size = New System.Drawing.Size(611, 19)
        Me.TitleTextBox.TabIndex = 0
        Me.TitleTextBox.Text = "タイトル"
        '
        'TextTextBox
        '
        Me.TextTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.TextTextBox.Location = New System.Drawing.Point(0, 19)
        Me.TextTextBox.Multiline = True
        Me.TextTextBox.Name = "TextTextBox"
        Me.TextTextBox.Size = New System.Drawing.Size(611, 173)
        Me.TextTextBox.TabIndex = 1
        Me.TextTextBox.Text = "内容"
        '
        'OKButton
        '
        Me.OKButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OKButton.Location = New System.Drawing.Point(0, 273)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(611, 23)
        Me.OKButton.TabIndex = 2
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'BikouTextBox
        '
        Me.BikouTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.BikouTextBox.Location = New System.Drawing.Point(0, 192)
        Me.BikouTextBox.Name = "BikouTextBox"
        Me.BikouTextBox.Size = New System.Drawing.Size(611, 19)
        Me.BikouTextBox.TabIndex = 3
        Me.BikouTextBox.Text = "備考"
        '
        'CategoryTextBox
        '
        Me.CategoryTextBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.CategoryTextBox.Location = New System.Drawing.Point(0, 211)
        Me.CategoryTextBox.Name = "CategoryTextBox"
        Me.CategoryTextBox.Size = New System.Drawing.Size(611, 19)
        Me.CategoryTextBox.TabIndex = 4
        Me.CategoryTextBox.Text = "カテゴリ"
        '
        'WriteForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 296)
        Me.Controls.Add(Me.CategoryTextBox)
        Me.Controls.Add(Me.BikouTextBox)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.TextTextBox)
        Me.Controls.Add(Me.TitleTextBox)
        Me.Name = "WriteForm"
        Me.Text = "書き込み"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TitleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents BikouTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CategoryTextBox As System.Windows.Forms.TextBox
End Class
