''' <summary>
''' Holds the shared state and flow for a keyword search: the typed keywords are logged, handed to
''' EXPLODING_KEYWORDS, and the results of its GET_ObjRaw and FUZZ fill the Dig Search lists, from
''' which entries are sent to web search engines. The two arrays pair by index, so position i in
''' domain_search_engine names the site whose URL prefix is position i in
''' domain_search_engine_query, and the WEB_BROWSER routines rely on that pairing. PIPELINE_PROCESS
''' must run first: it rebuilds the results form and grid, hooks the search-list click to _RELOAD,
''' fills the lists through LOAD_DATAS and shows Dig Search modally. F, VIEW and _OPEN are shared
''' with GUI, and button_choice, set by the form's buttons, decides which entries the results grid
''' lists.
''' </summary>
Module Main_Module
    '
    Public F As New Form
    ''' <summary>
    ''' Replaced, along with F and _OPEN, on each RESET_DGV call, so the grid filled by
    ''' SET_DataGrid_View belongs to the current results form and DATA_GET reads whichever grid is
    ''' current.
    ''' </summary>
    Public VIEW As New DataGridView
    Public _OPEN As New DataGridViewButtonColumn
    ''' <summary>
    ''' A value of 1 makes the results grid list only the selected entries; any other value, such as
    ''' the 2 set by Button2, lists every entry of the collection passed to OPEN_LIST.
    ''' </summary>
    Public button_choice As Integer
    ' One delegate for _RELOAD, so that PIPELINE_PROCESS can take off the one it added before.
    Private RELOAD_CLICK As EventHandler = AddressOf _RELOAD
    '
    Public domain_search_engine_query() As String = {
                                                    "www.google.com/search?q=",
                                                    "duckduckgo.com/?q=",
                                                    "www.bing.com/search?q=",
                                                    "fr.search.yahoo.com/search?p=",
                                                    "www.qwant.com/?q=",
                                                    "www.youtube.com/results?search_query=",
                                                    "www.facebook.com/search/top/?q=",
                                                    "twitter.com/search?q=",
                                                    "fr.wikipedia.org/wiki/",
                                                    "www.dailymotion.com/search/",
                                                    "search.aol.com/aol/search?q=",
                                                    "www.ask.com/web?q="}
    '
    Public domain_search_engine() As String = {
                                              "Google",
                                              "DuckDuckGo",
                                              "Bing",
                                              "Yahoo",
                                              "Qwant",
                                              "Youtube",
                                              "Facebook",
                                              "Twitter",
                                              "Wikipedia",
                                              "DailyMotion",
                                              "AOL",
                                              "Ask"}
    '
    Public sentence As String = "Mixer : "
    '
    ' ----------------------------------------------------------------------------------------------------
    '
    Sub PIPELINE_PROCESS()
        '
        ' remise en état du formulaire de résultat de Recherche :

        Call RESET_DGV()
        ' Taking the delegate off before adding it keeps a single _RELOAD hook however often
        ' PIPELINE_PROCESS runs; on the first run RemoveHandler finds nothing and does nothing.
        RemoveHandler frm_Dig_Search.List_Search_Integrity.Click, RELOAD_CLICK
        AddHandler frm_Dig_Search.List_Search_Integrity.Click, RELOAD_CLICK

        ' recupération du Thème sélectionné pour la recherche
        ' mise en var pour la manipulation de l'Interface Graphique Principale

        Call LOAD_DATAS(_TRIM(frmMAIN.Txt_Box_Keywords.Text))

        ' fermeture de l'interface principale
        ' affichage du formulaire de base de recherche :

        Call frmMAIN.Hide()
        ' ShowDialog blocks here until Dig Search closes, and its Closed handler shows frmMAIN
        ' again.
        Call frm_Dig_Search.ShowDialog()
        '
    End Sub
    '
    ' ---------------------------------------------------------------------------------
    '
    Function _TRIM(input As String)
        '
        _TRIM = Trim(input)
        '
    End Function
    '
    ' ---------------------------------------------------------------------------------
    '
    Sub LOAD_DATAS(myString As String)
        '
        ' ajout du Thème choisi à la liste

        STRING_INTEGRITY()

        Call LOG(myString)

        Dim s() As String
        ' The text is read again from the textbox rather than from myString; when called from
        ' PIPELINE_PROCESS both hold the same trimmed keywords.
        Dim M As New EXPLODING_KEYWORDS(_TRIM(frmMAIN.Txt_Box_Keywords.Text))

        s = M.GET_ObjRaw()
        '
        Call FILL_LIST(s, frm_Dig_Search.List_Elements)
        '

        ' Boite contenant le nombre de recherches potentielles / actions possibles
        ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

        If M.objRaw.Length < 9 Then
            '
            Call ADAPT_GUI(True)
            '
            s = M.FUZZ()
            '
            Call FILL_LIST(s, frm_Dig_Search.List_Fuzzer)
            '
        Else
            '
            Call ADAPT_GUI(False)
            '
        End If

        M = Nothing
        ' The label joins sentence and the count with a space, so 14 entries in List_Fuzzer read
        ' "Mixer :  14", with two spaces because sentence already ends in one.
        Call ITEMS_COUNTER(sentence, frm_Dig_Search.List_Fuzzer.Items.Count.ToString())
        '
    End Sub
    '
    ' ---------------------------------------------------------------------------------
    '
    Sub _RELOAD()
        '
        If frm_Dig_Search.List_Search_Integrity.SelectedItem Is Nothing Then Exit Sub

        Dim s() As String
        ' Rebuilds both lists from the chosen search-list entry; unlike LOAD_DATAS it always fills
        ' List_Fuzzer and leaves the form's width and visibility as they are.
        Dim M As New EXPLODING_KEYWORDS(_TRIM(frm_Dig_Search.List_Search_Integrity.SelectedItem.ToString()))
        '
        s = M.GET_ObjRaw()

        Call FILL_LIST(s, frm_Dig_Search.List_Elements)

        s = M.FUZZ()

        Call FILL_LIST(s, frm_Dig_Search.List_Fuzzer)
        Call ITEMS_COUNTER(sentence, frm_Dig_Search.List_Fuzzer.Items.Count.ToString())

        '
    End Sub
    '
    ' ---------------------------------------------------------------------------------
    '
    Sub ACTIVE_CELL()
        '
        Dim selected_entry As String

        ' The three checks are separate Ifs, yet at most one can match because ActiveControl is a
        ' single control; with focus elsewhere nothing happens.
        If frm_Dig_Search.ActiveControl Is frm_Dig_Search.List_Search_Integrity Then
            '
            Call frm_Dig_Search.List_Elements.ClearSelected()
            ' Clearing the other lists' selections keeps Button1 or Button3 from later acting on
            ' an entry picked before.
            Call frm_Dig_Search.List_Fuzzer.ClearSelected()
            Call _RELOAD()
            '
        End If

        If frm_Dig_Search.ActiveControl Is frm_Dig_Search.List_Elements Then
            '
            Call frm_Dig_Search.List_Search_Integrity.ClearSelected()
            Call frm_Dig_Search.List_Fuzzer.ClearSelected()
            ' The guard skips the search when no entry is selected; otherwise the entry opens in
            ' all twelve engines at once.
            If frm_Dig_Search.List_Elements.SelectedItem IsNot Nothing Then
                selected_entry = frm_Dig_Search.List_Elements.SelectedItem.ToString()
                Call FIRE_WEB_SEARCH_ENGINE(selected_entry)
            End If
            '
        End If

        If frm_Dig_Search.ActiveControl Is frm_Dig_Search.List_Fuzzer Then
            '
            Call frm_Dig_Search.List_Search_Integrity.ClearSelected()
            Call frm_Dig_Search.List_Elements.ClearSelected()
            If frm_Dig_Search.List_Fuzzer.SelectedItem IsNot Nothing Then
                selected_entry = frm_Dig_Search.List_Fuzzer.SelectedItem.ToString()
                Call FIRE_WEB_SEARCH_ENGINE(selected_entry)
            End If
            '
        End If
        '
    End Sub
    '
    ' ---------------------------------------------------------------------------------
    '
    Sub OPEN_LIST(L As ListBox.ObjectCollection,
                  LS As ListBox.SelectedObjectCollection)
        '
        ' overture d'un formulaire résultat

        GC.Collect(1)
        F.Size = New Size(900, 600)
        F.MaximizeBox = True
        F.StartPosition = FormStartPosition.CenterScreen
        F.FormBorderStyle = FormBorderStyle.FixedSingle
        F.Text = "Your Search For : RESULTS"
        F.ShowIcon = True
        F.Icon = CType(frmMAIN.Icon.Clone(), Icon)

        ' SET_DataGrid_View adds the rows and shows F modally, so OPEN_LIST returns only after the
        ' results form closes, by which time RESET_DGV has swapped in a new F.
        Call SET_DataGrid_View(L, LS)
        '
    End Sub
    '
    ' ---------------------------------------------------------------------------------
    '
    Sub DATA_GET()
        '
        Dim i As Integer = VIEW.CurrentCell.RowIndex

        ' Only column 1, the Open button column, starts a search, so clicks on the engine or text
        ' cells do nothing; column 0 gives the engine name that FIRE_ONE_ONLY matches against
        ' domain_search_engine, and column 2 the text to search.
        If VIEW.CurrentCell.ColumnIndex = 1 Then
            '
            Call FIRE_ONE_ONLY(CStr(VIEW.Rows(i).Cells(0).Value), VIEW.Rows(i).Cells(2).Value.ToString())
            '
        End If
        '
    End Sub
    '
    ' ----------------------------------------------------------------------------------------------------
    '
    Sub LOG(ByRef to_log As String)
        '
        Call IO.File.AppendAllText(IO.Path.Combine(Application.StartupPath, "LOG.txt"), String.Format("{0} {1}{2}", Now, to_log, Environment.NewLine))
        '
    End Sub
    '
    ' -------------------------------------------------------------------------------------------------
    '
    Sub STRING_INTEGRITY()
        '
        Call frm_Dig_Search.List_Search_Integrity.Items.Add(_TRIM(frmMAIN.Txt_Box_Keywords.Text))
        '
    End Sub
    '
    Sub FILL_LIST(ByRef TABLEAU As String(),
                  L As ListBox)
        '
        Call L.Items.Clear()
        Call L.BeginUpdate()

        ' In VB a String compared with Nothing is compared as an empty string, so both Nothing and
        ' "" entries are skipped: {"a", "", Nothing, "b"} adds a and b.
        For i As Integer = 0 To TABLEAU.Length - 1
            '
            If TABLEAU(i) <> Nothing Then
                '
                Call L.Items.Add(TABLEAU(i))
                '
            End If
            '
        Next

        Call L.EndUpdate()
        ' Setting Sorted after the adds sorts what is already there and keeps later adds in order;
        ' duplicates stay, unlike in SANS_DOUBLONS.
        L.Sorted = True
        Call L.Refresh()
        '
    End Sub
    '
    Sub SANS_DOUBLONS(obj() As String, LIST As ListBox.ObjectCollection)
        '
        ' -------------------------------------------------------
        LIST.Clear()

        ' LIST is cleared above, so Contains checks only what this loop has added. For example,
        ' {"a","b","a"} gives a, b. Nothing entries are skipped.
        For i As Integer = 0 To obj.Length - 1
            '
            If obj(i) Is Nothing = False Then
                '
                If LIST.Contains(obj(i)) = False Then
                    '
                    Call LIST.Add(obj(i))
                    '
                End If
                '
            End If
            '
        Next

        ' --------------------------------------------------------

        '
        ' -------------------------------------------------------
        '
    End Sub
    '
    Function TEST_EMPTY_FIELD(T As TextBox)
        '
        If T.Text = Nothing Then

            ' The = Nothing test is also true for an empty string, so a blank box gives False and
            ' any other text, even spaces alone, gives True.
            TEST_EMPTY_FIELD = False

        Else
            '
            TEST_EMPTY_FIELD = True
            '
        End If
        '
    End Function
    '
    ' ----------------------------------------------------------------------------------------------------
    '
End Module
