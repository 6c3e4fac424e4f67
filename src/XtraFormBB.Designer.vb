<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraFormBB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraFormBB))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditStockName = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditURL = New DevExpress.XtraEditors.TextEdit()
        Me.ComboBoxEditMarketName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.DateEditPPDate = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditBBFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditBBToDate = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditOPDate = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditPEFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditPEToDate = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditMarketDate = New DevExpress.XtraEditors.DateEdit()
        Me.TextEditSaleNumber = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditOverAllotmentNumber = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditPPFromPrice = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditPPToPrice = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditOfferPrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonOk = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditOfferNumber = New DevExpress.XtraEditors.TextEdit()
        Me.CheckedListBoxControlStockbroker = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.TextEditComment = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditUnit = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.TextEditStockName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditMarketName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditPPDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditPPDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditBBFromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditBBFromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditBBToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditBBToDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditOPDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditOPDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditPEFromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditPEFromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditPEToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditPEToDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditMarketDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditMarketDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditSaleNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditOverAllotmentNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditPPFromPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditPPToPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditOfferPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditOfferNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedListBoxControlStockbroker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditComment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(87, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 18)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "銘柄"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(87, 42)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(24, 18)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "市場"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(87, 68)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(24, 18)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "URL"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(39, 96)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(72, 18)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "仮条件決定日"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(73, 123)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(40, 18)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "BB期間"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(39, 149)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(72, 18)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "公募価格決定"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(39, 175)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(72, 18)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Text = "購入申込期間"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(51, 201)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(60, 18)
        Me.LabelControl8.TabIndex = 0
        Me.LabelControl8.Text = "上場予定日"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(17, 227)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(94, 18)
        Me.LabelControl9.TabIndex = 0
        Me.LabelControl9.Text = "公募株式数(公募)"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(17, 253)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(94, 18)
        Me.LabelControl10.TabIndex = 0
        Me.LabelControl10.Text = "公募株式数(売出)"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(74, 279)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(37, 18)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Text = "O.A.分"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(51, 305)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(60, 18)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Text = "仮条件価格"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(63, 331)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(48, 18)
        Me.LabelControl13.TabIndex = 0
        Me.LabelControl13.Text = "公募価格"
        '
        'TextEditStockName
        '
        Me.TextEditStockName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextEditStockName.Location = New System.Drawing.Point(117, 13)
        Me.TextEditStockName.Name = "TextEditStockName"
        Me.TextEditStockName.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditStockName.Properties.Appearance.Options.UseFont = True
        Me.TextEditStockName.Properties.MaxLength = 100
        Me.TextEditStockName.Size = New System.Drawing.Size(245, 24)
        Me.TextEditStockName.TabIndex = 0
        '
        'TextEditURL
        '
        Me.TextEditURL.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEditURL.Location = New System.Drawing.Point(117, 65)
        Me.TextEditURL.Name = "TextEditURL"
        Me.TextEditURL.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditURL.Properties.Appearance.Options.UseFont = True
        Me.TextEditURL.Properties.MaxLength = 300
        Me.TextEditURL.Size = New System.Drawing.Size(245, 24)
        Me.TextEditURL.TabIndex = 2
        '
        'ComboBoxEditMarketName
        '
        Me.ComboBoxEditMarketName.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBoxEditMarketName.Location = New System.Drawing.Point(117, 39)
        Me.ComboBoxEditMarketName.Name = "ComboBoxEditMarketName"
        Me.ComboBoxEditMarketName.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ComboBoxEditMarketName.Properties.Appearance.Options.UseFont = True
        Me.ComboBoxEditMarketName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditMarketName.Properties.Items.AddRange(New Object() {"東証１", "東証２", "東証未", "東証Ｍ", "東証Ｒ", "東証イ", "ＪＱＳ", "札証", "札証ア", "名証１", "名証２", "名証セ", "福証", "福証Ｑ", "その他"})
        Me.ComboBoxEditMarketName.Size = New System.Drawing.Size(100, 24)
        Me.ComboBoxEditMarketName.TabIndex = 1
        '
        'DateEditPPDate
        '
        Me.DateEditPPDate.EditValue = Nothing
        Me.DateEditPPDate.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DateEditPPDate.Location = New System.Drawing.Point(117, 93)
        Me.DateEditPPDate.Name = "DateEditPPDate"
        Me.DateEditPPDate.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateEditPPDate.Properties.Appearance.Options.UseFont = True
        Me.DateEditPPDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditPPDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditPPDate.Size = New System.Drawing.Size(100, 24)
        Me.DateEditPPDate.TabIndex = 3
        '
        'DateEditBBFromDate
        '
        Me.DateEditBBFromDate.EditValue = Nothing
        Me.DateEditBBFromDate.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DateEditBBFromDate.Location = New System.Drawing.Point(117, 120)
        Me.DateEditBBFromDate.Name = "DateEditBBFromDate"
        Me.DateEditBBFromDate.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateEditBBFromDate.Properties.Appearance.Options.UseFont = True
        Me.DateEditBBFromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditBBFromDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditBBFromDate.Size = New System.Drawing.Size(100, 24)
        Me.DateEditBBFromDate.TabIndex = 4
        '
        'DateEditBBToDate
        '
        Me.DateEditBBToDate.EditValue = Nothing
        Me.DateEditBBToDate.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DateEditBBToDate.Location = New System.Drawing.Point(262, 120)
        Me.DateEditBBToDate.Name = "DateEditBBToDate"
        Me.DateEditBBToDate.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateEditBBToDate.Properties.Appearance.Options.UseFont = True
        Me.DateEditBBToDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditBBToDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditBBToDate.Size = New System.Drawing.Size(100, 24)
        Me.DateEditBBToDate.TabIndex = 5
        '
        'DateEditOPDate
        '
        Me.DateEditOPDate.EditValue = Nothing
        Me.DateEditOPDate.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DateEditOPDate.Location = New System.Drawing.Point(117, 146)
        Me.DateEditOPDate.Name = "DateEditOPDate"
        Me.DateEditOPDate.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateEditOPDate.Properties.Appearance.Options.UseFont = True
        Me.DateEditOPDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditOPDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditOPDate.Size = New System.Drawing.Size(100, 24)
        Me.DateEditOPDate.TabIndex = 6
        '
        'DateEditPEFromDate
        '
        Me.DateEditPEFromDate.EditValue = Nothing
        Me.DateEditPEFromDate.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DateEditPEFromDate.Location = New System.Drawing.Point(117, 172)
        Me.DateEditPEFromDate.Name = "DateEditPEFromDate"
        Me.DateEditPEFromDate.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateEditPEFromDate.Properties.Appearance.Options.UseFont = True
        Me.DateEditPEFromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditPEFromDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditPEFromDate.Size = New System.Drawing.Size(100, 24)
        Me.DateEditPEFromDate.TabIndex = 7
        '
        'DateEditPEToDate
        '
        Me.DateEditPEToDate.EditValue = Nothing
        Me.DateEditPEToDate.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DateEditPEToDate.Location = New System.Drawing.Point(262, 172)
        Me.DateEditPEToDate.Name = "DateEditPEToDate"
        Me.DateEditPEToDate.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateEditPEToDate.Properties.Appearance.Options.UseFont = True
        Me.DateEditPEToDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditPEToDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditPEToDate.Size = New System.Drawing.Size(100, 24)
        Me.DateEditPEToDate.TabIndex = 8
        '
        'DateEditMarketDate
        '
        Me.DateEditMarketDate.EditValue = Nothing
        Me.DateEditMarketDate.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.DateEditMarketDate.Location = New System.Drawing.Point(117, 198)
        Me.DateEditMarketDate.Name = "DateEditMarketDate"
        Me.DateEditMarketDate.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.DateEditMarketDate.Properties.Appearance.Options.UseFont = True
        Me.DateEditMarketDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditMarketDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditMarketDate.Size = New System.Drawing.Size(100, 24)
        Me.DateEditMarketDate.TabIndex = 9
        '
        'TextEditSaleNumber
        '
        Me.TextEditSaleNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEditSaleNumber.Location = New System.Drawing.Point(117, 250)
        Me.TextEditSaleNumber.Name = "TextEditSaleNumber"
        Me.TextEditSaleNumber.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditSaleNumber.Properties.Appearance.Options.UseFont = True
        Me.TextEditSaleNumber.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEditSaleNumber.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEditSaleNumber.Properties.DisplayFormat.FormatString = "#,##0"
        Me.TextEditSaleNumber.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.TextEditSaleNumber.Properties.Mask.EditMask = "#,###,###,###"
        Me.TextEditSaleNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditSaleNumber.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditSaleNumber.Properties.MaxLength = 13
        Me.TextEditSaleNumber.Size = New System.Drawing.Size(100, 24)
        Me.TextEditSaleNumber.TabIndex = 11
        '
        'TextEditOverAllotmentNumber
        '
        Me.TextEditOverAllotmentNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEditOverAllotmentNumber.Location = New System.Drawing.Point(117, 276)
        Me.TextEditOverAllotmentNumber.Name = "TextEditOverAllotmentNumber"
        Me.TextEditOverAllotmentNumber.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditOverAllotmentNumber.Properties.Appearance.Options.UseFont = True
        Me.TextEditOverAllotmentNumber.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEditOverAllotmentNumber.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEditOverAllotmentNumber.Properties.Mask.EditMask = "#,###,###,###"
        Me.TextEditOverAllotmentNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditOverAllotmentNumber.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditOverAllotmentNumber.Properties.MaxLength = 13
        Me.TextEditOverAllotmentNumber.Size = New System.Drawing.Size(100, 24)
        Me.TextEditOverAllotmentNumber.TabIndex = 12
        '
        'TextEditPPFromPrice
        '
        Me.TextEditPPFromPrice.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEditPPFromPrice.Location = New System.Drawing.Point(117, 302)
        Me.TextEditPPFromPrice.Name = "TextEditPPFromPrice"
        Me.TextEditPPFromPrice.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditPPFromPrice.Properties.Appearance.Options.UseFont = True
        Me.TextEditPPFromPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEditPPFromPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEditPPFromPrice.Properties.Mask.EditMask = "#,###,###,###"
        Me.TextEditPPFromPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPPFromPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditPPFromPrice.Properties.MaxLength = 13
        Me.TextEditPPFromPrice.Size = New System.Drawing.Size(100, 24)
        Me.TextEditPPFromPrice.TabIndex = 13
        '
        'TextEditPPToPrice
        '
        Me.TextEditPPToPrice.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEditPPToPrice.Location = New System.Drawing.Point(262, 302)
        Me.TextEditPPToPrice.Name = "TextEditPPToPrice"
        Me.TextEditPPToPrice.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditPPToPrice.Properties.Appearance.Options.UseFont = True
        Me.TextEditPPToPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEditPPToPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEditPPToPrice.Properties.Mask.EditMask = "#,###,###,###"
        Me.TextEditPPToPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditPPToPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditPPToPrice.Properties.MaxLength = 13
        Me.TextEditPPToPrice.Size = New System.Drawing.Size(100, 24)
        Me.TextEditPPToPrice.TabIndex = 14
        '
        'TextEditOfferPrice
        '
        Me.TextEditOfferPrice.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEditOfferPrice.Location = New System.Drawing.Point(117, 328)
        Me.TextEditOfferPrice.Name = "TextEditOfferPrice"
        Me.TextEditOfferPrice.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditOfferPrice.Properties.Appearance.Options.UseFont = True
        Me.TextEditOfferPrice.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEditOfferPrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEditOfferPrice.Properties.Mask.EditMask = "#,###,###,###"
        Me.TextEditOfferPrice.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditOfferPrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditOfferPrice.Properties.MaxLength = 13
        Me.TextEditOfferPrice.Size = New System.Drawing.Size(100, 24)
        Me.TextEditOfferPrice.TabIndex = 15
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(63, 357)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(48, 18)
        Me.LabelControl14.TabIndex = 0
        Me.LabelControl14.Text = "売買単位"
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.SimpleButtonCancel.Appearance.Options.UseFont = True
        Me.SimpleButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(281, 550)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.Size = New System.Drawing.Size(81, 34)
        Me.SimpleButtonCancel.TabIndex = 20
        Me.SimpleButtonCancel.Text = "キャンセル"
        '
        'SimpleButtonOk
        '
        Me.SimpleButtonOk.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.SimpleButtonOk.Appearance.Options.UseFont = True
        Me.SimpleButtonOk.Location = New System.Drawing.Point(194, 550)
        Me.SimpleButtonOk.Name = "SimpleButtonOk"
        Me.SimpleButtonOk.Size = New System.Drawing.Size(81, 34)
        Me.SimpleButtonOk.TabIndex = 19
        Me.SimpleButtonOk.Text = "OK"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(236, 123)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(10, 18)
        Me.LabelControl16.TabIndex = 0
        Me.LabelControl16.Text = "~"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(236, 175)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(10, 18)
        Me.LabelControl17.TabIndex = 0
        Me.LabelControl17.Text = "~"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(236, 305)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(10, 18)
        Me.LabelControl18.TabIndex = 0
        Me.LabelControl18.Text = "~"
        '
        'TextEditOfferNumber
        '
        Me.TextEditOfferNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextEditOfferNumber.Location = New System.Drawing.Point(117, 224)
        Me.TextEditOfferNumber.Name = "TextEditOfferNumber"
        Me.TextEditOfferNumber.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditOfferNumber.Properties.Appearance.Options.UseFont = True
        Me.TextEditOfferNumber.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEditOfferNumber.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEditOfferNumber.Properties.Mask.EditMask = "#,###,###,###"
        Me.TextEditOfferNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditOfferNumber.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditOfferNumber.Properties.MaxLength = 13
        Me.TextEditOfferNumber.Size = New System.Drawing.Size(100, 24)
        Me.TextEditOfferNumber.TabIndex = 10
        '
        'CheckedListBoxControlStockbroker
        '
        Me.CheckedListBoxControlStockbroker.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.CheckedListBoxControlStockbroker.Appearance.Options.UseFont = True
        Me.CheckedListBoxControlStockbroker.Location = New System.Drawing.Point(117, 407)
        Me.CheckedListBoxControlStockbroker.Name = "CheckedListBoxControlStockbroker"
        Me.CheckedListBoxControlStockbroker.Size = New System.Drawing.Size(245, 137)
        Me.CheckedListBoxControlStockbroker.TabIndex = 18
        '
        'TextEditComment
        '
        Me.TextEditComment.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextEditComment.Location = New System.Drawing.Point(117, 380)
        Me.TextEditComment.Name = "TextEditComment"
        Me.TextEditComment.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.TextEditComment.Properties.Appearance.Options.UseFont = True
        Me.TextEditComment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEditComment.Properties.MaxLength = 300
        Me.TextEditComment.Size = New System.Drawing.Size(245, 24)
        Me.TextEditComment.TabIndex = 17
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(63, 383)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(48, 18)
        Me.LabelControl15.TabIndex = 0
        Me.LabelControl15.Text = "コメント"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(39, 407)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(72, 18)
        Me.LabelControl19.TabIndex = 0
        Me.LabelControl19.Text = "取扱証券会社"
        '
        'ComboBoxEditUnit
        '
        Me.ComboBoxEditUnit.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ComboBoxEditUnit.Location = New System.Drawing.Point(117, 354)
        Me.ComboBoxEditUnit.Name = "ComboBoxEditUnit"
        Me.ComboBoxEditUnit.Properties.Appearance.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.ComboBoxEditUnit.Properties.Appearance.Options.UseFont = True
        Me.ComboBoxEditUnit.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboBoxEditUnit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ComboBoxEditUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditUnit.Properties.Items.AddRange(New Object() {"1", "100"})
        Me.ComboBoxEditUnit.Size = New System.Drawing.Size(100, 24)
        Me.ComboBoxEditUnit.TabIndex = 16
        '
        'XtraFormBB
        '
        Me.AcceptButton = Me.SimpleButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButtonCancel
        Me.ClientSize = New System.Drawing.Size(381, 592)
        Me.Controls.Add(Me.ComboBoxEditUnit)
        Me.Controls.Add(Me.TextEditComment)
        Me.Controls.Add(Me.CheckedListBoxControlStockbroker)
        Me.Controls.Add(Me.TextEditOfferNumber)
        Me.Controls.Add(Me.SimpleButtonOk)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.DateEditBBToDate)
        Me.Controls.Add(Me.DateEditPEToDate)
        Me.Controls.Add(Me.DateEditMarketDate)
        Me.Controls.Add(Me.DateEditPEFromDate)
        Me.Controls.Add(Me.DateEditOPDate)
        Me.Controls.Add(Me.DateEditBBFromDate)
        Me.Controls.Add(Me.DateEditPPDate)
        Me.Controls.Add(Me.ComboBoxEditMarketName)
        Me.Controls.Add(Me.TextEditPPToPrice)
        Me.Controls.Add(Me.TextEditOfferPrice)
        Me.Controls.Add(Me.TextEditPPFromPrice)
        Me.Controls.Add(Me.TextEditOverAllotmentNumber)
        Me.Controls.Add(Me.TextEditSaleNumber)
        Me.Controls.Add(Me.TextEditURL)
        Me.Controls.Add(Me.TextEditStockName)
        Me.Controls.Add(Me.LabelControl19)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl12)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl18)
        Me.Controls.Add(Me.LabelControl17)
        Me.Controls.Add(Me.LabelControl16)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XtraFormBB"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IPOスケジュール"
        CType(Me.TextEditStockName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditMarketName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditPPDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditPPDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditBBFromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditBBFromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditBBToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditBBToDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditOPDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditOPDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditPEFromDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditPEFromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditPEToDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditPEToDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditMarketDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditMarketDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditSaleNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditOverAllotmentNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditPPFromPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditPPToPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditOfferPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditOfferNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedListBoxControlStockbroker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditComment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditStockName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditURL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ComboBoxEditMarketName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DateEditPPDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditBBFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditBBToDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditOPDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditPEFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditPEToDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditMarketDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TextEditSaleNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditOverAllotmentNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditPPFromPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditPPToPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditOfferPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditOfferNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckedListBoxControlStockbroker As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents TextEditComment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditUnit As DevExpress.XtraEditors.ComboBoxEdit
End Class
