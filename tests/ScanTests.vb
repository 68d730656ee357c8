''' <summary>
''' Drives the shared default main form through scans of the fixed temp tree, checking the output in
''' Text, List and Grid styles and the effect of each option. Each test first takes the form from
''' MainForm, which clears the options left by earlier tests. It then sets its own options and
''' clicks btn01 to scan. The last two tests call DirScanner directly to check the total sizes and
''' progress reports.
''' </summary>
Public Class ScanTests

    ''' <summary>
    ''' Twelve spaces make one Indent per level below the selected path, so second-level entries
    ''' carry two.
    ''' </summary>
    Private Const Indent As String = "            "

    <Fact>
    Public Sub TextStylePrintsEachFolderAndFileIndentedByLevel()
        Dim form = MainForm()
        form.chk01.Checked = True
        form.btn01.PerformClick()

        ' Only the Text style begins with the selected path line, and files come before the
        ' subfolder at each level.
        Assert.Equal({"Selected Path = " & Tree, "a.txt", "sub", Indent & "b.txt", Indent & "deep", Indent & Indent & "c.txt"}, TextLines(form))
    End Sub

    <Fact>
    Public Sub ListStyleListsFilesOfEveryLevelWithTheirSizeWhenShown()
        Dim form = MainForm()
        form.rb01.Checked = True
        form.chk01.Checked = True
        form.btn01.PerformClick()
        Dim names = form.lstResult.Items.Cast(Of ListViewItem).Select(Function(item) item.Text)
        Assert.Equal({"a.txt", "sub", Indent & "b.txt", Indent & "deep", Indent & Indent & "c.txt"}, names)

        form.chk02.Checked = True
        form.btn01.PerformClick()
        Assert.Equal("100 B", form.lstResult.Items(0).SubItems(1).Text)
        Assert.Equal(Indent & "b.txt", form.lstResult.Items(2).Text)
        ' 3000 / 1024 ≈ 2.93 KB, and the concatenation formats the number with the current
        ' culture's decimal separator.
        Assert.Equal(2.93 & " KB", form.lstResult.Items(2).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub GridStyleShowsTheSizeColumnOnlyWithShowSize()
        Dim form = MainForm()
        form.rb02.Checked = True
        form.btn01.PerformClick()
        ' With chk01 cleared, only the folders sub and deep appear.
        Assert.Equal(2, form.dgvResult.Rows.Count)
        Assert.Equal(Indent & "deep", form.dgvResult.Rows(1).Cells(0).Value)
        Assert.False(form.dgvResult.Columns(1).Visible)

        form.chk02.Checked = True
        form.btn01.PerformClick()
        Assert.True(form.dgvResult.Columns(1).Visible)
        ' deep holds only c.txt, so 1200 / 1024 ≈ 1.17 KB.
        Assert.Equal(1.17 & " KB", form.dgvResult.Rows(1).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub LimitedToNSubFoldersListsNothingDeeper()
        Dim form = MainForm()
        form.chk00.Checked = True
        form.txt01.Text = "2"
        form.chk01.Checked = True
        form.btn01.PerformClick()

        ' A limit of 2 keeps deep but drops c.txt, which sits one level below it.
        Assert.Equal({"Selected Path = " & Tree, "a.txt", "sub", Indent & "b.txt", Indent & "deep"}, TextLines(form))
    End Sub

    <Fact>
    Public Sub ShowSizeGivesFileSizesAndWholeFolderSizes()
        Dim form = MainForm()
        form.chk01.Checked = True
        form.chk02.Checked = True
        form.btn01.PerformClick()
        Dim lines = TextLines(form)

        Assert.Equal("a.txt        {Size=100 B}", lines(1))
        ' A folder's size includes its nested files: 3000 + 1200 = 4200 B, and 4200 / 1024 ≈ 4.1
        ' KB.
        Assert.Equal("sub        {Size=" & 4.1 & " KB}", lines(2))
    End Sub

    <Fact>
    Public Sub SymbolPrefixesEachEntry()
        Dim form = MainForm()
        form.chk03.Checked = True
        form.cb00.SelectedItem = "|==>"
        form.btn01.PerformClick()

        Assert.Equal({"Selected Path = " & Tree, "|==>sub", Indent & "|==>deep"}, TextLines(form))
    End Sub

    <Fact>
    Public Sub FileSizeLimitKeepsOnlyFilesWithinIt()
        Dim form = MainForm()
        form.chk01.Checked = True
        form.chk04.Checked = True
        Dim listedFiles = Function() TextLines(form).Select(Function(line) line.Trim()).Where(Function(line) line.EndsWith(".txt")).ToArray()

        form.rb03.Checked = True
        form.txt02.Text = "2K"
        form.btn01.PerformClick()
        ' 2K is 2048 B, so a.txt (100 B) and c.txt (1200 B) fit, while b.txt (3000 B) does not.
        Assert.Equal({"a.txt", "c.txt"}, listedFiles())

        form.rb04.Checked = True
        form.txt03.Text = "1K"
        form.txt05.Text = "2.5K"
        form.btn01.PerformClick()
        ' The range from 1024 B to 2560 B holds only c.txt.
        Assert.Equal({"c.txt"}, listedFiles())

        form.rb05.Checked = True
        form.txt04.Text = "1.4K"
        form.btn01.PerformClick()
        ' 1.4K is 1433.6 B, and only b.txt is larger.
        Assert.Equal({"b.txt"}, listedFiles())
    End Sub

    <Fact>
    Public Sub StopEndsARunningScanEarly()
        Dim form = MainForm()
        form.chk01.Checked = True
        Dim clickStop As EventHandler = Sub() If form.txtResults.Text.Contains("a.txt") Then form.btn02.PerformClick()
        AddHandler form.txtResults.TextChanged, clickStop
        Try
            form.btn01.PerformClick()
        Finally
            RemoveHandler form.txtResults.TextChanged, clickStop
        End Try

        ' An unstopped scan gives six lines; stopping once a.txt appears must cut it short while
        ' keeping at least the header and a.txt.
        Assert.InRange(TextLines(form).Length, 2, 5)
    End Sub

    <Fact>
    Public Sub ScanFolderCountsEveryFileAndReportsEachFolderWithFilesHidden()
        MainForm()
        Dim extra As String = Path.Combine(Tree, "e.txt")
        File.WriteAllBytes(extra, New Byte(49) {})
        Try
            Dim scanner As New Global.QuariTo.DirScanner()
            Dim reported As New List(Of Integer)
            AddHandler scanner.ScanProgress, Sub(count) reported.Add(count)

            ' 100 + 50 + 3000 + 1200 = 4350 B, with e.txt included.
            Assert.Equal(4350L, scanner.ScanFolder(Tree))
            ' There is one report per folder below the root, counting 1 then 2.
            Assert.Equal({1, 2}, reported)
        Finally
            ' Removing e.txt keeps the shared tree as the other tests expect it.
            File.Delete(extra)
        End Try
    End Sub

    <Fact>
    Public Sub ScanTimerFolderReturnsTheTreesTotalSize()
        ' 100 + 3000 + 1200 = 4300 B.
        Assert.Equal(4300L, New Global.QuariTo.DirScanner().ScanTimerFolder(Tree))
    End Sub

End Class
