''' <summary>
''' Lets the user pick a theme from ComboBox1, previews it, and copies its files into the download
''' folder beside the executable. Every item string in the designer list is also a folder name under
''' "GARTALIN START SCREEN SELECTOR" in Application.StartupPath. Adding a theme means adding the item,
''' the folder, and a branch in both handlers, all spelled identically.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Runs on every selection change and only sets ImageLocation. It reads and writes no theme
    ''' files, so the user can preview any number of items without touching the download folder
    ''' beside the executable.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged


        ' The branches are separate If blocks, not ElseIf, so every comparison runs on each
        ' change. The literals are all distinct, so at most one branch matches. When nothing is
        ' selected, SelectedItem is Nothing, which compares as an empty string and matches no
        ' literal, so the picture keeps its previous image.
        If ComboBox1.SelectedItem = "PES 2021" Then

            ' The path is StartupPath, then the selector folder, then the item text, then
            ' Preview.png. For example, with StartupPath C:\Tool and item X it becomes
            ' C:\Tool\GARTALIN START SCREEN SELECTOR\X\Preview.png.
            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\PES 2021\Preview.png"
        End If
        ' The comparison is whole-string equality and is case-sensitive under the default Option
        ' Compare Binary. If an item text differs from its literal by even one character, that
        ' item matches no branch and the preview does not change.
        If ComboBox1.SelectedItem = "Manchester City" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Manchester City\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Manchester United" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Manchester United\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Liverpool" Then

            ' Each branch repeats the same path template with only the folder name changed. A
            ' theme whose folder lacks Preview.png still reaches this assignment; whatever happens
            ' next is up to the PictureBox.
            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Liverpool\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Chelsea" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Chelsea\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Arsenal" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Arsenal\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Tottenham" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Tottenham\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Real Madrid" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Real Madrid\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Barcelona" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Barcelona\Preview.png"
        End If
        ' This literal, the designer item and the folder on disk must be the identical string. The
        ' same string appears again in the copy handler, so a rename has to be made in all four
        ' places.
        If ComboBox1.SelectedItem = "Atltico Madrid" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Atltico Madrid\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Juventus" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Juventus\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Lazio" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Lazio\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Napoli" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Napoli\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Roma" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Roma\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Milan" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Milan\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Inter Milan" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Inter Milan\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Bayern Munich" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Bayern Munich\Preview.png"
        End If
        ' Item text with spaces is used as-is as a folder name, so the folder on disk must contain
        ' the same spaces.
        If ComboBox1.SelectedItem = "Borussia Dortmund" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Borussia Dortmund\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Leipzig" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Leipzig\Preview.png"
        End If
        If ComboBox1.SelectedItem = "PSG" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\PSG\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Lyon" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Lyon\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Monaco" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Monaco\Preview.png"
        End If
        ' As with every branch, this literal is used verbatim as the folder name. Changing its
        ' spelling here without renaming the folder would point the preview at a path that does
        ' not exist.
        If ComboBox1.SelectedItem = "Marsellia" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Marsellia\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Ajax" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Ajax\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Al Ahly" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Al Ahly\Preview.png"
        End If
        If ComboBox1.SelectedItem = "El Zamalek" Then
            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\El Zamalek\Preview.png"
        End If
        ' This item starts with the same words as an earlier one. Because = compares whole strings
        ' and not prefixes, each item selects only its own folder.
        If ComboBox1.SelectedItem = "Al Ahly KSA" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Al Ahly KSA\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Hilal KSA" Then

            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Hilal KSA\Preview.png"
        End If
        If ComboBox1.SelectedItem = "Ittihad KSA" Then

            ' This is the last branch of the chain. A new theme needs a branch here and a matching
            ' one in Button1_Click; the order of branches in either chain has no effect on which
            ' folder is used.
            PictureBox1.ImageLocation = Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Ittihad KSA\Preview.png"
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the source path from SelectedItem on each click, so it does not depend on the
    ''' preview handler having run. It copies the theme's download subfolder into a single download
    ''' folder directly under StartupPath.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Same chain pattern as the preview handler, so at most one CopyDirectory call runs per
        ' click. With no selection, SelectedItem is Nothing and no copy happens.
        If ComboBox1.SelectedItem = "PES 2021" Then

            ' With overwrite set to True, CopyDirectory creates the destination if it is missing
            ' and replaces files of the same name. Files already in the destination that the
            ' source lacks are kept, so picking another theme later writes its files over the
            ' earlier set. For example, with StartupPath C:\Tool and item X, files go from
            ' C:\Tool\GARTALIN START SCREEN SELECTOR\X\download to C:\Tool\download.
            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\PES 2021\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Manchester City" Then

            ' If the theme's download subfolder does not exist, CopyDirectory throws
            ' DirectoryNotFoundException. The click then ends before the message box is shown.
            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Manchester City\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Manchester United" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Manchester United\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Liverpool" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Liverpool\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Chelsea" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Chelsea\download", Application.StartupPath & "\download", True)
        End If
        ' This branch and the next are in the reverse order of their counterparts in the preview
        ' handler. Only one can match, so the order changes nothing.
        If ComboBox1.SelectedItem = "Tottenham" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Tottenham\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Arsenal" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Arsenal\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Real Madrid" Then

            ' CopyDirectory runs synchronously on the UI thread, so the form stops responding
            ' until every file of the selected theme has been copied.
            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Real Madrid\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Barcelona" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Barcelona\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Atltico Madrid" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Atltico Madrid\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Juventus" Then

            ' Every branch shares the same destination folder. Only the source subfolder differs
            ' between themes.
            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Juventus\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Lazio" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Lazio\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Napoli" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Napoli\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Roma" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Roma\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Milan" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Milan\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Inter Milan" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Inter Milan\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Bayern Munich" Then

            ' The source path appends \download to the same folder that holds Preview.png, so each
            ' theme folder needs both entries for preview and copy to work.
            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Bayern Munich\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Borussia Dortmund" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Borussia Dortmund\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Leipzig" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Leipzig\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "PSG" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\PSG\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Lyon" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Lyon\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Monaco" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Monaco\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Marsellia" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Marsellia\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Ajax" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Ajax\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Al Ahly" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Al Ahly\download", Application.StartupPath & "\download", True)
        End If
        ' Like the matching preview branch, this one sits directly on the next line. The lack of a
        ' blank line has no effect on behaviour.
        If ComboBox1.SelectedItem = "El Zamalek" Then
            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\El Zamalek\download", Application.StartupPath & "\download", True)

        End If
        If ComboBox1.SelectedItem = "Al Ahly KSA" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Al Ahly KSA\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Hilal KSA" Then

            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Hilal KSA\download", Application.StartupPath & "\download", True)
        End If
        If ComboBox1.SelectedItem = "Ittihad KSA" Then

            ' This is the last copy branch. Adding a theme needs its branch here, kept identical
            ' in spelling to the literal in the preview handler.
            My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\GARTALIN START SCREEN SELECTOR\Ittihad KSA\download", Application.StartupPath & "\download", True)
        End If

        ' The message sits after the chain, outside every If. Because the copy blocks, it appears
        ' only after the copy call returns, and it does not name which theme was copied.
        MsgBox("Done..Enjoy With Zenretra Brivilia!!")

    End Sub

    ''' <summary>
    ''' Handles any click on LinkLabel1 and does not inspect which link area was clicked, so every
    ''' link region opens the same target.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Hands the fixed string to Process.Start. The returned Process is not kept, and nothing
        ' else on the form depends on it.
        Process.Start("WWW.PREVIEWS-20.EXAMPLE")
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

    End Sub
End Class
