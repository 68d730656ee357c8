' The tests drive the program's default main form, which is shared, so none may run in parallel.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module MainFormDriver

    ''' <summary>
    ''' root: a.txt (100 B), sub\b.txt (3000 B), sub\deep\c.txt (1200 B); one file and at most one
    ''' folder at each level, so the scan's order is fixed.
    ''' </summary>
    Friend ReadOnly Tree As String = MakeTree()

    Private Function MakeTree() As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "QuariTo.Tests")
        If Directory.Exists(root) Then Directory.Delete(root, True)
        Directory.CreateDirectory(Path.Combine(root, "sub", "deep"))
        File.WriteAllBytes(Path.Combine(root, "a.txt"), New Byte(99) {})
        File.WriteAllBytes(Path.Combine(root, "sub", "b.txt"), New Byte(2999) {})
        File.WriteAllBytes(Path.Combine(root, "sub", "deep", "c.txt"), New Byte(1199) {})
        Return root
    End Function

    ''' <summary>
    ''' The default main form, shown, with Text Style chosen, every option cleared and the tree as
    ''' its path.
    ''' </summary>
    Friend Function MainForm() As Global.QuariTo.frm_Main
        Dim form As Global.QuariTo.frm_Main = Global.QuariTo.My.MyProject.Forms.frm_Main
        form.Show()
        For Each box As CheckBox In {form.chk00, form.chk01, form.chk02, form.chk03, form.chk04}
            box.Checked = False
        Next
        form.rb00.Checked = True
        form.txt00.Text = Tree
        Return form
    End Function

    Friend Function TextLines(ByVal form As Global.QuariTo.frm_Main) As String()
        Return form.txtResults.Text.Split({vbCrLf}, StringSplitOptions.None)
    End Function

End Module
