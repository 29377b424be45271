Module Helpers

    ''' <summary>
    ''' Drops the program's default forms, so that a test starts from new ones.
    ''' </summary>
    Sub FreshForms()
        Forms.frm_Dig_Search = Nothing
        Forms.frmMAIN = Nothing
    End Sub

    ''' <summary>
    ''' Runs show, which may open a modal window; once modal() is up, look runs and modal() is closed.
    ''' Returns whether modal() came up. A failure in look is thrown again once show returns.
    ''' </summary>
    Function WhileModal(show As Action, modal As Func(Of Form), Optional look As Action = Nothing) As Boolean
        Dim shown As Boolean = False
        Dim failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               If Not modal().Visible Then Exit Sub
                               t.Stop()
                               shown = True
                               Try
                                   look?.Invoke()
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               modal().Close()
                           End Sub
        t.Start()
        show()
        t.Dispose()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return shown
    End Function

    ''' <summary>
    ''' Clicks a list box as the mouse would: selects the entry, focuses the list, raises Click.
    ''' </summary>
    Sub ClickList(list As ListBox, index As Integer)
        list.SelectedIndex = index
        list.Focus()
        list.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Dig Search on the given keywords, from the main window; look runs while the Dig Search window is up.
    ''' </summary>
    Function DigSearch(keywords As String, Optional look As Action = Nothing) As Boolean
        Forms.frmMAIN.Show()
        Forms.frmMAIN.Txt_Box_Keywords.Text = keywords
        Return WhileModal(Sub() Forms.frmMAIN.Btn_Dig_Search.PerformClick(), Function() Forms.frm_Dig_Search, look)
    End Function

    Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of String)().ToArray()
    End Function

End Module
