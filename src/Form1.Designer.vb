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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.データフォルダを開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.追加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.終了EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ツールTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.パスワード設定PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.プラグインPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.プラグインの追加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.バージョン情報AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.作者サイトSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.ContentRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ThisMonthMemoRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.タイトルDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内容DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.備考DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.カテゴリDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.進行状況DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CSVDataTableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CSVDataSet = New ToDoo0.CSVDataSet()
        Me.MonthMemoAddButton = New System.Windows.Forms.Button()
        Me.DelButton = New System.Windows.Forms.Button()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSVDataTableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CSVDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.ツールTToolStripMenuItem, Me.プラグインPToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(691, 26)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.データフォルダを開くOToolStripMenuItem, Me.ToolStripSeparator2, Me.追加AToolStripMenuItem, Me.削除DToolStripMenuItem, Me.ToolStripSeparator1, Me.終了EToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'データフォルダを開くOToolStripMenuItem
        '
        Me.データフォルダを開くOToolStripMenuItem.Name = "データフォルダを開くOToolStripMenuItem"
        Me.データフォルダを開くOToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.データフォルダを開くOToolStripMenuItem.Text = "データフォルダを開く(&O)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(212, 6)
        '
        '追加AToolStripMenuItem
        '
        Me.追加AToolStripMenuItem.Name = "追加AToolStripMenuItem"
        Me.追加AToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.追加AToolStripMenuItem.Text = "追加(&A)"
        '
        '削除DToolStripMenuItem
        '
        Me.削除DToolStripMenuItem.Name = "削除DToolStripMenuItem"
        Me.削除DToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.削除DToolStripMenuItem.Text = "削除(&D)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(212, 6)
        '
        '終了EToolStripMenuItem
        '
        Me.終了EToolStripMenuItem.Name = "終了EToolStripMenuItem"
        Me.終了EToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.終了EToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.終了EToolStripMenuItem.Text = "終了(&E)"
        '
        'ツールTToolStripMenuItem
        '
        Me.ツールTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.パスワード設定PToolStripMenuItem})
        Me.ツールTToolStripMenuItem.Name = "ツールTToolStripMenuItem"
        Me.ツールTToolStripMenuItem.Size = New System.Drawing.Size(74, 22)
        Me.ツールTToolStripMenuItem.Text = "ツール(&T)"
        '
        'パスワード設定PToolStripMenuItem
        '
        Me.パスワード設定PToolStripMenuItem.Name = "パスワード設定PToolStripMenuItem"
        Me.パスワード設定PToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.パスワード設定PToolStripMenuItem.Text = "パスワード設定(&P)"
        '
        'プラグインPToolStripMenuItem
        '
        Me.プラグインPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.プラグインの追加AToolStripMenuItem, Me.ToolStripSeparator3})
        Me.プラグインPToolStripMenuItem.Name = "プラグインPToolStripMenuItem"
        Me.プラグインPToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.プラグインPToolStripMenuItem.Text = "プラグイン(&P)"
        '
        'プラグインの追加AToolStripMenuItem
        '
        Me.プラグインの追加AToolStripMenuItem.Name = "プラグインの追加AToolStripMenuItem"
        Me.プラグインの追加AToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.プラグインの追加AToolStripMenuItem.Text = "プラグインの追加(&A)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(187, 6)
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョン情報AToolStripMenuItem, Me.ToolStripSeparator4, Me.作者サイトSToolStripMenuItem})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'バージョン情報AToolStripMenuItem
        '
        Me.バージョン情報AToolStripMenuItem.Name = "バージョン情報AToolStripMenuItem"
        Me.バージョン情報AToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.バージョン情報AToolStripMenuItem.Text = "バージョン情報(&A)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(187, 6)
        '
        '作者サイトSToolStripMenuItem
        '
        Me.作者サイトSToolStripMenuItem.Name = "作者サイトSToolStripMenuItem"
        Me.作者サイトSToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.作者サイトSToolStripMenuItem.Text = "作者サイト(&S)"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 26)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.MonthMemoAddButton)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DelButton)
        Me.SplitContainer1.Panel2.Controls.Add(Me.AddButton)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MonthCalendar1)
        Me.SplitContainer1.Size = New System.Drawing.Size(691, 272)
        Me.SplitContainer1.SplitterDistance = 471
        Me.SplitContainer1.TabIndex = 7
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 186)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.ContentRichTextBox)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.ThisMonthMemoRichTextBox)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Size = New System.Drawing.Size(471, 86)
        Me.SplitContainer2.SplitterDistance = 243
        Me.SplitContainer2.TabIndex = 3
        '
        'ContentRichTextBox
        '
        Me.ContentRichTextBox.BackColor = System.Drawing.Color.SkyBlue
        Me.ContentRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentRichTextBox.Location = New System.Drawing.Point(0, 12)
        Me.ContentRichTextBox.Name = "ContentRichTextBox"
        Me.ContentRichTextBox.ReadOnly = True
        Me.ContentRichTextBox.Size = New System.Drawing.Size(243, 74)
        Me.ContentRichTextBox.TabIndex = 2
        Me.ContentRichTextBox.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "内容"
        '
        'ThisMonthMemoRichTextBox
        '
        Me.ThisMonthMemoRichTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ThisMonthMemoRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ThisMonthMemoRichTextBox.Location = New System.Drawing.Point(0, 12)
        Me.ThisMonthMemoRichTextBox.Name = "ThisMonthMemoRichTextBox"
        Me.ThisMonthMemoRichTextBox.ReadOnly = True
        Me.ThisMonthMemoRichTextBox.Size = New System.Drawing.Size(224, 74)
        Me.ThisMonthMemoRichTextBox.TabIndex = 1
        Me.ThisMonthMemoRichTextBox.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "今月のメモ"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.LightGreen
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.タイトルDataGridViewTextBoxColumn, Me.内容DataGridViewTextBoxColumn, Me.備考DataGridViewTextBoxColumn, Me.カテゴリDataGridViewTextBoxColumn, Me.進行状況DataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.CSVDataTableBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(471, 186)
        Me.DataGridView1.TabIndex = 0
        '
        'タイトルDataGridViewTextBoxColumn
        '
        Me.タイトルDataGridViewTextBoxColumn.DataPropertyName = "タイトル"
        Me.タイトルDataGridViewTextBoxColumn.HeaderText = "タイトル"
        Me.タイトルDataGridViewTextBoxColumn.Name = "タイトルDataGridViewTextBoxColumn"
        Me.タイトルDataGridViewTextBoxColumn.ReadOnly = True
        '
        '内容DataGridViewTextBoxColumn
        '
        Me.内容DataGridViewTextBoxColumn.DataPropertyName = "内容"
        Me.内容DataGridViewTextBoxColumn.HeaderText = "内容"
        Me.内容DataGridViewTextBoxColumn.Name = "内容DataGridViewTextBoxColumn"
        Me.内容DataGridViewTextBoxColumn.ReadOnly = True
        '
        '備考DataGridViewTextBoxColumn
        '
        Me.備考DataGridViewTextBoxColumn.DataPropertyName = "備考"
        Me.備考DataGridViewTextBoxColumn.HeaderText = "備考"
        Me.備考DataGridViewTextBoxColumn.Name = "備考DataGridViewTextBoxColumn"
        Me.備考DataGridViewTextBoxColumn.ReadOnly = True
        '
        'カテゴリDataGridViewTextBoxColumn
        '
        Me.カテゴリDataGridViewTextBoxColumn.DataPropertyName = "カテゴリ"
        Me.カテゴリDataGridViewTextBoxColumn.HeaderText = "カテゴリ"
        Me.カテゴリDataGridViewTextBoxColumn.Name = "カテゴリDataGridViewTextBoxColumn"
        Me.カテゴリDataGridViewTextBoxColumn.ReadOnly = True
        '
        '進行状況DataGridViewTextBoxColumn
        '
        Me.進行状況DataGridViewTextBoxColumn.DataPropertyName = "進行状況"
        Me.進行状況DataGridViewTextBoxColumn.HeaderText = "進行状況"
        Me.進行状況DataGridViewTextBoxColumn.Name = "進行状況DataGridViewTextBoxColumn"
        Me.進行状況DataGridViewTextBoxColumn.ReadOnly = True
        '
        'CSVDataTableBindingSource
        '
        Me.CSVDataTableBindingSource.DataMember = "CSVDataTable"
        Me.CSVDataTableBindingSource.DataSource = Me.CSVDataSet
        '
        'CSVDataSet
        '
        Me.CSVDataSet.DataSetName = "CSVDataSet"
        Me.CSVDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MonthMemoAddButton
        '
        Me.MonthMemoAddButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.MonthMemoAddButton.Location = New System.Drawing.Point(0, 235)
        Me.MonthMemoAddButton.Name = "MonthMemoAddButton"
        Me.MonthMemoAddButton.Size = New System.Drawing.Size(216, 23)
        Me.MonthMemoAddButton.TabIndex = 3
        Me.MonthMemoAddButton.Text = "今月のメモ"
        Me.MonthMemoAddButton.UseVisualStyleBackColor = True
        '
        'DelButton
        '
        Me.DelButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.DelButton.Location = New System.Drawing.Point(0, 212)
        Me.DelButton.Name = "DelButton"
        Me.DelButton.Size = New System.Drawing.Size(216, 23)
        Me.DelButton.TabIndex = 2
        Me.DelButton.Text = "削除"
        Me.DelButton.UseVisualStyleBackColor = True
        '
        'AddButton
        '
        Me.AddButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.AddButton.Location = New System.Drawing.Point(0, 189)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(216, 23)
        Me.AddButton.TabIndex = 1
        Me.AddButton.Text = "追加"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MonthCalendar1.Location = New System.Drawing.Point(0, 0)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 0
        Me.MonthCalendar1.TitleBackColor = System.Drawing.Color.Yellow
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(691, 298)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "ToDoo0 366"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSVDataTableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CSVDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSVDataSet As ToDoo0.CSVDataSet
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents DelButton As System.Windows.Forms.Button
    Friend WithEvents 追加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 終了EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents データフォルダを開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ツールTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents パスワード設定PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ThisMonthMemoRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents MonthMemoAddButton As System.Windows.Forms.Button
    Friend WithEvents プラグインPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents プラグインの追加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents タイトルDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 備考DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents カテゴリDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 進行状況DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CSVDataTableBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 作者サイトSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
