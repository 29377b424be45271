''' <summary>
''' Splits a search text into its terms (objRaw) and mixes them into combinations (FUZZ).
''' </summary>
Public Class EXPLODING_KEYWORDS
    '
    Public objRaw() As String
    '
    Sub New(text As String)
        '
        ' Split on the space character, as KEYWORDS_BACK_COLOR counts words. Empty entries stay:
        ' FILL_LIST skips them.
        objRaw = text.Split(" "c)
        '
    End Sub
    '
    Function GET_ObjRaw() As String()
        '
        GET_ObjRaw = objRaw
        '
    End Function

    ''' <summary>
    ''' Every combination of two or more non-empty terms, each keeping the typed order, joined by one
    ''' space: "red apple pie" gives "red apple", "red pie", "apple pie" and "red apple pie".
    ''' </summary>
    Function FUZZ() As String()
        '
        Dim terms() As String = Array.FindAll(objRaw, Function(t) t <> "")
        Dim mixes As New List(Of String)

        ' Each bit of mask picks one term.
        For mask As Integer = 1 To (1 << terms.Length) - 1
            '
            Dim parts As New List(Of String)
            '
            For i As Integer = 0 To terms.Length - 1
                If (mask And (1 << i)) <> 0 Then parts.Add(terms(i))
            Next
            '
            If parts.Count > 1 Then mixes.Add(String.Join(" ", parts))
            '
        Next

        FUZZ = mixes.ToArray()
        '
    End Function
    '
End Class
