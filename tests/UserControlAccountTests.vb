''' <summary>
''' The account panel's stance button and menu, as the main window hands their changes on.
''' </summary>
Public Class UserControlAccountTests

    <Fact>
    Public Sub StanceButtonCyclesAndMenuSetsAnyStance()
        Using host As New Form
            Dim panel As New UserControlAccount With {.Stance = 90, .BBFromDate = Today, .BBToDate = Today}
            Dim changes As New List(Of Integer)
            AddHandler panel.EntryChange, Sub(sender, e) changes.Add(CType(sender, UserControlAccount).Stance)
            host.Controls.Add(panel)
            host.Show()
            panel.SimpleButtonStance.PerformClick()
            Assert.Equal("BB期間中", panel.SimpleButtonStance.Text)
            panel.SimpleButtonStance.PerformClick()
            panel.ToolStripMenuItemStance99.PerformClick()
            panel.SimpleButtonStance.PerformClick()
            Assert.Equal({0, 10, 99, 10}, changes.ToArray())
            Assert.Equal("申込済", panel.SimpleButtonStance.Text)
            Assert.Equal(3, panel.SimpleButtonStance.ImageIndex)
            ' A stance with no image shows none.
            panel.Stance = 5
            Assert.Equal(-1, panel.SimpleButtonStance.ImageIndex)
        End Using
    End Sub

End Class
