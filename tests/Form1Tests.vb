''' <summary>
''' The four jobs, through Form1 shown as the program shows it. Under dotnet test,
''' Application.StartupPath is the test host's folder: each test copies the themes folder that the
''' build ships there, and removes it and the download folder after.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Form1 is expected to find its theme folders under StartupPath. The constructor fills this
    ''' path and Dispose deletes it, so each test starts from the copy the build ships.
    ''' </summary>
    Private ReadOnly Themes As String = Path.Combine(Application.StartupPath, "GARTALIN START SCREEN SELECTOR")
    ''' <summary>
    ''' The folder that APPLY writes into. It should exist only after a chosen theme has been
    ''' applied.
    ''' </summary>
    Private ReadOnly Download As String = Path.Combine(Application.StartupPath, "download")
    Private ReadOnly Window As New Form1()
    ''' <summary>
    ''' The control is looked up by name before Show, so Form1's constructor must already have
    ''' created it.
    ''' </summary>
    Private ReadOnly Combo As ComboBox = Window.Controls("ComboBox1")

    Public Sub New()
        ' Overwrite is True, so a themes folder left behind by an interrupted run is replaced
        ' instead of making the copy fail.
        FileIO.FileSystem.CopyDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GARTALIN START SCREEN SELECTOR"), Themes, True)
        Window.Show()
        ' Pending window messages run here, so the form is fully shown before any test inspects
        ' it.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
        Directory.Delete(Themes, True)
        ' The download folder exists only if a test applied a theme, and Directory.Delete throws
        ' on a missing folder.
        If Directory.Exists(Download) Then Directory.Delete(Download, True)
    End Sub

    <Fact>
    Public Sub StartShowsTheWindowWithItsThemes()
        ' The program must start on Form1 itself: the assembly's entry point has to be declared by
        ' this type.
        Assert.Equal(GetType(Form1), GetType(Form1).Assembly.EntryPoint.DeclaringType)
        Assert.True(Window.Visible)
        Assert.Equal("GARTALIN START SCREEN SELECTOR", Window.Text)
        Assert.NotNull(Window.Icon)
        Assert.Equal(29, Combo.Items.Count)
        Assert.IsType(Of PictureBox)(Window.Controls("PictureBox1"))
        Assert.Equal("APPLY", Window.Button1.Text)
        Assert.Equal("WWW.PREVIEWS-20.EXAMPLE", Window.Controls("LinkLabel1").Text)
    End Sub

    ' "Al Ahly" after "Al Ahly KSA": each name picks its own folder only.
    <Fact>
    Public Sub ChoosingAThemeShowsItsPreview()
        ' Each theme gets a preview of its own width, so the loaded image's width shows which file
        ' was read.
        Dim picture = CType(Window.Controls("PictureBox1"), PictureBox)
        Dim loads = 0
        AddHandler picture.LoadCompleted, Sub() loads += 1
        Dim width = 1
        ' The preview widths are 2 for "Al Ahly KSA" and then 3 for "Al Ahly". After each choice
        ' the LoadCompleted count should be 1 and then 2, which is width - 1.
        For Each theme In {"Al Ahly KSA", "Al Ahly"}
            width += 1
            Using image As New Drawing.Bitmap(width, 1)
                image.Save(Path.Combine(Themes, theme, "Preview.png"), Drawing.Imaging.ImageFormat.Png)
            End Using
            Combo.SelectedItem = theme
            ' The load is asynchronous. Waiting for this choice's load count means a stale earlier
            ' image cannot pass the width check.
            Pump(Function() loads = width - 1)
            Assert.Equal(width, picture.Image.Width)
        Next
    End Sub

    <Fact>
    Public Sub ApplyCopiesTheThemeAndMergesTheNext()
        ' Both themes have a StartScreen.png, but only Lazio has OnlyLazio.txt. The second APPLY
        ' must overwrite the shared file and keep the other, so it merges into the folder rather
        ' than replacing it.
        File.WriteAllText(Path.Combine(Themes, "Lazio", "download", "StartScreen.png"), "Lazio")
        File.WriteAllText(Path.Combine(Themes, "Lazio", "download", "OnlyLazio.txt"), "Lazio")
        File.WriteAllText(Path.Combine(Themes, "Roma", "download", "StartScreen.png"), "Roma")

        Combo.SelectedItem = "Lazio"
        Assert.Equal("Done..Enjoy With Zenretra Brivilia!!", ClickApply())
        Assert.Equal("Lazio", File.ReadAllText(Path.Combine(Download, "StartScreen.png")))

        Combo.SelectedItem = "Roma"
        Assert.Equal("Done..Enjoy With Zenretra Brivilia!!", ClickApply())
        Assert.Equal("Roma", File.ReadAllText(Path.Combine(Download, "StartScreen.png")))
        Assert.Equal("Lazio", File.ReadAllText(Path.Combine(Download, "OnlyLazio.txt")))
    End Sub

    <Fact>
    Public Sub ApplyWithNoThemeOnlyShowsTheMessage()
        Assert.Equal("Done..Enjoy With Zenretra Brivilia!!", ClickApply())
        ' With nothing selected, APPLY still shows the message but writes no files.
        Assert.False(Directory.Exists(Download))
    End Sub

    ' Needs stubs/ on PATH, as the README's commands put it.
    <Fact>
    Public Sub ClickingTheLinkRunsTheBrowserWithItsAddress()
        Dim log = Path.GetTempFileName()
        ' The stub browser appends its argument to this log, and it inherits the variable from
        ' this process.
        Environment.SetEnvironmentVariable("STUB_BROWSER_LOG", log)
        Dim link = CType(Window.Controls("LinkLabel1"), LinkLabel)
        ' OnLinkClicked is protected, so it is called through reflection to raise LinkClicked as a
        ' real click on the first link would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        ' The browser runs as a separate process, so the test waits until it has written to the
        ' log.
        Pump(Function() File.ReadAllText(log) <> "")
        Assert.Equal("WWW.PREVIEWS-20.EXAMPLE" & vbLf, File.ReadAllText(log))
        File.Delete(log)
    End Sub

    ''' <summary>Clicks APPLY and returns the text of the message box it shows, which a timer closes.</summary>
    Private Function ClickApply() As String
        Dim message As String = Nothing
        ' PerformClick blocks while the message box runs its modal loop. That loop still processes
        ' this timer's ticks, so the tick handler can read the text and close the box.
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        ' Any open form other than Window is taken to be the
                                        ' message box. Before the box appears, the tick returns
                                        ' and tries again 200 ms later.
                                        Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(open) open IsNot Window)
                                        If box Is Nothing Then Return
                                        message = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                                        box.Close()
                                    End Sub
            closer.Start()
            Window.Button1.PerformClick()
        End Using
        Return message
    End Function

    Private Shared Sub Pump(done As Func(Of Boolean))
        ' Messages are pumped for up to ten seconds. If the condition still fails after the
        ' deadline, the final assert fails the test.
        Dim deadline = Date.Now.AddSeconds(10)
        While Not done() AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(done())
    End Sub
End Class
