<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraFormMain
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraFormMain))
        Me.SplitContainerControlMainList = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressPanelGetNetData = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.DataGridViewBBList = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStripMainList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemArchiveMainList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemBBEditMainList = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainerControlDetail = New DevExpress.XtraEditors.SplitContainerControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlMarketDateTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlPEDateTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlOPDateTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlBBDateTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlPPDateTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlPEDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlBBDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlMarketDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlOPDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlPPDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlForecastRank = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlMarketName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControlEntry = New DevExpress.XtraEditors.GroupControl()
        Me.FlowLayoutPanelEntry = New System.Windows.Forms.FlowLayoutPanel()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.OpenFileDialogDatabase = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialogDatabase = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemForderOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemAsFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemArchive = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemBBEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStockbroker = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemStockbrokerEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemArchiveList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemOnlineHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelControlOfferNumber = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlOANumber = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlPPPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlOfferPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlOpeningPrice = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlFcPriceRate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControlFcBreakingRate = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditBBComment = New DevExpress.XtraEditors.TextEdit()
        Me.HyperLinkEditStockName = New DevExpress.XtraEditors.HyperLinkEdit()
        CType(Me.SplitContainerControlMainList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControlMainList.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.DataGridViewBBList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripMainList.SuspendLayout()
        CType(Me.SplitContainerControlDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControlDetail.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControlEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlEntry.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.TextEditBBComment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEditStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControlMainList
        '
        Me.SplitContainerControlMainList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControlMainList.Horizontal = False
        Me.SplitContainerControlMainList.Location = New System.Drawing.Point(0, 28)
        Me.SplitContainerControlMainList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControlMainList.Name = "SplitContainerControlMainList"
        '
        'SplitContainerControlMainList.Panel1
        '
        Me.SplitContainerControlMainList.Panel1.Controls.Add(Me.GroupControl1)
        Me.SplitContainerControlMainList.Panel1.Text = "Panel1"
        '
        'SplitContainerControlMainList.Panel2
        '
        Me.SplitContainerControlMainList.Panel2.Controls.Add(Me.SplitContainerControlDetail)
        Me.SplitContainerControlMainList.Panel2.Text = "Panel2"
        Me.SplitContainerControlMainList.Size = New System.Drawing.Size(896, 665)
        Me.SplitContainerControlMainList.SplitterPosition = 177
        Me.SplitContainerControlMainList.TabIndex = 0
        Me.SplitContainerControlMainList.Text = "SplitContainerControl1"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.ProgressPanelGetNetData)
        Me.GroupControl1.Controls.Add(Me.DataGridViewBBList)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(896, 177)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "ＩＰＯスケジュール"
        '
        'ProgressPanelGetNetData
        '
        Me.ProgressPanelGetNetData.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanelGetNetData.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressPanelGetNetData.Appearance.Options.UseBackColor = True
        Me.ProgressPanelGetNetData.Appearance.Options.UseFont = True
        Me.ProgressPanelGetNetData.AppearanceCaption.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressPanelGetNetData.AppearanceCaption.Options.UseFont = True
        Me.ProgressPanelGetNetData.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ProgressPanelGetNetData.AppearanceDescription.Options.UseFont = True
        Me.ProgressPanelGetNetData.BarAnimationElementThickness = 2
        Me.ProgressPanelGetNetData.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ProgressPanelGetNetData.Caption = "ブックビルディングスケジュール取得中"
        Me.ProgressPanelGetNetData.Location = New System.Drawing.Point(5, 30)
        Me.ProgressPanelGetNetData.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ProgressPanelGetNetData.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProgressPanelGetNetData.Name = "ProgressPanelGetNetData"
        Me.ProgressPanelGetNetData.Size = New System.Drawing.Size(363, 44)
        Me.ProgressPanelGetNetData.TabIndex = 1
        Me.ProgressPanelGetNetData.Text = "ProgressPanel1"
        Me.ProgressPanelGetNetData.Visible = False
        '
        'DataGridViewBBList
        '
        Me.DataGridViewBBList.AllowUserToAddRows = False
        Me.DataGridViewBBList.AllowUserToDeleteRows = False
        Me.DataGridViewBBList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(131, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridViewBBList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewBBList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.DataGridViewBBList.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewBBList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewBBList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewBBList.ContextMenuStrip = Me.ContextMenuStripMainList
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(53, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewBBList.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewBBList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewBBList.EnableHeadersVisualStyles = False
        Me.DataGridViewBBList.Location = New System.Drawing.Point(2, 23)
        Me.DataGridViewBBList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridViewBBList.MultiSelect = False
        Me.DataGridViewBBList.Name = "DataGridViewBBList"
        Me.DataGridViewBBList.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewBBList.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewBBList.RowHeadersVisible = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DataGridViewBBList.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewBBList.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DataGridViewBBList.RowTemplate.Height = 21
        Me.DataGridViewBBList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewBBList.ShowCellToolTips = False
        Me.DataGridViewBBList.Size = New System.Drawing.Size(892, 152)
        Me.DataGridViewBBList.TabIndex = 0
        '
        'ContextMenuStripMainList
        '
        Me.ContextMenuStripMainList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemArchiveMainList, Me.ToolStripMenuItem6, Me.ToolStripMenuItemBBEditMainList})
        Me.ContextMenuStripMainList.Name = "ContextMenuStripMainList"
        Me.ContextMenuStripMainList.Size = New System.Drawing.Size(257, 54)
        '
        'ToolStripMenuItemArchiveMainList
        '
        Me.ToolStripMenuItemArchiveMainList.Name = "ToolStripMenuItemArchiveMainList"
        Me.ToolStripMenuItemArchiveMainList.Size = New System.Drawing.Size(256, 22)
        Me.ToolStripMenuItemArchiveMainList.Text = "アーカイブへ移動(&M)"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(253, 6)
        '
        'ToolStripMenuItemBBEditMainList
        '
        Me.ToolStripMenuItemBBEditMainList.Name = "ToolStripMenuItemBBEditMainList"
        Me.ToolStripMenuItemBBEditMainList.Size = New System.Drawing.Size(256, 22)
        Me.ToolStripMenuItemBBEditMainList.Text = "IPOスケジュールの手動登録(&I)..."
        '
        'SplitContainerControlDetail
        '
        Me.SplitContainerControlDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControlDetail.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControlDetail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControlDetail.Name = "SplitContainerControlDetail"
        '
        'SplitContainerControlDetail.Panel1
        '
        Me.SplitContainerControlDetail.Panel1.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControlDetail.Panel1.Text = "Panel1"
        '
        'SplitContainerControlDetail.Panel2
        '
        Me.SplitContainerControlDetail.Panel2.Controls.Add(Me.GroupControlEntry)
        Me.SplitContainerControlDetail.Panel2.Text = "Panel2"
        Me.SplitContainerControlDetail.Size = New System.Drawing.Size(896, 482)
        Me.SplitContainerControlDetail.SplitterPosition = 242
        Me.SplitContainerControlDetail.TabIndex = 0
        Me.SplitContainerControlDetail.Text = "SplitContainerControl2"
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.HyperLinkEditStockName)
        Me.GroupControl2.Controls.Add(Me.TextEditBBComment)
        Me.GroupControl2.Controls.Add(Me.LabelControlFcBreakingRate)
        Me.GroupControl2.Controls.Add(Me.LabelControlFcPriceRate)
        Me.GroupControl2.Controls.Add(Me.LabelControlOpeningPrice)
        Me.GroupControl2.Controls.Add(Me.LabelControlOfferPrice)
        Me.GroupControl2.Controls.Add(Me.LabelControlPPPrice)
        Me.GroupControl2.Controls.Add(Me.LabelControlOANumber)
        Me.GroupControl2.Controls.Add(Me.LabelControlOfferNumber)
        Me.GroupControl2.Controls.Add(Me.LabelControl23)
        Me.GroupControl2.Controls.Add(Me.LabelControl12)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.LabelControlMarketDateTitle)
        Me.GroupControl2.Controls.Add(Me.LabelControlPEDateTitle)
        Me.GroupControl2.Controls.Add(Me.LabelControlOPDateTitle)
        Me.GroupControl2.Controls.Add(Me.LabelControlBBDateTitle)
        Me.GroupControl2.Controls.Add(Me.LabelControlPPDateTitle)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControlPEDate)
        Me.GroupControl2.Controls.Add(Me.LabelControlBBDate)
        Me.GroupControl2.Controls.Add(Me.LabelControlMarketDate)
        Me.GroupControl2.Controls.Add(Me.LabelControlOPDate)
        Me.GroupControl2.Controls.Add(Me.LabelControlPPDate)
        Me.GroupControl2.Controls.Add(Me.LabelControlForecastRank)
        Me.GroupControl2.Controls.Add(Me.LabelControlMarketName)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(242, 482)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "基本情報"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(36, 448)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(48, 18)
        Me.LabelControl23.TabIndex = 4
        Me.LabelControl23.Text = "コメント"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(12, 414)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(72, 18)
        Me.LabelControl12.TabIndex = 4
        Me.LabelControl12.Text = "予想公募割率"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(36, 388)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(48, 18)
        Me.LabelControl10.TabIndex = 4
        Me.LabelControl10.Text = "予想初値"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(60, 362)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(24, 18)
        Me.LabelControl9.TabIndex = 4
        Me.LabelControl9.Text = "初値"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(36, 336)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(48, 18)
        Me.LabelControl7.TabIndex = 4
        Me.LabelControl7.Text = "公募価格"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(47, 269)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(37, 18)
        Me.LabelControl8.TabIndex = 3
        Me.LabelControl8.Text = "O.A.分"
        '
        'LabelControlMarketDateTitle
        '
        Me.LabelControlMarketDateTitle.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlMarketDateTitle.Appearance.Options.UseFont = True
        Me.LabelControlMarketDateTitle.Location = New System.Drawing.Point(24, 217)
        Me.LabelControlMarketDateTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlMarketDateTitle.Name = "LabelControlMarketDateTitle"
        Me.LabelControlMarketDateTitle.Size = New System.Drawing.Size(60, 18)
        Me.LabelControlMarketDateTitle.TabIndex = 3
        Me.LabelControlMarketDateTitle.Text = "上場予定日"
        '
        'LabelControlPEDateTitle
        '
        Me.LabelControlPEDateTitle.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlPEDateTitle.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControlPEDateTitle.Appearance.Options.UseFont = True
        Me.LabelControlPEDateTitle.Appearance.Options.UseForeColor = True
        Me.LabelControlPEDateTitle.Location = New System.Drawing.Point(12, 191)
        Me.LabelControlPEDateTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlPEDateTitle.Name = "LabelControlPEDateTitle"
        Me.LabelControlPEDateTitle.Size = New System.Drawing.Size(72, 18)
        Me.LabelControlPEDateTitle.TabIndex = 3
        Me.LabelControlPEDateTitle.Text = "購入申込期間"
        '
        'LabelControlOPDateTitle
        '
        Me.LabelControlOPDateTitle.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlOPDateTitle.Appearance.Options.UseFont = True
        Me.LabelControlOPDateTitle.Location = New System.Drawing.Point(12, 165)
        Me.LabelControlOPDateTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlOPDateTitle.Name = "LabelControlOPDateTitle"
        Me.LabelControlOPDateTitle.Size = New System.Drawing.Size(72, 18)
        Me.LabelControlOPDateTitle.TabIndex = 3
        Me.LabelControlOPDateTitle.Text = "公募価格決定"
        '
        'LabelControlBBDateTitle
        '
        Me.LabelControlBBDateTitle.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlBBDateTitle.Appearance.ForeColor = System.Drawing.Color.Moccasin
        Me.LabelControlBBDateTitle.Appearance.Options.UseFont = True
        Me.LabelControlBBDateTitle.Appearance.Options.UseForeColor = True
        Me.LabelControlBBDateTitle.Location = New System.Drawing.Point(36, 139)
        Me.LabelControlBBDateTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlBBDateTitle.Name = "LabelControlBBDateTitle"
        Me.LabelControlBBDateTitle.Size = New System.Drawing.Size(48, 18)
        Me.LabelControlBBDateTitle.TabIndex = 3
        Me.LabelControlBBDateTitle.Text = "ＢＢ期間"
        '
        'LabelControlPPDateTitle
        '
        Me.LabelControlPPDateTitle.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlPPDateTitle.Appearance.ForeColor = System.Drawing.Color.Silver
        Me.LabelControlPPDateTitle.Appearance.Options.UseFont = True
        Me.LabelControlPPDateTitle.Appearance.Options.UseForeColor = True
        Me.LabelControlPPDateTitle.Location = New System.Drawing.Point(12, 113)
        Me.LabelControlPPDateTitle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlPPDateTitle.Name = "LabelControlPPDateTitle"
        Me.LabelControlPPDateTitle.Size = New System.Drawing.Size(72, 18)
        Me.LabelControlPPDateTitle.TabIndex = 3
        Me.LabelControlPPDateTitle.Text = "仮条件決定日"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(24, 310)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(60, 18)
        Me.LabelControl6.TabIndex = 3
        Me.LabelControl6.Text = "仮条件価格"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 157)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(0, 14)
        Me.LabelControl5.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(24, 243)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(60, 18)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "公募株式数"
        '
        'LabelControlPEDate
        '
        Me.LabelControlPEDate.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlPEDate.Appearance.Options.UseFont = True
        Me.LabelControlPEDate.Location = New System.Drawing.Point(104, 191)
        Me.LabelControlPEDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlPEDate.Name = "LabelControlPEDate"
        Me.LabelControlPEDate.Size = New System.Drawing.Size(4, 18)
        Me.LabelControlPEDate.TabIndex = 0
        Me.LabelControlPEDate.Text = " "
        '
        'LabelControlBBDate
        '
        Me.LabelControlBBDate.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlBBDate.Appearance.Options.UseFont = True
        Me.LabelControlBBDate.Location = New System.Drawing.Point(104, 139)
        Me.LabelControlBBDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlBBDate.Name = "LabelControlBBDate"
        Me.LabelControlBBDate.Size = New System.Drawing.Size(4, 18)
        Me.LabelControlBBDate.TabIndex = 0
        Me.LabelControlBBDate.Text = " "
        '
        'LabelControlMarketDate
        '
        Me.LabelControlMarketDate.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlMarketDate.Appearance.Options.UseFont = True
        Me.LabelControlMarketDate.Location = New System.Drawing.Point(104, 217)
        Me.LabelControlMarketDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlMarketDate.Name = "LabelControlMarketDate"
        Me.LabelControlMarketDate.Size = New System.Drawing.Size(4, 18)
        Me.LabelControlMarketDate.TabIndex = 0
        Me.LabelControlMarketDate.Text = " "
        '
        'LabelControlOPDate
        '
        Me.LabelControlOPDate.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlOPDate.Appearance.Options.UseFont = True
        Me.LabelControlOPDate.Location = New System.Drawing.Point(104, 165)
        Me.LabelControlOPDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlOPDate.Name = "LabelControlOPDate"
        Me.LabelControlOPDate.Size = New System.Drawing.Size(4, 18)
        Me.LabelControlOPDate.TabIndex = 0
        Me.LabelControlOPDate.Text = " "
        '
        'LabelControlPPDate
        '
        Me.LabelControlPPDate.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlPPDate.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControlPPDate.Appearance.Options.UseFont = True
        Me.LabelControlPPDate.Appearance.Options.UseForeColor = True
        Me.LabelControlPPDate.Location = New System.Drawing.Point(104, 113)
        Me.LabelControlPPDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlPPDate.Name = "LabelControlPPDate"
        Me.LabelControlPPDate.Size = New System.Drawing.Size(4, 18)
        Me.LabelControlPPDate.TabIndex = 0
        Me.LabelControlPPDate.Text = " "
        '
        'LabelControlForecastRank
        '
        Me.LabelControlForecastRank.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlForecastRank.Appearance.ForeColor = System.Drawing.Color.MediumBlue
        Me.LabelControlForecastRank.Appearance.Options.UseFont = True
        Me.LabelControlForecastRank.Appearance.Options.UseForeColor = True
        Me.LabelControlForecastRank.Location = New System.Drawing.Point(56, 82)
        Me.LabelControlForecastRank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlForecastRank.Name = "LabelControlForecastRank"
        Me.LabelControlForecastRank.Size = New System.Drawing.Size(28, 18)
        Me.LabelControlForecastRank.TabIndex = 0
        Me.LabelControlForecastRank.Text = "A++"
        '
        'LabelControlMarketName
        '
        Me.LabelControlMarketName.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlMarketName.Appearance.Options.UseFont = True
        Me.LabelControlMarketName.Location = New System.Drawing.Point(56, 58)
        Me.LabelControlMarketName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlMarketName.Name = "LabelControlMarketName"
        Me.LabelControlMarketName.Size = New System.Drawing.Size(4, 18)
        Me.LabelControlMarketName.TabIndex = 0
        Me.LabelControlMarketName.Text = " "
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(12, 82)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(24, 18)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "予想"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 58)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(24, 18)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "市場"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 36)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 18)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "銘柄"
        '
        'GroupControlEntry
        '
        Me.GroupControlEntry.AppearanceCaption.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControlEntry.AppearanceCaption.Options.UseFont = True
        Me.GroupControlEntry.Controls.Add(Me.FlowLayoutPanelEntry)
        Me.GroupControlEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControlEntry.Location = New System.Drawing.Point(0, 0)
        Me.GroupControlEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControlEntry.Name = "GroupControlEntry"
        Me.GroupControlEntry.Size = New System.Drawing.Size(648, 482)
        Me.GroupControlEntry.TabIndex = 0
        Me.GroupControlEntry.Text = "ＢＢ状況"
        '
        'FlowLayoutPanelEntry
        '
        Me.FlowLayoutPanelEntry.AutoScroll = True
        Me.FlowLayoutPanelEntry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelEntry.Location = New System.Drawing.Point(2, 23)
        Me.FlowLayoutPanelEntry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FlowLayoutPanelEntry.Name = "FlowLayoutPanelEntry"
        Me.FlowLayoutPanelEntry.Size = New System.Drawing.Size(644, 457)
        Me.FlowLayoutPanelEntry.TabIndex = 0
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Black"
        '
        'OpenFileDialogDatabase
        '
        Me.OpenFileDialogDatabase.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルToolStripMenuItem, Me.編集ToolStripMenuItem, Me.設定ToolStripMenuItem, Me.表示ToolStripMenuItem, Me.ヘルプToolStripMenuItem, Me.ToolStripMenuItemInfo})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(6, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(896, 28)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルToolStripMenuItem
        '
        Me.ファイルToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemFileOpen, Me.ToolStripMenuItemForderOpen, Me.ToolStripMenuItem2, Me.ToolStripMenuItemAsFile, Me.ToolStripMenuItem1, Me.ToolStripMenuItemExit})
        Me.ファイルToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ファイルToolStripMenuItem.Name = "ファイルToolStripMenuItem"
        Me.ファイルToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        Me.ファイルToolStripMenuItem.Text = "ファイル(&F)"
        '
        'ToolStripMenuItemFileOpen
        '
        Me.ToolStripMenuItemFileOpen.Name = "ToolStripMenuItemFileOpen"
        Me.ToolStripMenuItemFileOpen.Size = New System.Drawing.Size(226, 22)
        Me.ToolStripMenuItemFileOpen.Text = "ファイルを開く(&O)..."
        '
        'ToolStripMenuItemForderOpen
        '
        Me.ToolStripMenuItemForderOpen.Name = "ToolStripMenuItemForderOpen"
        Me.ToolStripMenuItemForderOpen.Size = New System.Drawing.Size(226, 22)
        Me.ToolStripMenuItemForderOpen.Text = "保存場所を開く(&F)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(223, 6)
        '
        'ToolStripMenuItemAsFile
        '
        Me.ToolStripMenuItemAsFile.Name = "ToolStripMenuItemAsFile"
        Me.ToolStripMenuItemAsFile.Size = New System.Drawing.Size(226, 22)
        Me.ToolStripMenuItemAsFile.Text = "名前を付けて保存する(&A)..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(223, 6)
        '
        'ToolStripMenuItemExit
        '
        Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
        Me.ToolStripMenuItemExit.Size = New System.Drawing.Size(226, 22)
        Me.ToolStripMenuItemExit.Text = "終了(&X)"
        '
        '編集ToolStripMenuItem
        '
        Me.編集ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemRefresh, Me.ToolStripMenuItem3, Me.ToolStripMenuItemArchive, Me.ToolStripMenuItem4, Me.ToolStripMenuItemBBEdit})
        Me.編集ToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.編集ToolStripMenuItem.Name = "編集ToolStripMenuItem"
        Me.編集ToolStripMenuItem.Size = New System.Drawing.Size(61, 22)
        Me.編集ToolStripMenuItem.Text = "編集(&E)"
        '
        'ToolStripMenuItemRefresh
        '
        Me.ToolStripMenuItemRefresh.Name = "ToolStripMenuItemRefresh"
        Me.ToolStripMenuItemRefresh.Size = New System.Drawing.Size(256, 22)
        Me.ToolStripMenuItemRefresh.Text = "最新情報の取得(&R)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(253, 6)
        '
        'ToolStripMenuItemArchive
        '
        Me.ToolStripMenuItemArchive.Name = "ToolStripMenuItemArchive"
        Me.ToolStripMenuItemArchive.Size = New System.Drawing.Size(256, 22)
        Me.ToolStripMenuItemArchive.Text = "アーカイブへ移動(&M)"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(253, 6)
        '
        'ToolStripMenuItemBBEdit
        '
        Me.ToolStripMenuItemBBEdit.Name = "ToolStripMenuItemBBEdit"
        Me.ToolStripMenuItemBBEdit.Size = New System.Drawing.Size(256, 22)
        Me.ToolStripMenuItemBBEdit.Text = "IPOスケジュールの手動登録(&I)..."
        '
        '設定ToolStripMenuItem
        '
        Me.設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemStockbroker, Me.ToolStripMenuItemStockbrokerEdit, Me.ToolStripMenuItem7, Me.ToolStripMenuItemOption})
        Me.設定ToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(62, 22)
        Me.設定ToolStripMenuItem.Text = "設定(&S)"
        '
        'ToolStripMenuItemStockbroker
        '
        Me.ToolStripMenuItemStockbroker.Name = "ToolStripMenuItemStockbroker"
        Me.ToolStripMenuItemStockbroker.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItemStockbroker.Text = "証券口座の設定(&A)..."
        '
        'ToolStripMenuItemStockbrokerEdit
        '
        Me.ToolStripMenuItemStockbrokerEdit.Name = "ToolStripMenuItemStockbrokerEdit"
        Me.ToolStripMenuItemStockbrokerEdit.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItemStockbrokerEdit.Text = "証券会社の抽選割当率設定..."
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(229, 6)
        '
        'ToolStripMenuItemOption
        '
        Me.ToolStripMenuItemOption.Name = "ToolStripMenuItemOption"
        Me.ToolStripMenuItemOption.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItemOption.Text = "オプション(&O)..."
        '
        '表示ToolStripMenuItem
        '
        Me.表示ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemArchiveList})
        Me.表示ToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.表示ToolStripMenuItem.Name = "表示ToolStripMenuItem"
        Me.表示ToolStripMenuItem.Size = New System.Drawing.Size(62, 22)
        Me.表示ToolStripMenuItem.Text = "表示(&V)"
        '
        'ToolStripMenuItemArchiveList
        '
        Me.ToolStripMenuItemArchiveList.Name = "ToolStripMenuItemArchiveList"
        Me.ToolStripMenuItemArchiveList.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemArchiveList.Text = "アーカイブ一覧(&A)..."
        '
        'ヘルプToolStripMenuItem
        '
        Me.ヘルプToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.ヘルプToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemOnlineHelp, Me.ToolStripMenuItem5, Me.ToolStripMenuItemVersion})
        Me.ヘルプToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        Me.ヘルプToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.ヘルプToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'ToolStripMenuItemOnlineHelp
        '
        Me.ToolStripMenuItemOnlineHelp.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItemOnlineHelp.Name = "ToolStripMenuItemOnlineHelp"
        Me.ToolStripMenuItemOnlineHelp.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemOnlineHelp.Text = "オンラインヘルプ(&V)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(187, 6)
        '
        'ToolStripMenuItemVersion
        '
        Me.ToolStripMenuItemVersion.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItemVersion.Name = "ToolStripMenuItemVersion"
        Me.ToolStripMenuItemVersion.Size = New System.Drawing.Size(190, 22)
        Me.ToolStripMenuItemVersion.Text = "バージョン情報(&A)"
        '
        'ToolStripMenuItemInfo
        '
        Me.ToolStripMenuItemInfo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItemInfo.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Underline)
        Me.ToolStripMenuItemInfo.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItemInfo.Image = CType(resources.GetObject("ToolStripMenuItemInfo.Image"), System.Drawing.Image)
        Me.ToolStripMenuItemInfo.Name = "ToolStripMenuItemInfo"
        Me.ToolStripMenuItemInfo.Size = New System.Drawing.Size(240, 22)
        Me.ToolStripMenuItemInfo.Text = "新しいバージョンをリリースしました"
        Me.ToolStripMenuItemInfo.Visible = False
        '
        'LabelControlOfferNumber
        '
        Me.LabelControlOfferNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControlOfferNumber.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlOfferNumber.Appearance.Options.UseFont = True
        Me.LabelControlOfferNumber.Appearance.Options.UseTextOptions = True
        Me.LabelControlOfferNumber.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControlOfferNumber.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControlOfferNumber.Location = New System.Drawing.Point(90, 240)
        Me.LabelControlOfferNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlOfferNumber.Name = "LabelControlOfferNumber"
        Me.LabelControlOfferNumber.Size = New System.Drawing.Size(137, 23)
        Me.LabelControlOfferNumber.TabIndex = 8
        Me.LabelControlOfferNumber.Text = " "
        '
        'LabelControlOANumber
        '
        Me.LabelControlOANumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControlOANumber.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlOANumber.Appearance.Options.UseFont = True
        Me.LabelControlOANumber.Appearance.Options.UseTextOptions = True
        Me.LabelControlOANumber.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControlOANumber.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControlOANumber.Location = New System.Drawing.Point(90, 266)
        Me.LabelControlOANumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlOANumber.Name = "LabelControlOANumber"
        Me.LabelControlOANumber.Size = New System.Drawing.Size(137, 23)
        Me.LabelControlOANumber.TabIndex = 9
        Me.LabelControlOANumber.Text = " "
        '
        'LabelControlPPPrice
        '
        Me.LabelControlPPPrice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControlPPPrice.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlPPPrice.Appearance.Options.UseFont = True
        Me.LabelControlPPPrice.Appearance.Options.UseTextOptions = True
        Me.LabelControlPPPrice.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControlPPPrice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControlPPPrice.Location = New System.Drawing.Point(90, 307)
        Me.LabelControlPPPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlPPPrice.Name = "LabelControlPPPrice"
        Me.LabelControlPPPrice.Size = New System.Drawing.Size(137, 23)
        Me.LabelControlPPPrice.TabIndex = 10
        Me.LabelControlPPPrice.Text = " "
        '
        'LabelControlOfferPrice
        '
        Me.LabelControlOfferPrice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControlOfferPrice.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlOfferPrice.Appearance.Options.UseFont = True
        Me.LabelControlOfferPrice.Appearance.Options.UseTextOptions = True
        Me.LabelControlOfferPrice.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControlOfferPrice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControlOfferPrice.Location = New System.Drawing.Point(90, 333)
        Me.LabelControlOfferPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlOfferPrice.Name = "LabelControlOfferPrice"
        Me.LabelControlOfferPrice.Size = New System.Drawing.Size(137, 23)
        Me.LabelControlOfferPrice.TabIndex = 11
        Me.LabelControlOfferPrice.Text = " "
        '
        'LabelControlOpeningPrice
        '
        Me.LabelControlOpeningPrice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControlOpeningPrice.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlOpeningPrice.Appearance.Options.UseFont = True
        Me.LabelControlOpeningPrice.Appearance.Options.UseTextOptions = True
        Me.LabelControlOpeningPrice.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControlOpeningPrice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControlOpeningPrice.Location = New System.Drawing.Point(90, 359)
        Me.LabelControlOpeningPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlOpeningPrice.Name = "LabelControlOpeningPrice"
        Me.LabelControlOpeningPrice.Size = New System.Drawing.Size(137, 23)
        Me.LabelControlOpeningPrice.TabIndex = 12
        Me.LabelControlOpeningPrice.Text = " "
        '
        'LabelControlFcPriceRate
        '
        Me.LabelControlFcPriceRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControlFcPriceRate.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlFcPriceRate.Appearance.Options.UseFont = True
        Me.LabelControlFcPriceRate.Appearance.Options.UseTextOptions = True
        Me.LabelControlFcPriceRate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControlFcPriceRate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControlFcPriceRate.Location = New System.Drawing.Point(90, 385)
        Me.LabelControlFcPriceRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlFcPriceRate.Name = "LabelControlFcPriceRate"
        Me.LabelControlFcPriceRate.Size = New System.Drawing.Size(137, 23)
        Me.LabelControlFcPriceRate.TabIndex = 13
        '
        'LabelControlFcBreakingRate
        '
        Me.LabelControlFcBreakingRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControlFcBreakingRate.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControlFcBreakingRate.Appearance.Options.UseFont = True
        Me.LabelControlFcBreakingRate.Appearance.Options.UseTextOptions = True
        Me.LabelControlFcBreakingRate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControlFcBreakingRate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControlFcBreakingRate.Location = New System.Drawing.Point(90, 411)
        Me.LabelControlFcBreakingRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControlFcBreakingRate.Name = "LabelControlFcBreakingRate"
        Me.LabelControlFcBreakingRate.Size = New System.Drawing.Size(137, 23)
        Me.LabelControlFcBreakingRate.TabIndex = 14
        Me.LabelControlFcBreakingRate.Text = " "
        '
        'TextEditBBComment
        '
        Me.TextEditBBComment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEditBBComment.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextEditBBComment.Location = New System.Drawing.Point(90, 445)
        Me.TextEditBBComment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextEditBBComment.Name = "TextEditBBComment"
        Me.TextEditBBComment.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditBBComment.Properties.Appearance.Options.UseFont = True
        Me.TextEditBBComment.Properties.MaxLength = 300
        Me.TextEditBBComment.Size = New System.Drawing.Size(147, 24)
        Me.TextEditBBComment.TabIndex = 15
        '
        'HyperLinkEditStockName
        '
        Me.HyperLinkEditStockName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HyperLinkEditStockName.EditValue = ""
        Me.HyperLinkEditStockName.Location = New System.Drawing.Point(52, 31)
        Me.HyperLinkEditStockName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.HyperLinkEditStockName.Name = "HyperLinkEditStockName"
        Me.HyperLinkEditStockName.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEditStockName.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HyperLinkEditStockName.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.HyperLinkEditStockName.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEditStockName.Properties.Appearance.Options.UseFont = True
        Me.HyperLinkEditStockName.Properties.Appearance.Options.UseForeColor = True
        Me.HyperLinkEditStockName.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HyperLinkEditStockName.Size = New System.Drawing.Size(185, 22)
        Me.HyperLinkEditStockName.TabIndex = 16
        '
        'XtraFormMain
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(896, 693)
        Me.Controls.Add(Me.SplitContainerControlMainList)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "XtraFormMain"
        Me.Text = "Telroro IPO Manager"
        CType(Me.SplitContainerControlMainList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControlMainList.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.DataGridViewBBList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripMainList.ResumeLayout(False)
        CType(Me.SplitContainerControlDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControlDetail.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControlEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlEntry.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.TextEditBBComment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEditStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SplitContainerControlMainList As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SplitContainerControlDetail As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControlEntry As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents namexxx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents namexx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FlowLayoutPanelEntry As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ProgressPanelGetNetData As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents LabelControlMarketName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlMarketDateTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlPEDateTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlOPDateTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlBBDateTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlPPDateTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlPEDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlBBDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlMarketDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlOPDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlPPDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialogDatabase As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialogDatabase As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemForderOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAsFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStockbroker As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemArchive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 表示ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemArchiveList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemBBEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemOnlineHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataGridViewBBList As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStripMainList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemArchiveMainList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemBBEditMainList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStockbrokerEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlForecastRank As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditBBComment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControlFcBreakingRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlFcPriceRate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlOpeningPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlOfferPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlPPPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlOANumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlOfferNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HyperLinkEditStockName As DevExpress.XtraEditors.HyperLinkEdit

End Class
