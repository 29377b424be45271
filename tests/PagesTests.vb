''' <summary>
''' Checks which web pages the program asks to open: RecordPages points the opener at a new
''' temporary log, and PagesOpened reads that log back in sorted order. The constructor gives each
''' test fresh forms and a fresh log. A search on every engine yields 12 pages, one for each
''' domain_search_engine_query entry, with the text percent-escaped; EveryEngine builds that
''' expected list.
''' </summary>
Public Class PagesTests

    Sub New()
        FreshForms()
        RecordPages()
    End Sub

    <Fact>
    Sub SearchOnline_OpensEveryEngineAndLogs_ButNotForAnEmptyBox()
        Dim logged As Integer = LoggedLines().Length
        Forms.frmMAIN.Show()
        Forms.frmMAIN.Txt_Box_Keywords.Text = " red apple "
        Forms.frmMAIN.Btn_Search_Online.PerformClick()
        Assert.Equal(EveryEngine("red%20apple"), PagesOpened(12))
        Assert.Equal(logged + 1, LoggedLines().Length)
        Assert.EndsWith(" red apple", LoggedLines().Last())

        ' A new log keeps the first search's pages out of the empty-box check, which expects no
        ' page and no new log line.
        RecordPages()
        Forms.frmMAIN.Txt_Box_Keywords.Text = ""
        Forms.frmMAIN.Btn_Search_Online.PerformClick()
        Assert.Empty(PagesOpened(0))
        Assert.Equal(logged + 1, LoggedLines().Length)
    End Sub

    <Fact>
    Sub OnlineButton_SendsTheSelectedSearch_AndNothingWithNoneSelected()
        Dim dig = Forms.frm_Dig_Search
        Dim selected As String() = Nothing, none As String() = Nothing
        DigSearch("red apple", Sub()
                                   dig.List_Search_Integrity.SelectedIndex = 0
                                   dig.Button3.PerformClick()
                                   ' The log is read before RecordPages switches to a new file;
                                   ' otherwise these pages would be lost.
                                   selected = PagesOpened(12)
                                   RecordPages()
                                   dig.List_Search_Integrity.ClearSelected()
                                   dig.Button3.PerformClick()
                                   none = PagesOpened(0)
                               End Sub)
        Assert.Equal(EveryEngine("red%20apple"), selected)
        Assert.Empty(none)
    End Sub

    <Fact>
    Sub DoubleClickOnATerm_SearchesItOnEveryEngine()
        Dim dig = Forms.frm_Dig_Search
        ' Index 1 of the sorted terms {apple, red} is "red".
        DigSearch("red apple", Sub() ClickList(dig.List_Elements, 1, "OnDoubleClick"))
        Assert.Equal(EveryEngine("red"), PagesOpened(12))
    End Sub

    <Fact>
    Sub OpenInTheGrid_OpensOnePage_InEveryGridAndAfterASecondDigSearch()
        Dim dig = Forms.frm_Dig_Search
        Dim opened As New List(Of String())
        ' Opens a results grid with the given button, clicks Open on one row, and records the
        ' single page it opens.
        Dim openRow = Sub(button As Button, row As Integer)
                          WhileModal(Sub() button.PerformClick(), Function() F,
                                     Sub()
                                         RecordPages()
                                         ClickOpen(row)
                                         opened.Add(PagesOpened(1))
                                     End Sub)
                      End Sub
        DigSearch("red apple", Sub()
                                   dig.List_Elements.SelectedIndex = 0
                                   openRow(dig.Button1, 1)
                                   openRow(dig.Button1, 2)
                               End Sub)
        ' "red apple" has one mixer entry, so row 3 of the mixer grid is that entry on the fourth
        ' engine, and this works after a second Dig Search.
        DigSearch("red apple", Sub() openRow(dig.Button2, 3))
        Assert.Equal({
            "http://duckduckgo.com/?q=apple",
            "http://www.bing.com/search?q=apple",
            "http://fr.search.yahoo.com/search?p=red%20apple"}, opened.Select(Function(p) String.Join(" ", p)))
    End Sub

    <Fact>
    Sub QuickGuide_OpensTheWholeAddress()
        Forms.frmMAIN.YourSearchForQuickGuideToolStripMenuItem.PerformClick()
        ' The full address, including its '#' part, has to reach the opener unchanged.
        Assert.Equal({"https://www.author-site.example/app/yoursearchfor/index.php#quick-guide"}, PagesOpened(1))
    End Sub

End Class
