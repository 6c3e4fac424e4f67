<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraFormAccountEdit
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
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditAccountName = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpEditStockbroker = New DevExpress.XtraEditors.LookUpEdit()
        Me.DataSetApp = New WelbeVio.DataSetApp()
        Me.DataTableStockbrokerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CheckEditShowFlag = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TextEditAccountName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditStockbroker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableStockbrokerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditShowFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(23, 45)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(48, 18)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "証券会社"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(23, 13)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 18)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "口座名称"
        '
        'TextEditAccountName
        '
        Me.TextEditAccountName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextEditAccountName.Location = New System.Drawing.Point(77, 10)
        Me.TextEditAccountName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditAccountName.Name = "TextEditAccountName"
        Me.TextEditAccountName.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEditAccountName.Properties.Appearance.Options.UseFont = True
        Me.TextEditAccountName.Properties.MaxLength = 100
        Me.TextEditAccountName.Size = New System.Drawing.Size(202, 24)
        Me.TextEditAccountName.TabIndex = 0
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButtonCancel.Appearance.Options.UseFont = True
        Me.SimpleButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(206, 98)
        Me.SimpleButtonCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.Size = New System.Drawing.Size(75, 30)
        Me.SimpleButtonCancel.TabIndex = 3
        Me.SimpleButtonCancel.Text = "キャンセル"
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButtonOK.Appearance.Options.UseFont = True
        Me.SimpleButtonOK.Location = New System.Drawing.Point(125, 98)
        Me.SimpleButtonOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.Size = New System.Drawing.Size(75, 30)
        Me.SimpleButtonOK.TabIndex = 2
        Me.SimpleButtonOK.Text = "OK"
        '
        'LookUpEditStockbroker
        '
        Me.LookUpEditStockbroker.Location = New System.Drawing.Point(77, 42)
        Me.LookUpEditStockbroker.Name = "LookUpEditStockbroker"
        Me.LookUpEditStockbroker.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LookUpEditStockbroker.Properties.Appearance.Options.UseFont = True
        Me.LookUpEditStockbroker.Properties.AppearanceDropDown.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LookUpEditStockbroker.Properties.AppearanceDropDown.Options.UseFont = True
        Me.LookUpEditStockbroker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditStockbroker.Size = New System.Drawing.Size(202, 24)
        Me.LookUpEditStockbroker.TabIndex = 1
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
        'CheckEditShowFlag
        '
        Me.CheckEditShowFlag.Location = New System.Drawing.Point(75, 72)
        Me.CheckEditShowFlag.Name = "CheckEditShowFlag"
        Me.CheckEditShowFlag.Properties.Caption = "非表示にする"
        Me.CheckEditShowFlag.Size = New System.Drawing.Size(125, 19)
        Me.CheckEditShowFlag.TabIndex = 9
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(47, 73)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(24, 18)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "表示"
        '
        'XtraFormAccountEdit
        '
        Me.AcceptButton = Me.SimpleButtonOK
        Me.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButtonCancel
        Me.ClientSize = New System.Drawing.Size(295, 143)
        Me.Controls.Add(Me.CheckEditShowFlag)
        Me.Controls.Add(Me.LookUpEditStockbroker)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TextEditAccountName)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XtraFormAccountEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "証券口座設定"
        CType(Me.TextEditAccountName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditStockbroker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableStockbrokerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditShowFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditAccountName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookUpEditStockbroker As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DataTableStockbrokerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSetApp As WelbeVio.DataSetApp
    Friend WithEvents CheckEditShowFlag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
End Class
