''' <summary>
''' Checks the Dig Search window end to end: each test drives the main window's Dig Search button
''' through the DigSearch helper and inspects the lists and the results grid while that window is
''' modal. The constructor resets the default forms, so every test starts with empty lists. The
''' results grids are read inside a nested WhileModal on form F, whose look step runs only once F is
''' visible. Term and mixer lists are expected in alphabetical order, and the mixer holds every
''' combination of two or more terms.
''' </summary>
Public Class DigSearchTests

    Sub New()
        ' Without this, a window left from an earlier test would keep its lists and its search
        ' history.
        FreshForms()
    End Sub

    <Fact>
    Sub DigSearch_FillsTheSearchTermAndMixerLists()
        Dim dig = Forms.frm_Dig_Search
        ' DigSearch returns True only if the Dig Search window came up, and the checks inside run
        ' while it is still open.
        Assert.True(DigSearch("red apple pie", Sub()
                                                   Assert.False(Forms.frmMAIN.Visible)
                                                   Assert.Equal({"red apple pie"}, Items(dig.List_Search_Integrity))
                                                   Assert.Equal({"apple", "pie", "red"}, Items(dig.List_Elements))
                                                   ' Three terms give 2^3 - 1 = 7 masks; dropping the 3
                                                   ' single terms leaves these 4.
                                                   Assert.Equal({"apple pie", "red apple", "red apple pie", "red pie"}, Items(dig.List_Fuzzer))
                                                   Assert.Equal("Mixer :  4", dig.Label3.Text)
                                                   Assert.True(dig.List_Fuzzer.Visible)
                                               End Sub))
        Assert.True(Forms.frmMAIN.Visible)
        ' The log line ends with a space and then the typed keywords.
        Assert.EndsWith(" red apple pie", LoggedLines().Last())
    End Sub

    <Fact>
    Sub DigSearch_OnNineTermsHidesTheMixerAndNarrowsTheForm()
        Dim dig = Forms.frm_Dig_Search
        ' Nine terms is also the count at which the keyword box turns LightSteelBlue.
        DigSearch("a b c d e f g h i", Sub()
                                           Assert.False(dig.List_Fuzzer.Visible)
                                           Assert.False(dig.Button2.Visible)
                                           Assert.Equal(580, dig.Width)
                                       End Sub)
    End Sub

    <Fact>
    Sub DigSearch_WithAnEmptyBoxDoesNothing()
        ' With an empty box the window never shows, so look is never needed and the history stays
        ' empty.
        Assert.False(DigSearch("", Nothing))
        Assert.Equal(0, Forms.frm_Dig_Search.List_Search_Integrity.Items.Count)
    End Sub

    <Fact>
    Sub ClickOnAnEarlierSearch_RebuildsTermsAndMixer()
        Dim dig = Forms.frm_Dig_Search
        DigSearch("red apple")
        ' The forms persist between the two calls, so the history holds both searches, and the
        ' earlier one is at index 0 even though "blue sky" sorts first.
        DigSearch("blue sky", Sub()
                                  ClickList(dig.List_Search_Integrity, 0)
                                  Assert.Equal({"apple", "red"}, Items(dig.List_Elements))
                                  Assert.Equal({"red apple"}, Items(dig.List_Fuzzer))
                                  Assert.Equal("Mixer :  1", dig.Label3.Text)
                                  ' After two Dig Searches, one click still rebuilds the lists once, as one _RELOAD does.
                                  Dim redraws As Integer = 0
                                  ' Invalidated events on the term list stand in for rebuilds.
                                  AddHandler dig.List_Elements.Invalidated, Sub() redraws += 1
                                  _RELOAD()
                                  Dim once As Integer = redraws
                                  ClickList(dig.List_Search_Integrity, 0)
                                  ' If one click rebuilt the lists once per earlier Dig Search,
                                  ' the count would exceed twice one reload.
                                  Assert.Equal(2 * once, redraws)
                              End Sub)
    End Sub

    <Fact>
    Sub TermsResultsPage_ListsEachEngineForTheSelectedTerm()
        Dim dig = Forms.frm_Dig_Search
        Dim rows As New List(Of String)
        DigSearch("red apple pie", Sub()
                                       ' Index 1 of the sorted terms {apple, pie, red} is "pie",
                                       ' which is why the rows end in "|Open|pie".
                                       dig.List_Elements.SelectedIndex = 1
                                       Assert.True(WhileModal(Sub() dig.Button1.PerformClick(), Function() F,
                                                              Sub() rows.AddRange(From r As DataGridViewRow In Main_Module.VIEW.Rows Select $"{r.Cells(0).Value}|{r.Cells(1).Value}|{r.Cells(2).Value}")))
                                       dig.List_Elements.ClearSelected()
                                       ' With no term selected F never appears, so WhileModal
                                       ' returns False.
                                       Assert.False(WhileModal(Sub() dig.Button1.PerformClick(), Function() F))
                                   End Sub)
        Assert.Equal(domain_search_engine.Select(Function(e) e & "|Open|pie"), rows)
    End Sub

    <Fact>
    Sub MixerResultsPage_ListsEachEngineForEveryMixerEntry()
        Dim dig = Forms.frm_Dig_Search
        Dim texts As New List(Of String)
        DigSearch("red apple pie", Sub() WhileModal(Sub() dig.Button2.PerformClick(), Function() F,
                                                    Sub() texts.AddRange(From r As DataGridViewRow In Main_Module.VIEW.Rows Select CStr(r.Cells(2).Value))))
        ' 4 mixer entries times 12 engines gives 48 rows, 12 of them for the three-term entry.
        Assert.Equal(48, texts.Count)
        Assert.Equal(12, texts.Where(Function(t) t = "red apple pie").Count())
    End Sub

End Class
