''' <summary>
''' A user control that shows one account's entry: its name in the group header, an allotment
''' figure, an editable entry count, a comment, and a stance code on a button. The button's caption
''' comes from GetStanceName and its image from GetImageIndex. Both read the shared fields _Stance,
''' _BBFromDate and _BBToDate, so the stance and BB date setters, the cycle button and every menu
''' handler redraw the button. Changes made by the user raise EntryChange: stance clicks, menu
''' picks, and validated comment or count edits. Setting properties from code does not raise it. On
''' load, the allocation label's caption is picked from an application setting.
''' </summary>
Public Class UserControlAccount

    Public Property BBID As String
    Public Property AccountID As Integer

    ''' <summary>
    ''' The setter redraws the button with whatever BB dates are current. Later date assignments
    ''' redraw it again, so the final display does not depend on the order of assignment. It does
    ''' not raise EntryChange.
    ''' </summary>
    Public Property Stance As Integer
        Get
            Return _Stance
        End Get
        Set(value As Integer)
            _Stance = value
            Me.SimpleButtonStance.Text = GetStanceName(_Stance, _BBFromDate, _BBToDate)
            Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)
        End Set
    End Property
    Private _Stance As Integer

    Public Property AccountName As String
        Get
            Return _AccountName
        End Get
        Set(value As String)
            _AccountName = value
            Me.GroupControlEntryAccountBase.Text = value
        End Set
    End Property
    Private _AccountName As String

    ''' <summary>
    ''' The "#,#" format prints nothing for zero, so an allotment of 0 leaves the label blank, while
    ''' 1234 shows "1,234".
    ''' </summary>
    Public Property AllotNumber As Decimal
        Get
            Return _AllotNumber
        End Get
        Set(value As Decimal)
            _AllotNumber = value
            Me.LabelControlAllotNumber.Text = value.ToString("#,#")
        End Set
    End Property
    Private _AllotNumber As Decimal

    ''' <summary>
    ''' The "#,0" format keeps a zero visible as "0", unlike the allotment label. The field is also
    ''' overwritten from the spin edit's Value when the user validates an edit, so it holds
    ''' whichever change came last.
    ''' </summary>
    Public Property EntryNumber As Decimal
        Get
            Return _EntryNumber
        End Get
        Set(value As Decimal)
            _EntryNumber = value
            Me.SpinEditEntryNumber.Text = value.ToString("#,0")
        End Set
    End Property
    Private _EntryNumber As Decimal

    Private _Commnet As String

    ''' <summary>
    ''' Both BB dates feed the stance image, because for stance 0 the image depends on where today
    ''' falls in the range. Each date setter therefore redraws the button.
    ''' </summary>
    Public Property BBFromDate As DateTime
        Get
            Return _BBFromDate
        End Get
        Set(value As DateTime)
            _BBFromDate = value
            Me.SimpleButtonStance.Text = GetStanceName(_Stance, _BBFromDate, _BBToDate)
            Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)
        End Set
    End Property
    Private _BBFromDate As DateTime

    Public Property BBToDate As DateTime
        Get
            Return _BBToDate
        End Get
        Set(value As DateTime)
            _BBToDate = value
            Me.SimpleButtonStance.Text = GetStanceName(_Stance, _BBFromDate, _BBToDate)
            Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)
        End Set
    End Property
    Private _BBToDate As DateTime

    ''' <summary>
    ''' The PE dates are only stored and read back; unlike the BB dates, nothing on the control is
    ''' redrawn when they change.
    ''' </summary>
    Public Property PEFromDate As DateTime
        Get
            Return _PEFromDate
        End Get
        Set(value As DateTime)
            _PEFromDate = value
        End Set
    End Property
    Private _PEFromDate As DateTime

    Public Property PEToDate As DateTime
        Get
            Return _PEToDate
        End Get
        Set(value As DateTime)
            _PEToDate = value
        End Set
    End Property
    Private _PEToDate As DateTime


    ''' <summary>
    ''' The event is raised after a user-driven change, with this control as sender and the
    ''' triggering EventArgs passed through unchanged.
    ''' </summary>
    Public Event EntryChange As EventHandler


    ''' <summary>
    ''' アカウントスタンスボタン クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub SimpleButtonStance_Click(sender As Object, e As EventArgs) Handles SimpleButtonStance.Click
        ' The next code comes from a fixed cycle, and the caption and image are recomputed from it
        ' before the host is notified.
        _Stance = GetNextStance(_Stance)
        Me.SimpleButtonStance.Text = GetStanceName(_Stance, _BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub


    ''' <summary>
    ''' スタンスを順にしていたボタンの仕様
    ''' </summary>
    ''' <param name="_stance"></param>
    ''' <returns></returns>
    Private Function GetNextStance(_stance As Integer) As Integer
        ' The cycle runs 0→10→20→30→40→45→50→53→57→60→80→90 and back to 0. A stance of 99 jumps to
        ' 10, so 99 is entered only from its menu item. Any code outside this set restarts the
        ' cycle at 0.
        Select Case _stance
            Case 0
                Return 10
            Case 10
                Return 20
            Case 20
                Return 30
            Case 30
                Return 40
            Case 40
                Return 45
            Case 45
                Return 50
            Case 50
                Return 53
            Case 53
                Return 57
            Case 57
                Return 60
            Case 60
                Return 80
            Case 80
                Return 90
            Case 90
                Return 0
            Case 99
                Return 10
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Every non-zero stance in the cycle maps to a fixed image, from 3 for 10 up to 13 for 90.
    ''' Stance 99 and unknown codes return -1. Only stance 0 looks at the dates.
    ''' </summary>
    Public Function GetImageIndex(_stance As Integer, _BBFromDate As DateTime, _BBTodate As DateTime) As Integer

        Select Case _stance
            Case 0
                ' Comparisons use Today, which is midnight of the current date. With a range of
                ' the 1st to the 10th, today being the 5th gives 1. Before the 1st gives 0, and
                ' after the 10th gives 2. A To date with a time of day still counts on that date,
                ' because midnight is not later than it.
                If _BBFromDate <= Today And Today <= _BBTodate Then
                    Return 1
                ElseIf _BBFromDate > Today Then
                    Return 0
                ElseIf _BBTodate < Today Then
                    Return 2
                Else
                    Return -1
                End If
            Case 10
                Return 3
            Case 20
                Return 4
            Case 30
                Return 5
            Case 40
                Return 6
            Case 45
                Return 7
            Case 50
                Return 8
            Case 53
                Return 9
            Case 57
                Return 10
            Case 60
                Return 11
            Case 80
                Return 12
            Case 90
                Return 13
            Case 99
                Return -1
            Case Else
                Return -1
        End Select

    End Function

    ''' <summary>
    ''' コメント変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub TextEditComment_Validated(sender As Object, e As EventArgs) Handles TextEditComment.Validated
        ' The comment has no backing field because the Comment property reads the text box
        ' directly. This handler only notifies the host.
        RaiseEvent EntryChange(Me, e)
    End Sub

    ''' <summary>
    ''' 申込数イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub SpinEditEntryNumber_Validated(sender As Object, e As EventArgs) Handles SpinEditEntryNumber.Validated
        ' The value is copied before raising the event, so a handler that reads EntryNumber sees
        ' the newly validated count.
        _EntryNumber = Me.SpinEditEntryNumber.Value
        RaiseEvent EntryChange(Me, e)
    End Sub

    ''' <summary>
    ''' The property reads and writes the text box directly, so its value is always what the editor
    ''' currently shows.
    ''' </summary>
    Public Property Comment As String
        Get
            Return TextEditComment.Text
        End Get
        Set(value As String)
            TextEditComment.Text = value
        End Set
    End Property

#Region "アカウントStance選択イベント"

    ''' <summary>
    ''' Each menu handler writes _Stance directly instead of going through the Stance property. It
    ''' then redraws the button itself and raises EntryChange, which the property setter does not
    ''' do.
    ''' </summary>
    Private Sub ToolStripMenuItemStance0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance0.Click
        Me._Stance = 0
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub
    Private Sub ToolStripMenuItemStance10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance10.Click
        Me._Stance = 10
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub
    Private Sub ToolStripMenuItemStance20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance20.Click
        Me._Stance = 20
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub
    Private Sub ToolStripMenuItemStance30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance30.Click
        Me._Stance = 30
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub
    Private Sub ToolStripMenuItemStance40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance40.Click
        Me._Stance = 40
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub
    Private Sub ToolStripMenuItemStance50_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance50.Click
        Me._Stance = 50
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub
    Private Sub ToolStripMenuItemStance60_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance60.Click
        Me._Stance = 60
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub
    Private Sub ToolStripMenuItemStance80_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance80.Click
        Me._Stance = 80
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub
    Private Sub ToolStripMenuItemStance90_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance90.Click
        Me._Stance = 90
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub
    ''' <summary>
    ''' Code 99 has no image (GetImageIndex returns -1), and the cycle button moves it on to 10.
    ''' </summary>
    Private Sub ToolStripMenuItemStance99_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance99.Click
        Me._Stance = 99
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub

#End Region

    ''' <summary>
    ''' This handler sits outside the region but follows the same steps: set the code, redraw the
    ''' caption and image, then notify.
    ''' </summary>
    Private Sub ToolStripMenuItemStance45_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemStance45.Click
        Me._Stance = 45
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub

    ''' <summary>
    ''' Like 45 and 57, code 53 is also reachable from the cycle button, between 50 and 57.
    ''' </summary>
    Private Sub ToolStripMenuItemStance53_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemStance53.Click
        Me._Stance = 53
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub

    Private Sub ToolStripMenuItemStance57_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemStance57.Click
        Me._Stance = 57
        Me.SimpleButtonStance.Text = GetStanceName(Me._Stance, Me._BBFromDate, _BBToDate)
        Me.SimpleButtonStance.ImageIndex = GetImageIndex(_Stance, _BBFromDate, _BBToDate)

        RaiseEvent EntryChange(Me, e)
    End Sub


    Private Sub UserControlAccount_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The setting is compared as the string "0". Any other value, including an empty one,
        ' selects the second caption.
        If My.Settings.Assignmentnumber = "0" Then
            Me.LabelControlAllocation.Text = "抽選数"
        Else
            Me.LabelControlAllocation.Text = "割当数"
        End If
    End Sub
End Class
