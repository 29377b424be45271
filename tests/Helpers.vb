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

    ''' <summary>
    ''' Clicks (or double-clicks) a list box as the mouse would: selects the entry, makes the list the
    ''' form's active control, raises the event.
    ''' </summary>
    Sub ClickList(list As ListBox, index As Integer, Optional raise As String = "OnClick")
        list.SelectedIndex = index
        list.FindForm().ActiveControl = list
        RaiseOn(list, raise, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Clicks the Open button of a row of the results grid.
    ''' </summary>
    Sub ClickOpen(row As Integer)
        Main_Module.VIEW.CurrentCell = Main_Module.VIEW.Rows(row).Cells(1)
        RaiseOn(Main_Module.VIEW, "OnCellClick", New DataGridViewCellEventArgs(1, row))
    End Sub

    Private Sub RaiseOn(control As Control, raise As String, e As EventArgs)
        control.GetType().GetMethod(raise, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Points the xdg-open stand-in (stubs/ is first on the PATH) at a new file.
    ''' </summary>
    Sub RecordPages()
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", IO.Path.GetTempFileName())
    End Sub

    ''' <summary>
    ''' The pages asked for since RecordPages, sorted: the stand-in runs apart, so this waits for the
    ''' expected count, then a little more for any page too many.
    ''' </summary>
    Function PagesOpened(expected As Integer) As String()
        Dim file As String = Environment.GetEnvironmentVariable("XDG_OPEN_LOG")
        Dim until As Date = Now.AddSeconds(10)
        Do While IO.File.ReadAllLines(file).Length < expected AndAlso Now < until
            Threading.Thread.Sleep(50)
        Loop
        Threading.Thread.Sleep(500)
        Return IO.File.ReadAllLines(file).OrderBy(Function(l) l).ToArray()
    End Function

    ''' <summary>
    ''' The search of the escaped text on every engine, sorted.
    ''' </summary>
    Function EveryEngine(escaped As String) As String()
        Return domain_search_engine_query.Select(Function(q) "http://" & q & escaped).OrderBy(Function(l) l).ToArray()
    End Function

    Function LoggedLines() As String()
        Dim file As String = IO.Path.Combine(Windows.Forms.Application.StartupPath, "LOG.txt")
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file), {})
    End Function

End Module
