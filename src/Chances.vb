''' <summary>
''' Each radio button click sends the browser control on Form1 to one fixed site, so this form picks
''' what the main window shows. On load, saved settings restore which search button is checked and
''' fill the text box with the stored homepage.
''' </summary>
Public Class Chances

    Private Sub DoomRadioButton2_Click(sender As Object, e As EventArgs) Handles DoomRadioButton2.Click
        ' The navigation runs on Form1's browser, not on this form, so the page change appears in
        ' the main window.
        Form1.WebBrowser1.Navigate("www.youtube.com")
    End Sub

    Private Sub DoomRadioButton1_Click(sender As Object, e As EventArgs) Handles DoomRadioButton1.Click
        Form1.WebBrowser1.Navigate("www.roblox.com")
    End Sub

    Private Sub DoomRadioButton3_Click(sender As Object, e As EventArgs) Handles DoomRadioButton3.Click
        Form1.WebBrowser1.Navigate("www.brainly.com")
    End Sub

    Private Sub DoomRadioButton4_Click(sender As Object, e As EventArgs) Handles DoomRadioButton4.Click
        Form1.WebBrowser1.Navigate("www.k12.com")
    End Sub

    Private Sub DoomRadioButton5_Click(sender As Object, e As EventArgs) Handles DoomRadioButton5.Click
        Form1.WebBrowser1.Navigate("www.yahoo.com")
    End Sub

    Private Sub DoomThemeEdited1_Click(sender As Object, e As EventArgs) Handles DoomThemeEdited1.Click

    End Sub

    Private Sub Chances_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Search values 1, 2 and 3 check buttons 5, 6 and 7; any other value leaves all three as
        ' they were.
        If My.Settings.search = 1 Then
            DoomRadioButton5.Checked = True
        End If
        If My.Settings.search = 2 Then
            DoomRadioButton6.Checked = True
        End If
        If My.Settings.search = 3 Then
            DoomRadioButton7.Checked = True
        End If
        DoomTextBox1.Text = My.Settings.homepage
    End Sub

    Private Sub DoomRadioButton6_Click(sender As Object, e As EventArgs) Handles DoomRadioButton6.Click
        ' This button is the one restored when the search setting is 2.
        Form1.WebBrowser1.Navigate("www.msn.com")
    End Sub

    Private Sub DoomRadioButton7_Click(sender As Object, e As EventArgs) Handles DoomRadioButton7.Click
        Form1.WebBrowser1.Navigate("www.google.com")
    End Sub
End Class
