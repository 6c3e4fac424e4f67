' Stand-in for DevExpress WinForms controls, on System.Windows.Forms: the editors' Properties
' objects (DevExpress.XtraEditors.Repository); each setting goes to the editor that owns it.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Implements ISupportInitialize

        Protected ReadOnly Owner As Control

        Friend Sub New(owner As Control)
            Me.Owner = owner
            Appearance = New AppearanceObject(owner)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        ''' <summary>
        ''' This setting is only stored. Unlike DevExpress, NoBorder leaves the owner's border
        ''' drawn.
        ''' </summary>
        Public Property BorderStyle As BorderStyles

        ''' <summary>
        ''' These bodies are empty. Unlike DevExpress, which holds back updates between BeginInit
        ''' and EndInit, each setting reaches the owner at once.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private _maxLength As Integer

        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Mask As New DevExpress.XtraEditors.Mask.MaskProperties
        ''' <summary>
        ''' DisplayFormat is only stored. Unlike DevExpress, its FormatString never changes the
        ''' shown text; TextEdit formats by Mask.EditMask alone.
        ''' </summary>
        Public ReadOnly Property DisplayFormat As New FormatInfo

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                If TypeOf Owner Is TextBoxBase Then DirectCast(Owner, TextBoxBase).MaxLength = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        ''' <summary>
        ''' The list is only recorded. Unlike DevExpress, adding a button puts no extra button on
        ''' the editor.
        ''' </summary>
        Public ReadOnly Property Buttons As New List(Of EditorButton)
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Friend Sub New(owner As NumericUpDown)
            MyBase.New(owner)
        End Sub

        Public Property MaxValue As Decimal
            Get
                Return DirectCast(Owner, NumericUpDown).Maximum
            End Get
            Set(value As Decimal)
                DirectCast(Owner, NumericUpDown).Maximum = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit

        Friend Sub New(owner As Control)
            MyBase.New(owner)
            CalendarTimeProperties = New RepositoryItemButtonEdit(Nothing)
        End Sub

        Public ReadOnly Property CalendarTimeProperties As RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Friend Sub New(owner As ComboBox)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return DirectCast(Owner, ComboBox).Items
            End Get
        End Property
    End Class

    ' The drop-down lists the rows of DataSource by DisplayMember; the value is ValueMember.
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit

        Friend Sub New(owner As ComboBox)
            MyBase.New(owner)
        End Sub

        Private ReadOnly Property Combo As ComboBox
            Get
                Return DirectCast(Owner, ComboBox)
            End Get
        End Property

        ''' <summary>
        ''' These are stored but never read. Unlike DevExpress, the drop-down shows no column
        ''' headers or sized columns, only DisplayMember's text.
        ''' </summary>
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public ReadOnly Property Columns As New Dictionary(Of String, LookUpColumnInfo)
        Public Property ShowHeader As Boolean = True
        Public Property BestFitMode As BestFitMode

        Public Property DataSource As Object
            Get
                Return Combo.DataSource
            End Get
            Set(value As Object)
                Combo.DataSource = value
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return Combo.DisplayMember
            End Get
            Set(value As String)
                Combo.DisplayMember = value
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return Combo.ValueMember
            End Get
            Set(value As String)
                Combo.ValueMember = value
            End Set
        End Property

        ' One column for each field of the data source table.
        Public Sub PopulateColumns()
            Columns.Clear()
            Dim table As DataTable = TryCast(DataSource, DataTable)
            If table Is Nothing Then Return
            For Each column As DataColumn In table.Columns
                Columns(column.ColumnName) = New LookUpColumnInfo
            Next
        End Sub
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Friend Sub New(owner As CheckBox)
            MyBase.New(owner)
        End Sub

        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Friend Sub New(owner As RadioGroup)
            MyBase.New(owner)
            Items = New RadioGroupItemCollection(owner)
        End Sub

        Public ReadOnly Property Items As RadioGroupItemCollection
    End Class

    ' Each item added becomes a radio button of the owning group.
    Public Class RadioGroupItemCollection
        Inherits ObjectModel.Collection(Of RadioGroupItem)

        Private ReadOnly owner As RadioGroup

        Friend Sub New(owner As RadioGroup)
            Me.owner = owner
        End Sub

        Public Sub AddRange(items As RadioGroupItem())
            For Each item As RadioGroupItem In items
                Add(item)
            Next
        End Sub

        ''' <summary>
        ''' Only inserting is passed on. Unlike DevExpress, removing, replacing or clearing items
        ''' leaves their radio buttons in the group.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            owner.AddButton(item)
        End Sub
    End Class

End Namespace
