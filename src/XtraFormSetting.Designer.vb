<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class XtraFormSetting
    Inherits DevExpress.XtraEditors.XtraForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraFormSetting))
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.RadioGroupAutoNetDataGet = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.RadioGroupAssignmentnumber = New DevExpress.XtraEditors.RadioGroup()
        Me.DataSetApp = New WelbeVio.DataSetApp()
        Me.DataTableStockbrokerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.RadioGroupAutoNetDataGet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.RadioGroupAssignmentnumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableStockbrokerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButtonCancel.Appearance.Options.UseFont = True
        Me.SimpleButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(336, 225)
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
        Me.SimpleButtonOK.Location = New System.Drawing.Point(255, 225)
        Me.SimpleButtonOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.Size = New System.Drawing.Size(75, 30)
        Me.SimpleButtonOK.TabIndex = 2
        Me.SimpleButtonOK.Text = "OK"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.RadioGroupAutoNetDataGet)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(399, 100)
        Me.GroupControl1.TabIndex = 4
        Me.GroupControl1.Text = "ブックビルディングスケジュール取得"
        '
        'RadioGroupAutoNetDataGet
        '
        Me.RadioGroupAutoNetDataGet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroupAutoNetDataGet.EditValue = "0"
        Me.RadioGroupAutoNetDataGet.Location = New System.Drawing.Point(2, 26)
        Me.RadioGroupAutoNetDataGet.Name = "RadioGroupAutoNetDataGet"
        Me.RadioGroupAutoNetDataGet.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupAutoNetDataGet.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupAutoNetDataGet.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupAutoNetDataGet.Properties.Appearance.Options.UseFont = True
        Me.RadioGroupAutoNetDataGet.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupAutoNetDataGet.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("0", "起動時に自動取得する"), New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "手動で取得する")})
        Me.RadioGroupAutoNetDataGet.Size = New System.Drawing.Size(395, 72)
        Me.RadioGroupAutoNetDataGet.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.RadioGroupAssignmentnumber)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 118)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(399, 100)
        Me.GroupControl2.TabIndex = 5
        Me.GroupControl2.Text = "割当数の表示"
        '
        'RadioGroupAssignmentnumber
        '
        Me.RadioGroupAssignmentnumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroupAssignmentnumber.EditValue = "0"
        Me.RadioGroupAssignmentnumber.Location = New System.Drawing.Point(2, 26)
        Me.RadioGroupAssignmentnumber.Name = "RadioGroupAssignmentnumber"
        Me.RadioGroupAssignmentnumber.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupAssignmentnumber.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroupAssignmentnumber.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupAssignmentnumber.Properties.Appearance.Options.UseFont = True
        Me.RadioGroupAssignmentnumber.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupAssignmentnumber.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("0", "抽選配分数を表示する [単位:枚]"), New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "割当株数を表示する　 [単位:株]")})
        Me.RadioGroupAssignmentnumber.Size = New System.Drawing.Size(395, 72)
        Me.RadioGroupAssignmentnumber.TabIndex = 1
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
        'XtraFormSetting
        '
        Me.AcceptButton = Me.SimpleButtonOK
        Me.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButtonCancel
        Me.ClientSize = New System.Drawing.Size(423, 268)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XtraFormSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "オプション"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.RadioGroupAutoNetDataGet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.RadioGroupAssignmentnumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableStockbrokerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataTableStockbrokerBindingSource As Windows.Forms.BindingSource
    Friend WithEvents DataSetApp As DataSetApp
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RadioGroupAutoNetDataGet As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RadioGroupAssignmentnumber As DevExpress.XtraEditors.RadioGroup
End Class
