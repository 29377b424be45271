''' <summary>
''' Handles the main form's events: both search buttons run TEST_EMPTY_FIELD on the keywords box
''' first and stop on False. Online search passes trimmed keywords to the web search, then logs
''' them. Menu items open fixed pages.
''' </summary>
Public Class frmMAIN

    Private Sub Btn_Search_Online_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Search_Online.Click

        ' A False result jumps past both the search and the logging.
        If TEST_EMPTY_FIELD(Txt_Box_Keywords) = False Then GoTo exitOnErrors

        ' The same trimmed text is searched and then logged, so logging follows the search call.
        FIRE_WEB_SEARCH_ENGINE(_TRIM(Txt_Box_Keywords.Text))
        'Log Keywords
        LOG(_TRIM(Txt_Box_Keywords.Text))
exitOnErrors:
    End Sub

    Private Sub Btn_Dig_Search_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Dig_Search.Click

        ' Passing the check runs PIPELINE_PROCESS, which takes no arguments.
        If TEST_EMPTY_FIELD(Txt_Box_Keywords) = False Then GoTo exitOnErrors

        PIPELINE_PROCESS()

exitOnErrors:
    End Sub

    Private Sub Btn_Reset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Reset.Click
        Clear_Keywords_Text()
    End Sub

    ''' <summary>
    ''' The menu item and LinkLabel1 share this handler, so both open the same page.
    ''' </summary>
    Private Sub WebSiteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WebSiteToolStripMenuItem.Click, LinkLabel1.LinkClicked
        open_url("www.author-site.example/app/yoursearchfor/index.php")
    End Sub

    Private Sub YourSearchForQuickGuideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles YourSearchForQuickGuideToolStripMenuItem.Click
        open_url("www.author-site.example/app/yoursearchfor/index.php#quick-guide")
    End Sub

    Private Sub SELVAVIKWebSiteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SELVAVIKWebSiteToolStripMenuItem.Click
        open_url("www.author-site.example")
    End Sub

    Private Sub Txt_Box_Keywords_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Txt_Box_Keywords.TextChanged
        KEYWORDS_BACK_COLOR()
    End Sub
End Class
