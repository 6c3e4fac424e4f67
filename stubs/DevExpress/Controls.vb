' Stand-in for DevExpress WinForms controls, on System.Windows.Forms: helper types of the editors
' (DevExpress.XtraEditors.Controls, DevExpress.XtraEditors.Mask).

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo = 1
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum

    Public Enum BestFitMode
        None
        BestFitResizePopup = 2
    End Enum

    ' The editors draw their own drop-down and spin buttons, so a button only records its kind.
    Public Class EditorButton
        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
    End Class

    Public Class RadioGroupItem
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub

        Public Property Value As Object
        Public Property Description As String
    End Class

    Public Class OpenLinkEventArgs
        Inherits EventArgs

        Public Sub New(editValue As Object)
            Me.EditValue = editValue
        End Sub

        Public Property EditValue As Object
        Public Property Handled As Boolean
    End Class

    ''' <summary>
    ''' Visible is only stored here. The drop-down is a single plain list, so hiding a column
    ''' changes nothing, unlike DevExpress.
    ''' </summary>
    Public Class LookUpColumnInfo
        Public Property Visible As Boolean = True
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        Numeric = 2
    End Enum

    Public Class MaskProperties
        Public Property EditMask As String
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

End Namespace
