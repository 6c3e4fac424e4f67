' Stand-in for DevExpress WinForms controls, on System.Windows.Forms: the form, message box,
' labels, buttons, panels and editors of DevExpress.XtraEditors. Under a dark skin they take
' dark backgrounds and light text unless the designer sets other colours.
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None = 3
    End Enum

    Public Enum ImageLocation
        [Default]
        MiddleCenter = 5
    End Enum

    Public Class XtraForm
        Inherits Form

        Public Sub New()
            SkinColors.Apply(Me, SkinColors.FormBack)
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
    End Class

    Public NotInheritable Class XtraMessageBox
        ' Shown on the thread of the first open form, so a call from a worker thread still gets
        ' an owned, working dialog.
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons,
                                    icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Dim owner As Form = If(Application.OpenForms.Count > 0, Application.OpenForms(0), Nothing)
            If owner IsNot Nothing AndAlso owner.InvokeRequired Then
                Return DirectCast(owner.Invoke(Function() Show(text, caption, buttons, icon, defaultButton)), DialogResult)
            End If
            Return MessageBox.Show(owner, text, caption, buttons, icon, defaultButton)
        End Function
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            AutoSize = True
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public Property AllowHtmlString As Boolean

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return If(AutoSize, LabelAutoSizeMode.Default, LabelAutoSizeMode.None)
            End Get
            Set(value As LabelAutoSizeMode)
                AutoSize = (value <> LabelAutoSizeMode.None)
            End Set
        End Property

        ' A fixed-size label is never shorter than a line of its font: a shorter one draws no text.
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, If(AutoSize, height, Math.Max(height, JapaneseLineHeight(Font))), specified)
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
            If SkinColors.Dark() Then
                FlatStyle = FlatStyle.Flat
                FlatAppearance.BorderColor = Color.Gray
                SkinColors.Apply(Me, SkinColors.ButtonBack)
            End If
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Public Property ImageLocation As ImageLocation
            Get
                Return If(TextImageRelation = TextImageRelation.Overlay, ImageLocation.MiddleCenter, ImageLocation.Default)
            End Get
            Set(value As ImageLocation)
                If value = ImageLocation.MiddleCenter Then
                    TextImageRelation = TextImageRelation.Overlay
                    ImageAlign = ContentAlignment.MiddleCenter
                Else
                    TextImageRelation = TextImageRelation.ImageBeforeText
                End If
            End Set
        End Property
    End Class

    ' A framed panel with its caption (Text) in a band across the top.
    Public Class GroupControl
        Inherits Panel
        Implements ISupportInitialize

        Private Const CaptionHeight As Integer = 24

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            Padding = New Padding(2, CaptionHeight + 2, 2, 2)
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim band As New Rectangle(0, 0, Width, CaptionHeight)
            Using brush As New SolidBrush(If(SkinColors.Dark(), SkinColors.CaptionBack, SystemColors.ControlLight))
                e.Graphics.FillRectangle(brush, band)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            band.Inflate(-4, 0)
            TextRenderer.DrawText(e.Graphics, Text, If(AppearanceCaption.Font, Font), band, ForeColor,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Horizontal (the default) puts Panel1 left of Panel2; False puts it above. SplitterPosition
    ' is Panel1's width or height, kept when the control is resized.
    Public Class SplitContainerControl
        Inherits SplitContainer
        Implements ISupportInitialize

        Public Sub New()
            FixedPanel = FixedPanel.Panel1
        End Sub

        Public Property Horizontal As Boolean
            Get
                Return Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(value As Integer)
                Dim length As Integer = If(Horizontal, Width, Height)
                SplitterDistance = Math.Max(Panel1MinSize, Math.Min(value, length - SplitterWidth - Panel2MinSize))
            End Set
        End Property

        Private Sub InitBegin() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub InitEnd() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' With a numeric mask only digits can be typed, and the text is shown in EditMask's format.
    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties = New RepositoryItemTextEdit(Me)
            SkinColors.Apply(Me, SkinColors.EditBack)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTextEdit

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = MaskedText(value)
            End Set
        End Property

        Private ReadOnly Property Numeric As Boolean
            Get
                Return Properties IsNot Nothing AndAlso Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
            End Get
        End Property

        Private Function MaskedText(value As String) As String
            Dim number As Decimal
            If Not Numeric OrElse Not Decimal.TryParse(value, NumberStyles.Number, CultureInfo.CurrentCulture, number) Then Return value
            Dim shown As String = number.ToString(Properties.Mask.EditMask)
            Return If(shown = String.Empty, "0", shown)
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If Numeric AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            If Numeric Then Text = MyBase.Text
            MyBase.OnValidating(e)
        End Sub
    End Class

    Public Class SpinEdit
        Inherits NumericUpDown

        Public Sub New()
            Maximum = Decimal.MaxValue
            ThousandsSeparator = True
            Properties = New RepositoryItemSpinEdit(Me)
            SkinColors.Apply(Me, SkinColors.EditBack)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemSpinEdit

        Private settingText As Boolean

        ' Text set by code is taken as if typed, so Value reads back the number it shows.
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If settingText Then
                    MyBase.Text = value
                    Return
                End If
                settingText = True
                Try
                    UserEdit = True
                    MyBase.Text = value
                Finally
                    settingText = False
                End Try
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Me.Value = CDec(value)
            End Set
        End Property
    End Class

    ' EditValue is the chosen date, or Nothing while empty; Text is its short date or "". It keeps
    ' the system colours: Mono's picker paints its box white whatever BackColor says.
    Public Class DateEdit
        Inherits DateTimePicker

        Private empty As Boolean

        Public Sub New()
            Properties = New RepositoryItemDateEdit(Me)
            EditValue = Nothing
            ' Mono's drop-down calendar raises no CloseUp, and no ValueChanged for the date already
            ' held; its DateSelected comes with every pick, today's included.
            Dim calendar As MonthCalendar = GetType(DateTimePicker).GetField("month_calendar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Me)
            If calendar IsNot Nothing Then AddHandler calendar.DateSelected, Sub() EditValue = Value
        End Sub

        Public ReadOnly Property Properties As RepositoryItemDateEdit

        Public Property EditValue As Object
            Get
                Return If(empty, Nothing, CObj(Value.Date))
            End Get
            Set(value As Object)
                empty = value Is Nothing OrElse IsDBNull(value)
                If Not empty Then Me.Value = CDate(value)
                Format = If(empty, DateTimePickerFormat.Custom, DateTimePickerFormat.Short)
                CustomFormat = " "
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(empty, String.Empty, Value.ToShortDateString())
            End Get
            Set(value As String)
                EditValue = If(String.IsNullOrEmpty(value), Nothing, CObj(CDate(value)))
            End Set
        End Property

        ' Choosing another date fills an empty editor; closing the calendar without a pick leaves it empty.
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If empty Then EditValue = Value
            MyBase.OnValueChanged(e)
        End Sub
    End Class

    ' Text can be typed or picked from Properties.Items; SelectedIndex is the text's place in the
    ' list, -1 when it is not there.
    Public Class ComboBoxEdit
        Inherits ComboBox

        Public Sub New()
            Properties = New RepositoryItemComboBox(Me)
            SkinColors.Apply(Me, SkinColors.EditBack)
        End Sub

        ' Mono sizes drop-down rows for Latin text, and a row too low for its Japanese text is left blank.
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            ItemHeight = JapaneseLineHeight(Font)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox

        Public Shadows Property SelectedIndex As Integer
            Get
                Return Items.IndexOf(Text)
            End Get
            Set(value As Integer)
                MyBase.SelectedIndex = value
            End Set
        End Property
    End Class

    ' EditValue is the ValueMember field of the chosen row; setting it chooses that row.
    Public Class LookUpEdit
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Properties = New RepositoryItemLookUpEdit(Me)
            SkinColors.Apply(Me, SkinColors.EditBack)
        End Sub

        ' Mono sizes drop-down rows for Latin text, and a row too low for its Japanese text is left blank.
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            ItemHeight = JapaneseLineHeight(Font)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemLookUpEdit

        Public Property EditValue As Object
            Get
                Return SelectedValue
            End Get
            Set(value As Object)
                SelectedValue = value
            End Set
        End Property
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties = New RepositoryItemCheckEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = CBool(value)
            End Set
        End Property

        ' Never shorter than a line of its font, as the editor's own height follows the font:
        ' a shorter box draws no caption at all.
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, Math.Max(height, JapaneseLineHeight(Font)), specified)
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Height = Height
        End Sub
    End Class

    ' One radio button per item, stacked top to bottom; EditValue is the checked item's value.
    Public Class RadioGroup
        Inherits Panel

        Private _editValue As Object

        Public Sub New()
            Properties = New RepositoryItemRadioGroup(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRadioGroup

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                _editValue = value
                For Each button As RadioButton In Controls
                    button.Checked = Object.Equals(button.Tag, value)
                Next
            End Set
        End Property

        Friend Sub AddButton(item As RadioGroupItem)
            Dim button As New RadioButton With {.Text = item.Description, .Tag = item.Value,
                                                .Checked = Object.Equals(item.Value, _editValue)}
            AddHandler button.CheckedChanged, Sub(sender, e) If button.Checked Then _editValue = button.Tag
            Controls.Add(button)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If Controls.Count = 0 Then Return
            Dim rowHeight As Integer = ClientSize.Height \ Controls.Count
            For i As Integer = 0 To Controls.Count - 1
                Controls(i).SetBounds(8, i * rowHeight, ClientSize.Width - 8, rowHeight)
            Next
        End Sub
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            SkinColors.Apply(Me, SkinColors.EditBack)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ' Rows as high as a line of Japanese text, which Mono's Latin measure would clip.
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            ItemHeight = JapaneseLineHeight(Font)
        End Sub

        ' An index outside the list (0 in an empty list) selects nothing instead of throwing.
        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(value As Integer)
                MyBase.SelectedIndex = If(value >= -1 AndAlso value < Items.Count, value, -1)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Sub New()
            CheckOnClick = True
            Appearance = New AppearanceObject(Me)
            SkinColors.Apply(Me, SkinColors.EditBack)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ' The ValueMember field of the item at index.
        Public Function GetItemValue(index As Integer) As Object
            Return FilterItemOnProperty(Items(index), ValueMember)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Shows EditValue as a link. A click raises OpenLink; unless a handler sets Handled, the
    ' value is then opened with Process.Start (a failure to open it is ignored).
    Public Class HyperLinkEdit
        Inherits Label

        Public Event OpenLink(sender As Object, e As OpenLinkEventArgs)

        Public Sub New()
            Properties = New RepositoryItem(Me)
            AutoSize = True
            Cursor = Cursors.Hand
            TextAlign = ContentAlignment.MiddleLeft
            ForeColor = If(SkinColors.Dark(), Color.LightSkyBlue, Color.Blue)
        End Sub

        Public ReadOnly Property Properties As RepositoryItem

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = Convert.ToString(value)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Dim args As New OpenLinkEventArgs(EditValue)
            RaiseEvent OpenLink(Me, args)
            If args.Handled OrElse String.IsNullOrEmpty(Convert.ToString(args.EditValue)) Then Return
            Try
                Process.Start(Convert.ToString(args.EditValue))
            Catch ex As Exception
            End Try
        End Sub
    End Class

    Friend Module TextHeights
        ' The height of a line of Japanese text in the font (taller than Mono's Latin measure).
        Public Function JapaneseLineHeight(font As Font) As Integer
            Return TextRenderer.MeasureText("あ", font).Height
        End Function
    End Module

End Namespace
