' Stand-in for DevExpress WinForms controls, on System.Windows.Forms: appearance, look-and-feel,
' skin and wait-form types (DevExpress.Utils, DevExpress.LookAndFeel, DevExpress.Skins,
' DevExpress.XtraWaitForm).

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Far = 3
    End Enum

    Public Enum FormatType
        None
        Numeric
        Custom = 4
    End Enum

    Public Class FormatInfo
        Public Property FormatString As String
        Public Property FormatType As FormatType
    End Class

    ''' <summary>
    ''' These flags are only stored. Unlike DevExpress, turning one off does not undo the matching
    ''' setting on the control.
    ''' </summary>
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Private ReadOnly owner As Control
        Private _hAlignment As HorzAlignment

        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub

        ' Far aligns the owner's text to the right.
        Public Property HAlignment As HorzAlignment
            Get
                Return _hAlignment
            End Get
            Set(value As HorzAlignment)
                _hAlignment = value
                ' Unlike DevExpress, setting Default after Far leaves the owner's text
                ' right-aligned.
                If value <> HorzAlignment.Far Then Return
                If TypeOf owner Is Label Then DirectCast(owner, Label).TextAlign = ContentAlignment.MiddleRight
                If TypeOf owner Is TextBox Then DirectCast(owner, TextBox).TextAlign = HorizontalAlignment.Right
            End Set
        End Property
    End Class

    ' Font, colours and alignment; when it belongs to a control, each setting goes straight to it.
    Public Class AppearanceObject
        Private ReadOnly owner As Control
        Private _font As Font
        Private _foreColor As Color
        Private _backColor As Color

        Friend Sub New(Optional owner As Control = Nothing)
            Me.owner = owner
            TextOptions = New TextOptions(owner)
        End Sub

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As TextOptions

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                If owner IsNot Nothing Then owner.Font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                If owner IsNot Nothing Then owner.ForeColor = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                If owner Is Nothing Then Return
                Try
                    owner.BackColor = value
                Catch ex As ArgumentException
                    ' The control cannot take a transparent background; it keeps its own.
                End Try
            End Set
        End Property
    End Class

    ' Colours of the dark skins, given to forms and editors unless the designer sets others.
    Friend Module SkinColors
        Public ReadOnly FormBack As Color = Color.FromArgb(45, 45, 48)
        Public ReadOnly EditBack As Color = Color.FromArgb(30, 30, 32)
        Public ReadOnly ButtonBack As Color = Color.FromArgb(70, 70, 74)
        Public ReadOnly CaptionBack As Color = Color.FromArgb(62, 62, 66)
        Public ReadOnly TextColor As Color = Color.FromArgb(235, 235, 235)

        Public Function Dark() As Boolean
            Dim name As String = DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName
            Return name IsNot Nothing AndAlso (name.Contains("Dark") OrElse name.Contains("Black"))
        End Function

        Public Sub Apply(c As Control, back As Color)
            If Not Dark() Then Return
            c.BackColor = back
            c.ForeColor = TextColor
        End Sub
    End Module

End Namespace

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel

        Public Property SkinName As String
        ''' <summary>
        ''' This is only stored. Colours always follow the Default instance's SkinName, unlike
        ''' DevExpress, where a control whose look-and-feel has this False uses its own skin.
        ''' </summary>
        Public Property UseDefaultLookAndFeel As Boolean = True

        ' A name with "Dark" or "Black" in it gives forms and editors made afterwards dark colours.
        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
        End Sub
    End Class

    ' Its LookAndFeel is the application-wide default.
    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.Skins

    Public NotInheritable Class SkinManager
        ' Title bars are left to the window manager, so there is nothing to switch on.
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraWaitForm

    ' A caption over a running marquee bar.
    Public Class ProgressPanel
        Inherits Panel

        Private _caption As String

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            Appearance = New DevExpress.Utils.AppearanceObject(Me)
            Controls.Add(New ProgressBar With {.Style = ProgressBarStyle.Marquee, .Dock = DockStyle.Bottom, .Height = 8})
        End Sub

        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject
        ''' <summary>
        ''' AppearanceDescription, BarAnimationElementThickness and BorderStyle are stored but never
        ''' read, unlike DevExpress. Only the caption and its font reach the drawing.
        ''' </summary>
        Public ReadOnly Property AppearanceDescription As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property BarAnimationElementThickness As Integer
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, _caption, If(AppearanceCaption.Font, Font),
                                  New Rectangle(0, 0, Width, Height - 8), ForeColor,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
    End Class

End Namespace
