<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartedSettings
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
        Me.LineLabel = New System.Windows.Forms.Label()
        Me.Obutton = New System.Windows.Forms.Button()
        Me.Cbutton = New System.Windows.Forms.Button()
        Me.MydocSaveRadioButton = New System.Windows.Forms.RadioButton()
        Me.MySelectedRadioButton = New System.Windows.Forms.RadioButton()
        Me.SelectedSaveFolderTextBox = New System.Windows.Forms.TextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckDialogHideRadioButton = New System.Windows.Forms.RadioButton()
        Me.CheckDialogShowRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LineLabel
        '
        Me.LineLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LineLabel.Location = New System.Drawing.Point(1, 248)
        Me.LineLabel.Name = "LineLabel"
        Me.LineLabel.Size = New System.Drawing.Size(536, 2)
        Me.LineLabel.TabIndex = 0
        Me.LineLabel.Text = "                   "
        '
        'Obutton
        '
        Me.Obutton.Location = New System.Drawing.Point(438, 253)
        Me.Obutton.Name = "Obutton"
        Me.Obutton.Size = New System.Drawing.Size(99, 32)
        Me.Obutton.TabIndex = 1
        Me.Obutton.Text = "OK"
        Me.Obutton.UseVisualStyleBackColor = True
        '
        'Cbutton
        '
        Me.Cbutton.Location = New System.Drawing.Point(333, 253)
        Me.Cbutton.Name = "Cbutton"
        Me.Cbutton.Size = New System.Drawing.Size(99, 32)
        Me.Cbutton.TabIndex = 2
        Me.Cbutton.Text = "Cancel"
        Me.Cbutton.UseVisualStyleBackColor = True
        '
        'MydocSaveRadioButton
        '
        Me.MydocSaveRadioButton.AutoSize = True
        Me.MydocSaveRadioButton.Checked = True
        Me.MydocSaveRadioButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.MydocSaveRadioButton.Location = New System.Drawing.Point(3, 15)
        Me.MydocSaveRadioButton.Name = "MydocSaveRadioButton"
        Me.MydocSaveRadioButton.Size = New System.Drawing.Size(530, 16)
        Me.MydocSaveRadioButton.TabIndex = 4
        Me.MydocSaveRadioButton.TabStop = True
        Me.MydocSaveRadioButton.Text = "マイドキュメントフォルダに保存(推奨)"
        Me.MydocSaveRadioButton.UseVisualStyleBackColor = True
        '
        'MySelectedRadioButton
        '
        Me.MySelectedRadioButton.AutoSize = True
        Me.MySelectedRadioButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.MySelectedRadioButton.Location = New System.Drawing.Point(3, 31)
        Me.MySelectedRadioButton.Name = "MySelectedRadioButton"
        Me.MySelectedRadioButton.Size = New System.Drawing.Size(530, 16)
        Me.MySelectedRadioButton.TabIndex = 5
        Me.MySelectedRadioButton.Text = "指定のフォルダ(USB等に持ち運ぶときに推奨)"
        Me.MySelectedRadioButton.UseVisualStyleBackColor = True
        '
        'SelectedSaveFolderTextBox
        '
        Me.SelectedSaveFolderTextBox.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SelectedSaveFolderTextBox.Location = New System.Drawing.Point(3, 52)
        Me.SelectedSaveFolderTextBox.Name = "SelectedSaveFolderTextBox"
        Me.SelectedSaveFolderTextBox.ReadOnly = True
        Me.SelectedSaveFolderTextBox.Size = New System.Drawing.Size(530, 19)
        Me.SelectedSaveFolderTextBox.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MySelectedRadioButton)
        Me.GroupBox1.Controls.Add(Me.SelectedSaveFolderTextBox)
        Me.GroupBox1.Controls.Add(Me.MydocSaveRadioButton)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(536, 74)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "保存先フォルダ"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckDialogHideRadioButton)
        Me.GroupBox2.Controls.Add(Me.CheckDialogShowRadioButton)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 74)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 54)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "確認ダイアログ"
        '
        'CheckDialogHideRadioButton
        '
        Me.CheckDialogHideRadioButton.AutoSize = True
        Me.CheckDialogHideRadioButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckDialogHideRadioButton.Location = New System.Drawing.Point(3, 31)
        Me.CheckDialogHideRadioButton.Name = "CheckDialogHideRadioButton"
        Me.CheckDialogHideRadioButton.Size = New System.Drawing.Size(530, 16)
        Me.CheckDialogHideRadioButton.TabIndex = 1
        Me.CheckDialogHideRadioButton.Text = "表示しない"
        Me.CheckDialogHideRadioButton.UseVisualStyleBackColor = True
        '
        'CheckDialogShowRadioButton
        '
        Me.CheckDialogShowRadioButton.AutoSize = True
        Me.CheckDialogShowRadioButton.Checked = True
        Me.CheckDialogShowRadioButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckDialogShowRadioButton.Location = New System.Drawing.Point(3, 15)
        Me.CheckDialogShowRadioButton.Name = "CheckDialogShowRadioButton"
        Me.CheckDialogShowRadioButton.Size = New System.Drawing.Size(530, 16)
        Me.CheckDialogShowRadioButton.TabIndex = 0
        Me.CheckDialogShowRadioButton.TabStop = True
        Me.CheckDialogShowRadioButton.Text = "表示する(推奨)"
        Me.CheckDialogShowRadioButton.UseVisualStyleBackColor = True
        '
        'StartedSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 285)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Cbutton)
        Me.Controls.Add(Me.Obutton)
        Me.Controls.Add(Me.LineLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "StartedSettings"
        Me.Text = "初期設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LineLabel As System.Windows.Forms.Label
    Friend WithEvents Obutton As System.Windows.Forms.Button
    Friend WithEvents Cbutton As System.Windows.Forms.Button
    Friend WithEvents MydocSaveRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MySelectedRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SelectedSaveFolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckDialogHideRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CheckDialogShowRadioButton As System.Windows.Forms.RadioButton
End Class
