Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices
Imports Project_DaldeRio

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the program does, through its own default instances (My.Forms) and My.Settings.</summary>
Public Class ChancesTests
    Implements IDisposable

    ''' <summary>
    ''' These are the program's own default instances; the assembly attribute disables parallel runs
    ''' because tests share these and My.Settings.
    ''' </summary>
    Private ReadOnly Forms As Project_DaldeRio.My.MyProject.MyForms = Project_DaldeRio.My.Forms

    ''' <summary>Shows Form1 and opens Chances through its button, as the user does.</summary>
    Private Function OpenChances() As Chances
        ' Form1's click handler shows Chances, so this checks the real path rather than showing
        ' Chances directly.
        Forms.Form1.Show()
        Forms.Form1.Button1.PerformClick()
        Assert.True(Forms.Chances.Visible)
        Return Forms.Chances
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing both forms after every test makes My.Forms create new instances when they are
        ' next used.
        Forms.Chances.Close()
        Forms.Form1.Close()
    End Sub

    <Fact>
    Public Sub StartShowsForm1AsMainFormWhoseButtonOpensChancesAgainAfterClose()
        Dim app As New Project_DaldeRio.My.MyApplication()
        Dim framework = GetType(Project_DaldeRio.My.MyApplication), hidden = BindingFlags.Instance Or BindingFlags.NonPublic
        ' Runs the non-public startup step the application framework uses, then reads the
        ' protected MainForm and ShutdownStyle it set.
        framework.GetMethod("OnCreateMainForm", hidden).Invoke(app, Nothing)
        Assert.Same(Forms.Form1, framework.GetProperty("MainForm", hidden).GetValue(app, Nothing))
        Assert.Equal(ShutdownMode.AfterMainFormCloses, framework.GetProperty("ShutdownStyle", hidden).GetValue(app, Nothing))
        Assert.Equal(DockStyle.Fill, Forms.Form1.WebBrowser1.Dock)

        Dim first = OpenChances()
        first.Close()
        ' A closed Chances is replaced by a new instance on the next click.
        Assert.NotSame(first, OpenChances())
    End Sub

    <Fact>
    Public Sub EachQuickLinkMarksItselfAloneAndReachesForm1sBrowser()
        Dim form1 = Forms.Form1
        Dim chances = OpenChances()
        Dim links = {chances.DoomRadioButton2, chances.DoomRadioButton1, chances.DoomRadioButton3, chances.DoomRadioButton4,
                     chances.DoomRadioButton5, chances.DoomRadioButton6, chances.DoomRadioButton7}
        For Each link In links
            ' OnClick is protected, so it is invoked through reflection; the call still dispatches
            ' to the link's own override.
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(link, {EventArgs.Empty})
            ' After each click, exactly the clicked link is checked.
            Assert.Equal({link}, links.Where(Function(l) l.Checked))
        Next
        Assert.Same(form1, Forms.Form1)
    End Sub

    <Fact>
    Public Sub LoadMarksTheSavedSearchEngineAndShowsTheSavedHomePage()
        Try
            ' Values 1 to 3 mark buttons 5 to 7; 0 marks none.
            For Each search In {1, 2, 3, 0}
                Project_DaldeRio.My.Settings.search = search
                Project_DaldeRio.My.Settings.homepage = "www.example.org/" & search
                Dim chances = OpenChances()
                Dim marked = {chances.DoomRadioButton5, chances.DoomRadioButton6, chances.DoomRadioButton7}
                For i = 0 To 2
                    Assert.Equal(search = i + 1, marked(i).Checked)
                Next
                Assert.Equal("www.example.org/" & search, chances.DoomTextBox1.Text)
                chances.Close()
            Next
        Finally
            ' Reload discards the values set above, so other tests see the stored settings.
            Project_DaldeRio.My.Settings.Reload()
        End Try
    End Sub

    <Fact>
    Public Sub ThemeControlsTakeTheirColoursAndTextAsChancesBuildsThem()
        Dim chances = OpenChances()
        Assert.Equal(FormBorderStyle.None, chances.FormBorderStyle)
        ' Customization strings are compared whole, so the order of each control's colours
        ' matters.
        Assert.Equal("AAD//yEhIf8WFhb/", chances.DoomThemeEdited1.Customization)
        Assert.Equal({Color.Red.ToArgb(), &HFF212121, &HFF161616}, chances.DoomThemeEdited1.Colors.Select(Function(b) b.Value.ToArgb()))
        Assert.Equal("AAD//xYWFv8yMjL/FhYW/w==", chances.DoomTextBox1.Customization)

        Dim button = chances.DoomButton1
        Assert.Equal("AAD//wAAAP8=", button.Customization)
        ' An empty string and an empty array change no colour.
        button.Customization = ""
        button.Colors = New Bloom(-1) {}
        Assert.Equal("AAD//wAAAP8=", button.Customization)
        ' Unknown names are ignored: only Back changes, and Text stays red.
        button.Colors = {New Bloom("Back", Color.Blue), New Bloom("Unknown", Color.Green)}
        Assert.Equal({Color.Red.ToArgb(), Color.Blue.ToArgb()}, button.Colors.Select(Function(b) b.Value.ToArgb()))

        Dim box = chances.DoomTextBox1
        box.Text = "www.example.org"
        ' The inner TextBox is the first child, and Text passes both ways.
        Assert.Equal("www.example.org", box.Controls(0).Text)
        box.Controls(0).Text = "typed"
        Assert.Equal("typed", box.Text)
    End Sub
End Class
