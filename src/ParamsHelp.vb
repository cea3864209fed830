''' <summary>
''' Shows a game's startup-parameter wiki pages in an embedded browser: the form loads one page, two
''' buttons switch between the two pages, and a link opens one page in the system's default browser
''' instead.
''' </summary>
Public Class ParamsHelp

    Private Sub ParamsHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate(New System.Uri("http://community.bistudio.com/wiki/Arma2:_Startup_Parameters"))
    End Sub

    Private Sub ParamsHelp_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the label at a fixed margin inside the form; for example, a 600×400 form gives a
        ' 560×297 label.
        BrowLabel.Width = Me.Size.Width - 40
        BrowLabel.Height = Me.Size.Height - 103
        ' The browser is sized from the label, so the label must be resized first; the example
        ' above gives a 545×252 browser.
        WebBrowser1.Width = BrowLabel.Width - 15
        WebBrowser1.Height = BrowLabel.Height - 45
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start hands the address to the shell rather than to WebBrowser1.
        Process.Start("http://community.bistudio.com/wiki/ArmA:_Startup_Parameters")
    End Sub

    Private Sub SwArma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwArma.Click
        WebBrowser1.Navigate(New System.Uri("http://community.bistudio.com/wiki/ArmA:_Startup_Parameters"))
    End Sub

    Private Sub SwArmaII_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwArmaII.Click
        WebBrowser1.Navigate(New System.Uri("http://community.bistudio.com/wiki/Arma2:_Startup_Parameters"))
    End Sub
End Class
