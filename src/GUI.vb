Module GUI
    '
    Sub Clear_Keywords_Text()
        '
        Call frmMAIN.Txt_Box_Keywords.Clear()
        '
    End Sub

    ''' <summary>
    ''' Runs when the results form closes, so the next OPEN_LIST gets a new form, grid and button
    ''' column instead of the closed ones.
    ''' </summary>
    Sub RESET_DGV()
        '
        F = New Form
        VIEW = New DataGridView
        _OPEN = New DataGridViewButtonColumn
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
