''' <summary>
''' Checks the main window: startup through the application's entry point, the Reset button, and the
''' nine-word colour change of the keyword box. The constructor resets the default forms so each
''' test gets a new main window.
''' </summary>
Public Class MainFormTests

    Sub New()
        FreshForms()
    End Sub

    <Fact>
    Sub Start_ShowsTheHomeWindowWithItsIcon()
        Dim text As String = Nothing
        Dim icon As Drawing.Icon = Nothing
        ' Main runs a message loop until its window closes, so this timer fires on that loop,
        ' records the title and icon, and then closes the window so that Main returns.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Stopping first keeps a second tick from searching for a window
                               ' that is already closed.
                               t.Stop()
                               Dim main As Form = Windows.Forms.Application.OpenForms.Cast(Of Form)().First(Function(f) TypeOf f Is frmMAIN)
                               text = main.Text
                               icon = main.Icon
                               main.Close()
                           End Sub
        t.Start()
        Your_Search.My.MyApplication.Main({})
        Assert.Equal("Your Search For : Home", text)
        Assert.NotNull(icon)
    End Sub

    <Fact>
    Sub Reset_EmptiesTheKeywordBox()
        Forms.frmMAIN.Show()
        Forms.frmMAIN.Txt_Box_Keywords.Text = "red apple"
        Forms.frmMAIN.Btn_Reset.PerformClick()
        Assert.Equal("", Forms.frmMAIN.Txt_Box_Keywords.Text)
    End Sub

    <Fact>
    Sub KeywordBox_TurnsLightSteelBlueAtNineWords()
        Forms.frmMAIN.Txt_Box_Keywords.Text = "a b c d e f g h i"
        Assert.Equal(Drawing.Color.LightSteelBlue, Forms.frmMAIN.Txt_Box_Keywords.BackColor)
        ' Eight words is the boundary below nine, and the colour goes back to GhostWhite.
        Forms.frmMAIN.Txt_Box_Keywords.Text = "a b c d e f g h"
        Assert.Equal(Drawing.Color.GhostWhite, Forms.frmMAIN.Txt_Box_Keywords.BackColor)
    End Sub

End Class
