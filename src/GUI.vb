Module GUI
    '
    Sub Clear_Keywords_Text()
        '
        Call frmMAIN.Txt_Box_Keywords.Clear()
        '
    End Sub

    ''' <summary>
    ''' Runs when the results form closes, so the next OPEN_LIST gets a new form, grid and button
    ''' column instead of the closed ones, each hooked once.
    ''' </summary>
    Sub RESET_DGV()
        '
        F = New Form
        VIEW = New DataGridView
        _OPEN = New DataGridViewButtonColumn
        AddHandler VIEW.CellClick, AddressOf DATA_GET
        AddHandler F.FormClosed, AddressOf RESET_DGV
        '
    End Sub

    ''' <summary>
    ''' Fills VIEW inside F with one row per engine (engine, Open button, text) for each selected term
    ''' (button_choice 1) or each mixer entry (button_choice 2), and shows F over the Dig Search window.
    ''' </summary>
    Sub SET_DataGrid_View(L As ListBox.ObjectCollection,
                          LS As ListBox.SelectedObjectCollection)
        '
        Dim items As IList = If(button_choice = 1, CType(LS, IList), L)

        ' VIEW is a new grid: RESET_DGV runs in PIPELINE_PROCESS and when a results form closes.
        Call VIEW.Columns.Add("Engine", "Engine")
        Call VIEW.Columns.Add(_OPEN)
        Call VIEW.Columns.Add("Search", "Search")
        VIEW.Dock = DockStyle.Fill
        VIEW.ReadOnly = True
        VIEW.AllowUserToAddRows = False
        '
        For Each item In items
            For Each engine As String In domain_search_engine
                Call VIEW.Rows.Add(engine, "Open", item.ToString())
            Next
        Next

        Call F.Controls.Add(VIEW)
        Call F.ShowDialog(frm_Dig_Search)
        '
    End Sub

    ''' <summary>
    ''' At 580 wide only the search and term lists show, since the term list ends at x = 520. At
    ''' 1047 all three fit.
    ''' </summary>
    Sub ADAPT_GUI(bo As Boolean)
        '
        frm_Dig_Search.Label3.Visible = bo
        frm_Dig_Search.List_Fuzzer.Visible = bo
        frm_Dig_Search.Button2.Visible = bo
        '
        If bo = False Then
            '
            frm_Dig_Search.Width = 580
            '
            Exit Sub
            '
        Else
            '
            frm_Dig_Search.Width = 1047
            '
        End If
        '
    End Sub

    Sub KEYWORDS_BACK_COLOR()
        '
        If frmMAIN.Txt_Box_Keywords.Text.Split(" "c).Count < 9 Then
            '
            frmMAIN.Txt_Box_Keywords.BackColor = Color.GhostWhite
            '
            Exit Sub
            '
        Else
            '
            frmMAIN.Txt_Box_Keywords.BackColor = Color.LightSteelBlue
            '
        End If
        '
    End Sub

    ''' <summary>
    ''' With sentence "Mixer : " and 12 items, the label reads "Mixer :  12".
    ''' </summary>
    Sub ITEMS_COUNTER(sentence As String, _INT As String)
        '
        frm_Dig_Search.Label3.Text = String.Format("{0} {1}", sentence, _INT)
        '
    End Sub
    '
End Module
