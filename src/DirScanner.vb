''' <summary>
''' Walks a folder tree depth-first and writes each file and subfolder name, indented by depth, into
''' frm_Main's grid and text box, and for one option its list view too. It also sums file lengths
''' into a total that the top-level call returns. ScanFolder reads its filters straight from the
''' form's controls and from the shared Range, MinSize, MaxSize and depth fields. It passes sizes
''' through CheckSize and Ranged, and formats them with FormatFileSize and with FormatFolderSize,
''' which sums whole subtrees through FSize. ScanTimerFolder is a separate walk that lists nothing:
''' it only totals sizes and reports progress on a three-second timer that carries a cancel flag.
''' Both recursions add to the instance fields totalSize and nFolders, which nothing here resets, so
''' a second scan on the same instance adds onto the first.
''' </summary>
Public Class DirScanner

    ''' <summary>
    ''' Raised once per subfolder, just before ScanFolder descends into it; the count runs across
    ''' the whole tree, not per level.
    ''' </summary>
    Public Event ScanProgress(ByVal foldersScanned As Integer)
    ''' <summary>
    ''' Shared by every recursion level: nested calls add to it, and their return values are
    ''' ignored, so only the outermost return carries the full sum.
    ''' </summary>
    Dim totalSize As Long
    Dim nFolders As Integer
    Public Shared BaseDepth As Integer
    ''' <summary>
    ''' Files deeper than this end the file loop when DepthLimited is set, while subfolders deeper
    ''' than it end the folder loop when chk00 is checked.
    ''' </summary>
    Public Shared DepthLimit As Integer
    Public Shared DepthLimited As Boolean
    ''' <summary>
    ''' Range picks which limits CheckSize applies: "None", "Min", "Max" or "Both". Any other value
    ''' lets every file pass.
    ''' </summary>
    Public Shared MinSize As String = ""
    Public Shared MaxSize As String = ""
    Public Shared Range As String = "None"

    ''' <summary>
    ''' Returns totalSize after this level and all nested levels have added to it. A stop request
    ''' returns Nothing, which for a Long is 0.
    ''' </summary>
    Public Function ScanFolder(ByVal folder As String) As Long
        Dim prefix As String
        ' The prefix goes before every listed name, after any depth indent.
        If frm_Main.chk03.Checked = True Then
            prefix = frm_Main.cb00.Text
        Else
            prefix = ""
        End If
        ' An entry's depth is its separator segment count minus the root's. Example: C:\Data has 2
        ' segments, C:\Data\a.txt has 3 (depth 1, no indent), and C:\Data\sub\b.txt has 4 (depth
        ' 2, one 12-space indent). Under Mono the separator is "/".
        Dim rootCount As Integer = Split(frm_Main.txt00.Text, IO.Path.DirectorySeparatorChar).Length

        ' handle files
        On Error Resume Next
        ' While On Error Resume Next is in force, an exception raised here or inside a called
        ' helper skips the whole statement that raised it, output included. One case is FSize
        ' meeting an unreadable folder. The scan then carries on.
        For Each FoundFile As String In IO.Directory.GetFiles(folder)
            ' Keeps the form responsive and lets a stop request set frm_Main.stoped, which is
            ' checked below.
            Application.DoEvents()
            Dim finfo As IO.FileInfo = New IO.FileInfo(FoundFile)
            ' The length is added before any filter, so files that are not listed still count
            ' toward the total.
            totalSize += finfo.Length
            ' When chk01 is clear no files are listed at this level, though every file's length
            ' is still added.
            If frm_Main.chk01.Checked = False Then GoTo nextStep
            ' Size Range Checked Changed
            If frm_Main.chk04.Checked Then
                ' The size range only decides what is listed; the length was already added to
                ' totalSize.
                If Not CheckSize(finfo.Length) Then
                    GoTo nextStep
                End If
            End If
            If frm_Main.stoped Then Return Nothing
            Dim segmentCount As Integer = Split(FoundFile, IO.Path.DirectorySeparatorChar).Length
            ' All files in one folder share one depth, so once one file is too deep the rest are
            ' too, and the loop ends instead of skipping each one.
            If DepthLimited = True And (segmentCount - rootCount) > DepthLimit Then
                Exit For
            Else
            End If
            ' A depth of 0 or less matches neither branch, so nothing is listed. For example, if
            ' txt00 holds C:\Data\ with a trailing separator, Split gives 3 segments, and
            ' C:\Data\a.txt, also 3 segments, gets depth 0. Depth is measured against txt00, not
            ' against the folder argument.
            If (segmentCount - rootCount) = 1 Then
                ' chk02 adds the size column and the {Size=...} suffix. rb00 and rb02 write the
                ' same entry to the grid and the text box, only in a different order. rb01 also
                ' adds a ListViewItem. With no radio button checked, nothing is listed.
                If frm_Main.chk02.Checked = True Then
                    If frm_Main.rb00.Checked Then
                        frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name, FormatFileSize(FoundFile))
                        ' Each entry rebuilds the whole text by concatenation, giving lines such
                        ' as "a.txt        {Size=1.5 KB}". FormatFileSize reads the file info
                        ' again on every call.
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name & "        {Size=" & FormatFileSize(FoundFile) & "}"
                    ElseIf frm_Main.rb01.Checked Then
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name & "        {Size=" & FormatFileSize(FoundFile) & "}"
                        Dim i As New ListViewItem
                        i.Text = prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name
                        ' The list view gets the size as a subitem only in this chk02 branch; the
                        ' unsized branch adds just the name.
                        i.SubItems.Add(FormatFileSize(FoundFile))
                        frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name, FormatFileSize(FoundFile))
                        frm_Main.lstResult.Items.Add(i)
                    ElseIf frm_Main.rb02.Checked Then
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name & "        {Size=" & FormatFileSize(FoundFile) & "}"
                        frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name, FormatFileSize(FoundFile))
                    End If
                Else
                    If frm_Main.rb00.Checked Then
                        frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name)
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name
                    ElseIf frm_Main.rb01.Checked Then
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name
                        frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name)
                        Dim i As New ListViewItem
                        i.Text = prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name
                        frm_Main.lstResult.Items.Add(i)
                    ElseIf frm_Main.rb02.Checked Then
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name
                        frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetFileInfo(FoundFile).Name)
                    End If
                End If
            ElseIf (segmentCount - rootCount) > 1 Then
                ' The indent is one 12-space block per level beyond the first: depth 3 gives 24
                ' spaces, then the prefix.
                Dim subSeprartor As Integer = (segmentCount - rootCount)
                Dim tabSubSeprartor As String = ""
                For level As Integer = 1 To (subSeprartor - 1)
                    tabSubSeprartor &= "            "
                Next
                tabSubSeprartor &= prefix
                If frm_Main.chk02.Checked = True Then
                    If frm_Main.rb00.Checked Then
                        frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name, FormatFileSize(FoundFile))
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name & "        {Size=" & FormatFileSize(FoundFile) & "}"
                    ElseIf frm_Main.rb02.Checked Then
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name & "        {Size=" & FormatFileSize(FoundFile) & "}"
                        frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name, FormatFileSize(FoundFile))
                    ElseIf frm_Main.rb01.Checked Then
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name & "        {Size=" & FormatFileSize(FoundFile) & "}"

                        Dim i As New ListViewItem
                        i.Text = tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name
                        frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name, FormatFileSize(FoundFile))
                        i.SubItems.Add(FormatFileSize(FoundFile))
                        frm_Main.lstResult.Items.Add(i)
                    End If
                Else
                    If frm_Main.rb00.Checked Then
                        frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name)
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name
                    ElseIf frm_Main.rb02.Checked Then
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name
                        frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name)
                    ElseIf frm_Main.rb01.Checked Then
                        frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name
                        frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name)
                        Dim i As New ListViewItem
                        i.Text = tabSubSeprartor & FileIO.FileSystem.GetFileInfo(FoundFile).Name
                        frm_Main.lstResult.Items.Add(i)
                    End If
                End If
            End If
nextStep:
        Next

        ' get files in child folders
        For Each nextFolder As String In IO.Directory.GetDirectories(folder)
            ' A folder's depth counts like a file's: C:\Data\sub has 3 segments against the root's
            ' 2, so depth 1.
            Dim segmentCount As Integer = Split(nextFolder, IO.Path.DirectorySeparatorChar).Length
            ' All subfolders of one folder share one depth, so exiting here stops both listing and
            ' recursion below DepthLimit. With DepthLimit 1, C:\Data\sub is listed and scanned,
            ' but inside it C:\Data\sub\deep has depth 2, so the loop ends and nothing under deep
            ' is listed or added to totalSize.
            If frm_Main.chk00.Checked = True And (segmentCount - rootCount) > DepthLimit Then
                Exit For
            Else
                If nextFolder Is Nothing Then
                    Return Nothing
                Else
                    If (segmentCount - rootCount) = 1 Then
                        If frm_Main.chk02.Checked = True Then
                            If frm_Main.rb00.Checked Then
                                ' Every FormatFolderSize call walks the folder's whole subtree
                                ' again, so a sized row costs two or three full walks, and an
                                ' outer folder's files are re-read once for each level above them.
                                frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name, FormatFolderSize(nextFolder))
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name & "        {Size=" & FormatFolderSize(nextFolder) & "}"
                            ElseIf frm_Main.rb02.Checked Then
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name & "        {Size=" & FormatFolderSize(nextFolder) & "}"
                                frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name, FormatFolderSize(nextFolder))
                            ElseIf frm_Main.rb01.Checked Then
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name & "        {Size=" & FormatFolderSize(nextFolder) & "}"
                                frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name, FormatFolderSize(nextFolder))
                                Dim i As New ListViewItem
                                i.Text = prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name
                                i.SubItems.Add(FormatFolderSize(nextFolder))
                                frm_Main.lstResult.Items.Add(i)
                            End If
                        Else
                            If frm_Main.rb00.Checked Then
                                frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name)
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name
                            ElseIf frm_Main.rb02.Checked Then
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name
                                frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name)
                            ElseIf frm_Main.rb01.Checked Then
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name
                                frm_Main.dgvResult.Rows.Add(prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name)
                                Dim i As New ListViewItem
                                i.Text = prefix & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name
                                frm_Main.lstResult.Items.Add(i)
                            End If
                        End If
                    ElseIf (segmentCount - rootCount) > 1 Then
                        Dim subSeprartor As Integer = (segmentCount - rootCount)
                        Dim tabSubSeprartor As String = ""
                        For level As Integer = 1 To (subSeprartor - 1)
                            tabSubSeprartor &= "            "
                        Next
                        tabSubSeprartor &= prefix
                        If frm_Main.chk02.Checked = True Then
                            If frm_Main.rb00.Checked Then
                                frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name, FormatFolderSize(nextFolder))
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name & "        {Size=" & FormatFolderSize(nextFolder) & "}"
                            ElseIf frm_Main.rb02.Checked Then
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name & "        {Size=" & FormatFolderSize(nextFolder) & "}"
                                frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name, FormatFolderSize(nextFolder))
                            ElseIf frm_Main.rb01.Checked Then
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name & "        {Size=" & FormatFolderSize(nextFolder) & "}"
                                frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name, FormatFolderSize(nextFolder))
                                Dim i As New ListViewItem
                                i.Text = tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name
                                i.SubItems.Add(FormatFolderSize(nextFolder))
                                frm_Main.lstResult.Items.Add(i)
                            End If
                        Else
                            If frm_Main.rb00.Checked Then
                                frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name)
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name
                            ElseIf frm_Main.rb02.Checked Then
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name
                                frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name)
                            ElseIf frm_Main.rb01.Checked Then
                                frm_Main.txtResults.Text = frm_Main.txtResults.Text & vbCrLf & tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name
                                frm_Main.dgvResult.Rows.Add(tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name)
                                Dim i As New ListViewItem
                                i.Text = tabSubSeprartor & FileIO.FileSystem.GetDirectoryInfo(nextFolder).Name
                                frm_Main.lstResult.Items.Add(i)
                            End If
                        End If
                    End If
                End If
            End If

            ' The count and the event come after the folder's row is written and before its
            ' contents, so a stop takes effect before descending.
            nFolders += 1
            RaiseEvent ScanProgress(nFolders)
            If frm_Main.stoped Then Return Nothing

            ' The nested call's return value is dropped; it contributes only through the shared
            ' totalSize.
            ScanFolder(nextFolder)

        Next
        Return totalSize
    End Function
    ''' <summary>
    ''' The thresholds are strict: 1024 bytes shows "1024 B", 1536 shows "1.5 KB", and 5368709120
    ''' shows "5 GB". Values are rounded to two decimals, and joining the Double to text uses the
    ''' current culture's decimal separator.
    ''' </summary>
    Private Function FormatFileSize(file As String) As String
        Dim res As String = "0"
        Dim size As Double = FileIO.FileSystem.GetFileInfo(file).Length
        Dim ext As String = ""
        If size > 1073741824 Then
            size = Math.Round(((size / 1024) / 1024) / 1024, 2)
            ext = " GB"
        ElseIf size > 1048576 Then
            size = Math.Round((size / 1024) / 1024, 2)
            ext = " MB"
        ElseIf size > 1024 Then
            size = Math.Round(size / 1024, 2)
            ext = " KB"
        Else : ext = " B"
        End If
        res = size & ext
        Return res
    End Function
    ''' <summary>
    ''' Uses the same thresholds and rounding as FormatFileSize, applied to the total of every file
    ''' under the folder whose path arrives in file.
    ''' </summary>
    Private Function FormatFolderSize(file As String) As String
        Dim res As String = "0"
        Dim di As New System.IO.DirectoryInfo(file) : Dim diSize As Double = FSize(di)
        Dim ext As String = ""
        If diSize > 1073741824 Then
            diSize = Math.Round(((diSize / 1024) / 1024) / 1024, 2)
            ext = " GB"
        ElseIf diSize > 1048576 Then
            diSize = Math.Round((diSize / 1024) / 1024, 2)
            ext = " MB"
        ElseIf diSize > 1024 Then
            diSize = Math.Round(diSize / 1024, 2)
            ext = " KB"
        Else : ext = " B"
        End If
        res = diSize & ext
        Return res
    End Function
    ''' <summary>
    ''' Adds every file length under dirInfo, recursing without any depth limit or size filter, so a
    ''' folder's shown size can include files that were not listed. Access errors are not caught
    ''' here; they propagate to the caller.
    ''' </summary>
    Private Function FSize(ByVal dirInfo As System.IO.DirectoryInfo) As Long
        Dim size As Long = 0
        For Each fi As System.IO.FileInfo In dirInfo.GetFiles()
            size += fi.Length
        Next
        For Each di As System.IO.DirectoryInfo In dirInfo.GetDirectories()
            size += FSize(di)
        Next
        Return size
    End Function
    ''' <summary>
    ''' Both bounds are inclusive. With Range "Both", MinSize "1K" and MaxSize "2K", lengths 1024
    ''' and 2048 pass, while 1000 and 3000 fail. The limits are parsed again for every file, and And
    ''' evaluates both comparisons.
    ''' </summary>
    Private Function CheckSize(ByVal fSize As Long) As Boolean
        Dim res As Boolean = True
        If Range = "None" Then
            res = True
        ElseIf Range = "Min" Then
            If fSize >= Ranged(MinSize) Then
                res = True
            Else : res = False
            End If
        ElseIf Range = "Max" Then
            If fSize <= Ranged(MaxSize) Then
                res = True
            Else : res = False
            End If
        ElseIf Range = "Both" Then
            If fSize >= Ranged(MinSize) And fSize <= Ranged(MaxSize) Then
                res = True
            Else : res = False
            End If
        End If
        Return res
    End Function
    ''' <summary>
    ''' Parses a limit that ends in an uppercase unit letter: "2K" gives 2048 and "10M" gives
    ''' 10485760. Any other ending, including an empty string, yields 0, so an empty MaxSize passes
    ''' only zero-length files. Text that is not numeric makes CDbl throw. Replace removes every
    ''' occurrence of the letter, not just the last one.
    ''' </summary>
    Private Function Ranged(ByVal mSize As String) As Long
        Dim bytes As Long
        ' "500B" gives 500. "2KB" also ends with B and takes this branch; removing B leaves "2K",
        ' which is not numeric.
        If mSize.EndsWith("B") Then
            ' Assigning the Double to a Long rounds to the nearest whole number, with halves going
            ' to the even one, so "2.5B" gives 2.
            bytes = CDbl(mSize.Replace("B", ""))
        ElseIf mSize.EndsWith("K") Then
            ' Fractions are allowed before rounding: "1.5K" gives 1536.
            bytes = CDbl(mSize.Replace("K", "")) * 1024
        ElseIf mSize.EndsWith("M") Then
            bytes = CDbl(mSize.Replace("M", "")) * 1024 * 1024
        ElseIf mSize.EndsWith("G") Then
            bytes = CDbl(mSize.Replace("G", "")) * 1024 * 1024 * 1024
        ElseIf mSize.EndsWith("T") Then
            ' The product is rounded into a Long, so 8388608T or more overflows and throws an
            ' OverflowException.
            bytes = CDbl(mSize.Replace("T", "")) * 1024 * 1024 * 1024 * 1024
        End If
        Return bytes
    End Function
    ''' <summary>
    ''' The handler sets cancel to True to stop. The count passed is nFolders at the moment of the
    ''' report.
    ''' </summary>
    Public Event ScanTimerProgress(ByVal foldersScanned As Integer, ByRef cancel As Boolean)
    ''' <summary>
    ''' Holds the millisecond time of the last report. 0 means not yet started, and it is not
    ''' cleared when a scan ends.
    ''' </summary>
    Private start As Double
    ''' <summary>
    ''' Totals file sizes through the whole tree and ignores the form's filters and depth limits.
    ''' Like ScanFolder, it returns the shared running totalSize.
    ''' </summary>
    Public Function ScanTimerFolder(ByVal folder As String) As Long
        ' timer-based scanning

        ' raises the progress event at most every three seconds
        Const triggerTime As Double = 3000   ' 3000 millisecs

        ' timer
        If start = Nothing Then start = Now.Ticks / TimeSpan.TicksPerMillisecond

        ' get files in current folder
        For Each file As String In IO.Directory.GetFiles(folder)
            ' get total size of folder
            Dim finfo As IO.FileInfo = New IO.FileInfo(file)
            ' Every file is counted. Nothing here yields to the message loop, so the form stays
            ' unresponsive during this walk.
            totalSize += finfo.Length
        Next


        ' get files in child folders
        For Each nextFolder As String In IO.Directory.GetDirectories(folder)
            ' trigger timer
            If Now.Ticks / TimeSpan.TicksPerMillisecond > start + triggerTime Then
                ' The clock is checked only when a subfolder is about to be entered. A folder
                ' whose files take long to read therefore raises no report until the walk reaches
                ' its next subfolder.
                Dim cancel As Boolean
                RaiseEvent ScanTimerProgress(nFolders, cancel)
                ' Exit Function leaves only this level, returning 0. The calling level ignores
                ' that value and continues with its own remaining subfolders, so another report
                ' can come after another three seconds.
                If cancel Then Exit Function
                ' restart timer
                start = Now.Ticks / TimeSpan.TicksPerMillisecond
            End If

            ' The count is taken before descending, so a report includes folders whose scan has
            ' not finished.
            nFolders += 1

            ' recursive
            ScanTimerFolder(nextFolder)

        Next

        ' return totalSize to app so it can display total size of folder
        Return totalSize

    End Function
End Class
