''' <summary>
''' Turns the entries that LOAD_DATAS and _RELOAD put into the three lists into web searches,
''' through buttons and list double-clicks. Button1 and Button2 set button_choice before calling
''' OPEN_LIST, because SET_DataGrid_View reads it to choose between selected and all entries.
''' Closing the window brings frmMAIN back.
''' </summary>
Public Class frm_Dig_Search

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        '
        ' ---------------------------------------------------------------------------------
        '
        If List_Elements.SelectedItems.Count = 0 Then
            '
            Exit Sub

        Else
            '
            button_choice = 1

            ' Choice 1 makes the grid hold only the selected entries, one row per engine, so 2
            ' selected entries give 24 rows.
            OPEN_LIST(List_Elements.Items, List_Elements.SelectedItems)
            '
            Exit Sub
            '
        End If
        '
        '
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        '
        ' ---------------------------------------------------------------------------------
        '
        button_choice = 2

        ' There is no selection check here: choice 2 lists every fuzzer entry, and an empty list
        ' gives an empty grid.
        OPEN_LIST(List_Fuzzer.Items, List_Fuzzer.SelectedItems)
        '
        ' ---------------------------------------------------------------------------------
        '
    End Sub

    ''' <summary>
    ''' Only the first selected search entry is used, and it opens in all twelve engines.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        '
        ' ---------------------------------------------------------------------------------
        '
        If List_Search_Integrity.SelectedItems.Count = 0 Then
            '
            Exit Sub

        Else
            '
            FIRE_WEB_SEARCH_ENGINE(List_Search_Integrity.SelectedItems(0).ToString())
            '
        End If
        '
        ' ---------------------------------------------------------------------------------
        '
    End Sub

    ''' <summary>
    ''' A full collection runs each time the window gets focus, including when a results form it
    ''' owns closes.
    ''' </summary>
    Private Sub frm_Dig_Search_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        '
        GC.Collect()
        '
    End Sub

    ''' <summary>
    ''' One handler serves all three lists, and ACTIVE_CELL tells them apart by which list holds
    ''' focus. A single click on the search list reaches _RELOAD through the handler added in
    ''' PIPELINE_PROCESS.
    ''' </summary>
    Private Sub Lists_DoubleClick(sender As Object, e As EventArgs) Handles List_Elements.DoubleClick, List_Fuzzer.DoubleClick, List_Search_Integrity.DoubleClick
        '
        ' ---------------------------------------------------------------------------------
        ACTIVE_CELL()
        ' ---------------------------------------------------------------------------------
        '
    End Sub

    ''' <summary>
    ''' frmMAIN was hidden by PIPELINE_PROCESS before this window opened, so it is shown again when
    ''' this one closes.
    ''' </summary>
    Private Sub frm_Dig_Search_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        '
        frmMAIN.Show()
        '
    End Sub
    '
    ' ---------------------------------------------------------------------------------
    '
End Class
