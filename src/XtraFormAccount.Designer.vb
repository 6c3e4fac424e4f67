<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraFormAccount
    Inherits DevExpress.XtraEditors.XtraForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraFormAccount))
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.ListBoxControlAccount = New DevExpress.XtraEditors.ListBoxControl()
        Me.SimpleButtonAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonDel = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonUp = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonDown = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ListBoxControlAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Black"
        '
        'ListBoxControlAccount
        '
        Me.ListBoxControlAccount.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ListBoxControlAccount.Appearance.Options.UseFont = True
        Me.ListBoxControlAccount.Location = New System.Drawing.Point(12, 15)
        Me.ListBoxControlAccount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ListBoxControlAccount.Name = "ListBoxControlAccount"
        Me.ListBoxControlAccount.Size = New System.Drawing.Size(352, 266)
        Me.ListBoxControlAccount.TabIndex = 0
        '
        'SimpleButtonAdd
        '
        Me.SimpleButtonAdd.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.SimpleButtonAdd.Appearance.Options.UseFont = True
        Me.SimpleButtonAdd.Image = CType(resources.GetObject("SimpleButtonAdd.Image"), System.Drawing.Image)
        Me.SimpleButtonAdd.Location = New System.Drawing.Point(169, 289)
        Me.SimpleButtonAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonAdd.Name = "SimpleButtonAdd"
        Me.SimpleButtonAdd.Size = New System.Drawing.Size(61, 30)
        Me.SimpleButtonAdd.TabIndex = 1
        Me.SimpleButtonAdd.Text = "追加"
        '
        'SimpleButtonEdit
        '
        Me.SimpleButtonEdit.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.SimpleButtonEdit.Appearance.Options.UseFont = True
        Me.SimpleButtonEdit.Image = CType(resources.GetObject("SimpleButtonEdit.Image"), System.Drawing.Image)
        Me.SimpleButtonEdit.Location = New System.Drawing.Point(236, 289)
        Me.SimpleButtonEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonEdit.Name = "SimpleButtonEdit"
        Me.SimpleButtonEdit.Size = New System.Drawing.Size(61, 30)
        Me.SimpleButtonEdit.TabIndex = 2
        Me.SimpleButtonEdit.Text = "編集"
        '
        'SimpleButtonDel
        '
        Me.SimpleButtonDel.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.SimpleButtonDel.Appearance.Options.UseFont = True
        Me.SimpleButtonDel.Image = CType(resources.GetObject("SimpleButtonDel.Image"), System.Drawing.Image)
        Me.SimpleButtonDel.Location = New System.Drawing.Point(303, 289)
        Me.SimpleButtonDel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonDel.Name = "SimpleButtonDel"
        Me.SimpleButtonDel.Size = New System.Drawing.Size(61, 30)
        Me.SimpleButtonDel.TabIndex = 3
        Me.SimpleButtonDel.Text = "削除"
        '
        'SimpleButtonUp
        '
        Me.SimpleButtonUp.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.SimpleButtonUp.Appearance.Options.UseFont = True
        Me.SimpleButtonUp.Image = CType(resources.GetObject("SimpleButtonUp.Image"), System.Drawing.Image)
        Me.SimpleButtonUp.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButtonUp.Location = New System.Drawing.Point(12, 289)
        Me.SimpleButtonUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonUp.Name = "SimpleButtonUp"
        Me.SimpleButtonUp.Size = New System.Drawing.Size(28, 30)
        Me.SimpleButtonUp.TabIndex = 4
        '
        'SimpleButtonDown
        '
        Me.SimpleButtonDown.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.SimpleButtonDown.Appearance.Options.UseFont = True
        Me.SimpleButtonDown.Image = CType(resources.GetObject("SimpleButtonDown.Image"), System.Drawing.Image)
        Me.SimpleButtonDown.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButtonDown.Location = New System.Drawing.Point(46, 289)
        Me.SimpleButtonDown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButtonDown.Name = "SimpleButtonDown"
        Me.SimpleButtonDown.Size = New System.Drawing.Size(28, 30)
        Me.SimpleButtonDown.TabIndex = 5
        '
        'XtraFormAccount
        '
        Me.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 330)
        Me.Controls.Add(Me.SimpleButtonAdd)
        Me.Controls.Add(Me.SimpleButtonEdit)
        Me.Controls.Add(Me.SimpleButtonDel)
        Me.Controls.Add(Me.SimpleButtonUp)
        Me.Controls.Add(Me.SimpleButtonDown)
        Me.Controls.Add(Me.ListBoxControlAccount)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XtraFormAccount"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "証券口座設定"
        CType(Me.ListBoxControlAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents namexxx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents namexx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ListBoxControlAccount As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents SimpleButtonDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonAdd As DevExpress.XtraEditors.SimpleButton
End Class
