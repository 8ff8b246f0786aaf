<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.MoneyDataSet1 = New MyHousekeepingBook.MoneyDataSet()
        Me.CategoryDataSet1 = New MyHousekeepingBook.CategoryDataSet()
        Me.SummaryDataSet1 = New MyHousekeepingBook.SummaryDataSet()
        Me.MoneyDataGridView = New System.Windows.Forms.DataGridView()
        Me.SumDataGridView = New System.Windows.Forms.DataGridView()
        Me.AddButton = New System.Windows.Forms.Button()
        Me.ChangeButton = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.SumButton = New System.Windows.Forms.Button()
        CType(Me.MoneyDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MoneyDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MoneyDataSet1
        '
        Me.MoneyDataSet1.DataSetName = "MoneyDataSet"
        Me.MoneyDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CategoryDataSet1
        '
        Me.CategoryDataSet1.DataSetName = "CategoryDataSet"
        Me.CategoryDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SummaryDataSet1
        '
        Me.SummaryDataSet1.DataSetName = "SummaryDataSet"
        Me.SummaryDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MoneyDataGridView
        '
        Me.MoneyDataGridView.AllowUserToAddRows = False
        Me.MoneyDataGridView.AllowUserToDeleteRows = False
        Me.MoneyDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MoneyDataGridView.DataMember = "MoneyDataTable"
        Me.MoneyDataGridView.DataSource = Me.MoneyDataSet1
        Me.MoneyDataGridView.Location = New System.Drawing.Point(12, 12)
        Me.MoneyDataGridView.MultiSelect = False
        Me.MoneyDataGridView.Name = "MoneyDataGridView"
        Me.MoneyDataGridView.ReadOnly = True
        Me.MoneyDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MoneyDataGridView.Size = New System.Drawing.Size(580, 260)
        Me.MoneyDataGridView.TabIndex = 0
        '
        'SumDataGridView
        '
        Me.SumDataGridView.AllowUserToAddRows = False
        Me.SumDataGridView.AllowUserToDeleteRows = False
        Me.SumDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SumDataGridView.DataMember = "SumDataTable"
        Me.SumDataGridView.DataSource = Me.SummaryDataSet1
        Me.SumDataGridView.Location = New System.Drawing.Point(12, 284)
        Me.SumDataGridView.Name = "SumDataGridView"
        Me.SumDataGridView.ReadOnly = True
        Me.SumDataGridView.Size = New System.Drawing.Size(580, 165)
        Me.SumDataGridView.TabIndex = 5
        '
        'AddButton
        '
        Me.AddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddButton.Location = New System.Drawing.Point(604, 12)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(75, 23)
        Me.AddButton.TabIndex = 1
        Me.AddButton.Text = "追加"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'ChangeButton
        '
        Me.ChangeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChangeButton.Location = New System.Drawing.Point(604, 41)
        Me.ChangeButton.Name = "ChangeButton"
        Me.ChangeButton.Size = New System.Drawing.Size(75, 23)
        Me.ChangeButton.TabIndex = 2
        Me.ChangeButton.Text = "変更"
        Me.ChangeButton.UseVisualStyleBackColor = True
        '
        'DeleteButton
        '
        Me.DeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteButton.Location = New System.Drawing.Point(604, 70)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(75, 23)
        Me.DeleteButton.TabIndex = 3
        Me.DeleteButton.Text = "削除"
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'SumButton
        '
        Me.SumButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SumButton.Location = New System.Drawing.Point(604, 284)
        Me.SumButton.Name = "SumButton"
        Me.SumButton.Size = New System.Drawing.Size(75, 23)
        Me.SumButton.TabIndex = 4
        Me.SumButton.Text = "集計"
        Me.SumButton.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(691, 461)
        Me.Controls.Add(Me.MoneyDataGridView)
        Me.Controls.Add(Me.AddButton)
        Me.Controls.Add(Me.ChangeButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.SumButton)
        Me.Controls.Add(Me.SumDataGridView)
        Me.Name = "MainForm"
        Me.Text = "家計簿"
        CType(Me.MoneyDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MoneyDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MoneyDataSet1 As MyHousekeepingBook.MoneyDataSet
    Friend WithEvents CategoryDataSet1 As MyHousekeepingBook.CategoryDataSet
    Friend WithEvents SummaryDataSet1 As MyHousekeepingBook.SummaryDataSet
    Friend WithEvents MoneyDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents SumDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents ChangeButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents SumButton As System.Windows.Forms.Button
End Class
