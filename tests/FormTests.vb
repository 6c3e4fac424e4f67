''' <summary>
''' The main window's detail panel and the edit forms, on a data file without the data server; the
''' message boxes they show are closed as they open.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub DetailFollowsTheSelectionAndShowsAnOfferingWithoutDates()
        ' With manual download set below, the window lists only these two stored offerings;
        ' offering 1002 then has its book-building and public-offering dates cleared, so the
        ' detail panel must show a row whose date columns are null.
        NewDataFile()
        AddAccount("口座A", "KK00052")
        Using control As New ControlApp
            control.SetBookBuilding(New ArrayList From {NetRow("1001", "", "銘柄X", "1", Today, Today.AddDays(3)),
                                                        NetRow("1002", "", "銘柄Y", "1", Today, Today.AddDays(4))}, New ArrayList)
        End Using
        Query("UPDATE BOOK_BUILDING SET BB_FR_DATE = NULL, BB_TO_DATE = NULL, PE_FR_DATE = NULL, PE_TO_DATE = NULL WHERE BB_ID = '1002'")
        Global.WelbeVio.My.MySettings.Default.AutoNetDataGet = NETDATA_MANUAL
        ' The closer is declared first, so it is disposed after the main window; its ticks run
        ' only while ShowAndWait pumps messages.
        Using closer As Timer = MessageBoxCloser(), main As New XtraFormMain
            ' When both rows are listed the first is already selected, so the detail panel shows
            ' 銘柄X.
            ShowAndWait(main, Function() main.DataGridViewBBList.RowCount = 2)
            Assert.Equal("銘柄X", main.HyperLinkEditStockName.Text)
            ' Selecting a row updates the detail panel at once, since the check below runs with no
            ' message pumping in between.
            main.DataGridViewBBList.Rows(1).Selected = True
            Assert.Equal("銘柄Y", main.HyperLinkEditStockName.Text)
            ' One account was added, so one entry control is expected.
            Assert.Equal(1, main.FlowLayoutPanelEntry.Controls.Count)
            main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EditFormsCloseWhenTheBrokerListCannotBeRead()
        NewDataFile()
        Using control As New ControlApp
            control.SetBookBuilding(New ArrayList From {NetRow("1001", "", "銘柄X", "1", Today, Today.AddDays(3))}, New ArrayList)
        End Using
        ' With the broker table renamed, each edit form's broker-list read fails, and the form
        ' should close with Result False.
        Query("ALTER TABLE STOCKBROKER RENAME TO STOCKBROKER_GONE")
        Using closer As Timer = MessageBoxCloser()
            Using account As New XtraFormAccountEdit With {.StockbrokerCode = String.Empty}
                ' ShowDialog runs its own message loop, and the closer ticks inside it to close
                ' the error box.
                account.ShowDialog()
                Assert.False(account.Result)
            End Using
            Using offering As New XtraFormBB With {.BBId = "1001"}
                offering.ShowDialog()
                Assert.False(offering.Result)
            End Using
        End Using
    End Sub

    ''' <summary>Closes each message box that the forms open on this thread.</summary>
    Private Shared Function MessageBoxCloser() As Timer
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    ' The forms are matched by runtime type name. ToArray copies
                                    ' the list first, because closing a form removes it from
                                    ' OpenForms during the loop.
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Return closer
    End Function

End Class
