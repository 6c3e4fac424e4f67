<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraFormVersion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraFormVersion))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlVersion = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.HyperLinkEditUrl = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.HyperLinkEditmail = New DevExpress.XtraEditors.HyperLinkEdit()
        CType(Me.HyperLinkEditUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEditmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(168, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(56, 18)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Version : "
        '
        'LabelControlVersion
        '
        Me.LabelControlVersion.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlVersion.Appearance.Options.UseFont = True
        Me.LabelControlVersion.Location = New System.Drawing.Point(230, 12)
        Me.LabelControlVersion.Name = "LabelControlVersion"
        Me.LabelControlVersion.Size = New System.Drawing.Size(30, 18)
        Me.LabelControlVersion.TabIndex = 2
        Me.LabelControlVersion.Text = "X.x.x"
        '
        'LabelControl4
        '
        Me.LabelControl4.AllowHtmlString = True
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(168, 36)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(258, 18)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "(C) 2015-2019 Telroro. All rights reserved."
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(133, 18)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Telroro IPO Manager"
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButtonClose.Location = New System.Drawing.Point(340, 111)
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButtonClose.TabIndex = 0
        Me.SimpleButtonClose.Text = "OK"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(18, 73)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(30, 18)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Url : "
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(12, 97)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(36, 18)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "Mail : "
        '
        'HyperLinkEditUrl
        '
        Me.HyperLinkEditUrl.EditValue = "www.sample-vendor.example"
        Me.HyperLinkEditUrl.Location = New System.Drawing.Point(54, 71)
        Me.HyperLinkEditUrl.Name = "HyperLinkEditUrl"
        Me.HyperLinkEditUrl.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEditUrl.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEditUrl.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HyperLinkEditUrl.Size = New System.Drawing.Size(131, 18)
        Me.HyperLinkEditUrl.TabIndex = 1
        '
        'HyperLinkEditmail
        '
        Me.HyperLinkEditmail.EditValue = "support@sample-vendor.example"
        Me.HyperLinkEditmail.Location = New System.Drawing.Point(54, 96)
        Me.HyperLinkEditmail.Name = "HyperLinkEditmail"
        Me.HyperLinkEditmail.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEditmail.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEditmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HyperLinkEditmail.Size = New System.Drawing.Size(170, 18)
        Me.HyperLinkEditmail.TabIndex = 2
        '
        'XtraFormVersion
        '
        Me.AcceptButton = Me.SimpleButtonClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButtonClose
        Me.ClientSize = New System.Drawing.Size(427, 146)
        Me.Controls.Add(Me.HyperLinkEditmail)
        Me.Controls.Add(Me.HyperLinkEditUrl)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControlVersion)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XtraFormVersion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Telroro IPO Manager のバージョン情報"
        CType(Me.HyperLinkEditUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEditmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HyperLinkEditUrl As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents HyperLinkEditmail As DevExpress.XtraEditors.HyperLinkEdit
End Class
