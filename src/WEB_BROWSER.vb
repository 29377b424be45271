Module WEB_BROWSER
    '
    Sub FIRE_ONE_ONLY(engine As String, item As String)

        Dim i As Integer = 0
        Dim p As New Process
        Dim proto As String = "http://"

        ' Names and query prefixes are matched by index, so both arrays must keep the same order
        ' and length. The compare is case-sensitive, so "google" opens nothing.
        For i = 0 To domain_search_engine.Length - 1 Step 1
            '
            If String.Compare(domain_search_engine(i), engine) = 0 Then
                '
                p.StartInfo.FileName = proto & domain_search_engine_query(i) & Uri.EscapeDataString(If(item, ""))
                p.Start()
                '
            End If

        Next

        p = Nothing

        ' lancement de recherche sur navigateur web
        ' complément des keywords fuzzer et specifique d'un
        ' domain web , utilisant robot http://url et la méthode
        ' basic get et keywords

        '
    End Sub
    '
    Sub FIRE_WEB_SEARCH_ENGINE(ByRef keywords As String)

        ' lancement de recherche sur navigateur web
        ' complément des keywords fuzzer et specifique d'un
        ' domain web , utilisant robot http://url et la méthode
        ' basic get et keywords

        Dim proto As String = "http://"
        Dim processes(1024) As Process

        ' Opens one browser search per query prefix, twelve in all, so only processes(0) to
        ' processes(11) are filled.
        For i As Integer = 0 To domain_search_engine_query.Length - 1 Step 1

            processes(i) = New Process

            processes(i).StartInfo.FileName = proto & domain_search_engine_query(i) & Uri.EscapeDataString(If(keywords, ""))
            processes(i).Start()

            Threading.Thread.Sleep(5)
            '
        Next

        processes = Nothing
    End Sub

    Sub open_url(url As String)
        '
        Dim proto As String = "https://"
        Dim proc As New Process
        proc.StartInfo.FileName = proto & url

        proc.Start()
        Threading.Thread.Sleep(5)
        '
    End Sub
    '
End Module
