<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlAccount
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlAccount))
        Me.GroupControlEntryAccountBase = New DevExpress.XtraEditors.GroupControl()
        Me.SpinEditEntryNumber = New DevExpress.XtraEditors.SpinEdit()
        Me.TextEditComment = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControlAllotNumber = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlAllocation = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButtonStance = New DevExpress.XtraEditors.SimpleButton()
        Me.ContextMenuStripBBStatus = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemStance0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemStance10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStance20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStance30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStance40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStance45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStance50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStance53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStance57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStance60 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStance80 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStance90 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemStance99 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageListStance = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.GroupControlEntryAccountBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlEntryAccountBase.SuspendLayout()
        CType(Me.SpinEditEntryNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditComment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripBBStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControlEntryAccountBase
        '
        Me.GroupControlEntryAccountBase.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControlEntryAccountBase.Appearance.Options.UseFont = True
        Me.GroupControlEntryAccountBase.Controls.Add(Me.SpinEditEntryNumber)
        Me.GroupControlEntryAccountBase.Controls.Add(Me.TextEditComment)
        Me.GroupControlEntryAccountBase.Controls.Add(Me.LabelControlAllotNumber)
        Me.GroupControlEntryAccountBase.Controls.Add(Me.LabelControl11)
        Me.GroupControlEntryAccountBase.Controls.Add(Me.LabelControl12)
        Me.GroupControlEntryAccountBase.Controls.Add(Me.LabelControlAllocation)
        Me.GroupControlEntryAccountBase.Controls.Add(Me.SimpleButtonStance)
        Me.GroupControlEntryAccountBase.Location = New System.Drawing.Point(0, 0)
        Me.GroupControlEntryAccountBase.Name = "GroupControlEntryAccountBase"
        Me.GroupControlEntryAccountBase.Size = New System.Drawing.Size(126, 158)
        Me.GroupControlEntryAccountBase.TabIndex = 1
        Me.GroupControlEntryAccountBase.Text = "SMBC"
        '
        'SpinEditEntryNumber
        '
        Me.SpinEditEntryNumber.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditEntryNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SpinEditEntryNumber.Location = New System.Drawing.Point(47, 98)
        Me.SpinEditEntryNumber.Name = "SpinEditEntryNumber"
        Me.SpinEditEntryNumber.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.SpinEditEntryNumber.Properties.Appearance.Options.UseFont = True
        Me.SpinEditEntryNumber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditEntryNumber.Properties.DisplayFormat.FormatString = "#,###,###"
        Me.SpinEditEntryNumber.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditEntryNumber.Properties.Mask.EditMask = "#,###,###"
        Me.SpinEditEntryNumber.Properties.MaxLength = 9
        Me.SpinEditEntryNumber.Properties.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.SpinEditEntryNumber.Size = New System.Drawing.Size(74, 24)
        Me.SpinEditEntryNumber.TabIndex = 1
        '
        'TextEditComment
        '
        Me.TextEditComment.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextEditComment.Location = New System.Drawing.Point(47, 128)
        Me.TextEditComment.Name = "TextEditComment"
        Me.TextEditComment.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditComment.Properties.Appearance.Options.UseFont = True
        Me.TextEditComment.Properties.MaxLength = 30
        Me.TextEditComment.Size = New System.Drawing.Size(74, 24)
        Me.TextEditComment.TabIndex = 2
        '
        'LabelControlAllotNumber
        '
        Me.LabelControlAllotNumber.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControlAllotNumber.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControlAllotNumber.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControlAllotNumber.Location = New System.Drawing.Point(46, 74)
        Me.LabelControlAllotNumber.Name = "LabelControlAllotNumber"
        Me.LabelControlAllotNumber.Size = New System.Drawing.Size(74, 14)
        Me.LabelControlAllotNumber.TabIndex = 2
        Me.LabelControlAllotNumber.Text = "9,800"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl11.Location = New System.Drawing.Point(5, 131)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(24, 18)
        Me.LabelControl11.TabIndex = 2
        Me.LabelControl11.Text = "メモ"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl12.Location = New System.Drawing.Point(5, 101)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(36, 18)
        Me.LabelControl12.TabIndex = 2
        Me.LabelControl12.Text = "申込数"
        '
        'LabelControlAllocation
        '
        Me.LabelControlAllocation.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControlAllocation.Location = New System.Drawing.Point(5, 72)
        Me.LabelControlAllocation.Name = "LabelControlAllocation"
        Me.LabelControlAllocation.Size = New System.Drawing.Size(36, 18)
        Me.LabelControlAllocation.TabIndex = 2
        Me.LabelControlAllocation.Text = "割当数"
        '
        'SimpleButtonStance
        '
        Me.SimpleButtonStance.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.SimpleButtonStance.Appearance.Options.UseFont = True
        Me.SimpleButtonStance.ContextMenuStrip = Me.ContextMenuStripBBStatus
        Me.SimpleButtonStance.ImageList = Me.ImageListStance
        Me.SimpleButtonStance.Location = New System.Drawing.Point(5, 25)
        Me.SimpleButtonStance.Name = "SimpleButtonStance"
        Me.SimpleButtonStance.Size = New System.Drawing.Size(116, 41)
        Me.SimpleButtonStance.TabIndex = 0
        Me.SimpleButtonStance.Text = "BB期間中"
        '
        'ContextMenuStripBBStatus
        '
        Me.ContextMenuStripBBStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemStance0, Me.ToolStripMenuItem8, Me.ToolStripMenuItemStance10, Me.ToolStripMenuItemStance20, Me.ToolStripMenuItemStance30, Me.ToolStripMenuItemStance40, Me.ToolStripMenuItemStance45, Me.ToolStripMenuItemStance50, Me.ToolStripMenuItemStance53, Me.ToolStripMenuItemStance57, Me.ToolStripMenuItemStance60, Me.ToolStripMenuItemStance80, Me.ToolStripMenuItemStance90, Me.ToolStripMenuItem1, Me.ToolStripMenuItemStance99})
        Me.ContextMenuStripBBStatus.Name = "ContextMenuStripBBStatus"
        Me.ContextMenuStripBBStatus.Size = New System.Drawing.Size(161, 302)
        '
        'ToolStripMenuItemStance0
        '
        Me.ToolStripMenuItemStance0.Image = CType(resources.GetObject("ToolStripMenuItemStance0.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance0.Name = "ToolStripMenuItemStance0"
        Me.ToolStripMenuItemStance0.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance0.Text = "スタンス設定前"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripMenuItemStance10
        '
        Me.ToolStripMenuItemStance10.Image = CType(resources.GetObject("ToolStripMenuItemStance10.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance10.Name = "ToolStripMenuItemStance10"
        Me.ToolStripMenuItemStance10.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance10.Text = "申込済"
        '
        'ToolStripMenuItemStance20
        '
        Me.ToolStripMenuItemStance20.Image = CType(resources.GetObject("ToolStripMenuItemStance20.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance20.Name = "ToolStripMenuItemStance20"
        Me.ToolStripMenuItemStance20.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance20.Text = "落選"
        '
        'ToolStripMenuItemStance30
        '
        Me.ToolStripMenuItemStance30.Image = CType(resources.GetObject("ToolStripMenuItemStance30.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance30.Name = "ToolStripMenuItemStance30"
        Me.ToolStripMenuItemStance30.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance30.Text = "補欠"
        '
        'ToolStripMenuItemStance40
        '
        Me.ToolStripMenuItemStance40.Image = CType(resources.GetObject("ToolStripMenuItemStance40.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance40.Name = "ToolStripMenuItemStance40"
        Me.ToolStripMenuItemStance40.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance40.Text = "補欠申込済"
        '
        'ToolStripMenuItemStance45
        '
        Me.ToolStripMenuItemStance45.Image = CType(resources.GetObject("ToolStripMenuItemStance45.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance45.Name = "ToolStripMenuItemStance45"
        Me.ToolStripMenuItemStance45.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance45.Text = "補欠落選"
        '
        'ToolStripMenuItemStance50
        '
        Me.ToolStripMenuItemStance50.Image = CType(resources.GetObject("ToolStripMenuItemStance50.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance50.Name = "ToolStripMenuItemStance50"
        Me.ToolStripMenuItemStance50.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance50.Text = "当選"
        '
        'ToolStripMenuItemStance53
        '
        Me.ToolStripMenuItemStance53.Image = CType(resources.GetObject("ToolStripMenuItemStance53.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance53.Name = "ToolStripMenuItemStance53"
        Me.ToolStripMenuItemStance53.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance53.Text = "購入申請済"
        '
        'ToolStripMenuItemStance57
        '
        Me.ToolStripMenuItemStance57.Image = CType(resources.GetObject("ToolStripMenuItemStance57.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance57.Name = "ToolStripMenuItemStance57"
        Me.ToolStripMenuItemStance57.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance57.Text = "約定済"
        '
        'ToolStripMenuItemStance60
        '
        Me.ToolStripMenuItemStance60.Image = CType(resources.GetObject("ToolStripMenuItemStance60.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance60.Name = "ToolStripMenuItemStance60"
        Me.ToolStripMenuItemStance60.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance60.Text = "売却済"
        '
        'ToolStripMenuItemStance80
        '
        Me.ToolStripMenuItemStance80.Image = CType(resources.GetObject("ToolStripMenuItemStance80.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance80.Name = "ToolStripMenuItemStance80"
        Me.ToolStripMenuItemStance80.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance80.Text = "不参加"
        '
        'ToolStripMenuItemStance90
        '
        Me.ToolStripMenuItemStance90.Image = CType(resources.GetObject("ToolStripMenuItemStance90.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemStance90.Name = "ToolStripMenuItemStance90"
        Me.ToolStripMenuItemStance90.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance90.Text = "その他"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripMenuItemStance99
        '
        Me.ToolStripMenuItemStance99.Name = "ToolStripMenuItemStance99"
        Me.ToolStripMenuItemStance99.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItemStance99.Text = "未設定"
        '
        'ImageListStance
        '
        Me.ImageListStance.ImageStream = CType(resources.GetObject("ImageListStance.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListStance.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListStance.Images.SetKeyName(0, "stance00_0.png")
        Me.ImageListStance.Images.SetKeyName(1, "stance00_1.png")
        Me.ImageListStance.Images.SetKeyName(2, "stance00_2.png")
        Me.ImageListStance.Images.SetKeyName(3, "stance10.png")
        Me.ImageListStance.Images.SetKeyName(4, "stance20.png")
        Me.ImageListStance.Images.SetKeyName(5, "stance30.png")
        Me.ImageListStance.Images.SetKeyName(6, "stance40.png")
        Me.ImageListStance.Images.SetKeyName(7, "stance45.png")
        Me.ImageListStance.Images.SetKeyName(8, "stance50.png")
        Me.ImageListStance.Images.SetKeyName(9, "stance53.png")
        Me.ImageListStance.Images.SetKeyName(10, "stance57.png")
        Me.ImageListStance.Images.SetKeyName(11, "stance60.png")
        Me.ImageListStance.Images.SetKeyName(12, "stance80.png")
        Me.ImageListStance.Images.SetKeyName(13, "stance90.png")
        '
        'UserControlAccount
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GroupControlEntryAccountBase)
        Me.Name = "UserControlAccount"
        Me.Size = New System.Drawing.Size(126, 158)
        CType(Me.GroupControlEntryAccountBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlEntryAccountBase.ResumeLayout(False)
        Me.GroupControlEntryAccountBase.PerformLayout()
        CType(Me.SpinEditEntryNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditComment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripBBStatus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControlEntryAccountBase As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SpinEditEntryNumber As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TextEditComment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControlAllotNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlAllocation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonStance As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStripBBStatus As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemStance0 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItemStance10 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStance20 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStance30 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStance40 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStance50 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStance60 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStance80 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStance90 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItemStance99 As ToolStripMenuItem
    Friend WithEvents ImageListStance As ImageList
    Friend WithEvents ToolStripMenuItemStance45 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStance53 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStance57 As ToolStripMenuItem
End Class
