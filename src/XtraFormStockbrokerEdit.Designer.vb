<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraFormStockbrokerEdit
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraFormStockbrokerEdit))
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ListBoxControlStockbrokerList = New DevExpress.XtraEditors.ListBoxControl()
        Me.SimpleButtonDefaultSet = New DevExpress.XtraEditors.SimpleButton()
        Me.DataSetApp = New WelbeVio.DataSetApp()
        Me.DataTableStockbrokerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SimpleButtonEdit = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ListBoxControlStockbrokerList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableStockbrokerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButtonCancel.Appearance.Options.UseFont = True
        Me.SimpleButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(336, 272)
        Me.SimpleButtonCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.Size = New System.Drawing.Size(75, 30)
        Me.SimpleButtonCancel.TabIndex = 2
        Me.SimpleButtonCancel.Text = "閉じる"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(12, 13)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(121, 18)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "証券会社 - 抽選配分率"
        '
        'ListBoxControlStockbrokerList
        '
        Me.ListBoxControlStockbrokerList.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxControlStockbrokerList.Appearance.Options.UseFont = True
        Me.ListBoxControlStockbrokerList.Location = New System.Drawing.Point(12, 38)
        Me.ListBoxControlStockbrokerList.Name = "ListBoxControlStockbrokerList"
        Me.ListBoxControlStockbrokerList.Size = New System.Drawing.Size(399, 227)
        Me.ListBoxControlStockbrokerList.TabIndex = 0
        '
        'SimpleButtonDefaultSet
        '
        Me.SimpleButtonDefaultSet.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButtonDefaultSet.Appearance.Options.UseFont = True
        Me.SimpleButtonDefaultSet.Location = New System.Drawing.Point(12, 272)
        Me.SimpleButtonDefaultSet.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonDefaultSet.Name = "SimpleButtonDefaultSet"
        Me.SimpleButtonDefaultSet.Size = New System.Drawing.Size(121, 30)
        Me.SimpleButtonDefaultSet.TabIndex = 1
        Me.SimpleButtonDefaultSet.Text = "初期値に戻す"
        '
        'DataSetApp
        '
        Me.DataSetApp.DataSetName = "DataSetApp"
        Me.DataSetApp.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataTableStockbrokerBindingSource
        '
        Me.DataTableStockbrokerBindingSource.DataMember = "DataTableStockbroker"
        Me.DataTableStockbrokerBindingSource.DataSource = Me.DataSetApp
        '
        'SimpleButtonEdit
        '
        Me.SimpleButtonEdit.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButtonEdit.Appearance.Options.UseFont = True
        Me.SimpleButtonEdit.Location = New System.Drawing.Point(255, 272)
        Me.SimpleButtonEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonEdit.Name = "SimpleButtonEdit"
        Me.SimpleButtonEdit.Size = New System.Drawing.Size(75, 30)
        Me.SimpleButtonEdit.TabIndex = 2
        Me.SimpleButtonEdit.Text = "編集"
        '
        'XtraFormStockbrokerEdit
        '
        Me.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButtonCancel
        Me.ClientSize = New System.Drawing.Size(423, 315)
        Me.Controls.Add(Me.ListBoxControlStockbrokerList)
        Me.Controls.Add(Me.SimpleButtonDefaultSet)
        Me.Controls.Add(Me.SimpleButtonEdit)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XtraFormStockbrokerEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "抽選配分率設定"
        CType(Me.ListBoxControlStockbrokerList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableStockbrokerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataTableStockbrokerBindingSource As BindingSource
    Friend WithEvents DataSetApp As WelbeVio.DataSetApp
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListBoxControlStockbrokerList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents SimpleButtonDefaultSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonEdit As DevExpress.XtraEditors.SimpleButton
End Class
