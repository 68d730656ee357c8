' Main window for choosing a folder, setting scan options, running a directory scan through
' DirScanner and exporting the results. btn00 puts the chosen path in txt00. btn01 checks that a
' path was chosen, clears the three result views and shows the one picked by rb00 to rb02, then
' calls PrintDirectory. PrintDirectory copies the depth and size options onto shared DirScanner
' settings before it creates a new scanner and scans. Load attaches drag helpers to this form and
' the About form, then syncs the enabled state of dependent controls.
#Region "Imports"

Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Security.Permissions
Imports System.IO

#End Region

Public Class frm_Main

#Region "Private Variables"

#Region "Moving Forms"

    ''' <summary>
    ''' Each helper lets its window be dragged by its Label1. AboutMover works on the default
    ''' instance of frm_About, which bt03 later shows.
    ''' </summary>
    Private Mover As MoveFormWithoutBorder
    Private AboutMover As MoveFormWithoutBorder

#End Region

    ''' <summary>
    ''' A new scanner replaces this one at every PrintDirectory run.
    ''' </summary>
    Private objDirScanner As DirScanner

#End Region

#Region "Public Variables"
    ''' <summary>
    ''' btn02 sets this to True and each PrintDirectory run resets it to False. It is public, so
    ''' code outside the form can read it.
    ''' </summary>
    Public stoped As Boolean = False
#End Region

#Region "Private Event Handlers"
    ''' <summary>
    ''' Close the form directly
    ''' </summary>
    Private Sub btn03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn03.Click
        Me.Close()
    End Sub

    Private Sub btn01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn01.Click
        ' Only an empty string is rejected; a path of spaces passes this check.
        If txt00.Text = "" Then
            MsgBox("Select your directory to print.", MsgBoxStyle.OkOnly, "No directory")
            Exit Sub
        End If

        ' All three views are cleared, whichever one is about to be shown, so no output from an
        ' earlier run remains.
        Me.txtResults.Text = ""
        Me.lstResult.Items.Clear()
        Me.dgvResult.Rows.Clear()

        ' Only the view for the checked radio is shown. If none of rb00 to rb02 is checked,
        ' visibility stays as the last run left it. In grid mode, column 1 is shown only when
        ' chk02 is checked.
        If Me.rb00.Checked Then
            Me.txtResults.Visible = True
            Me.txtResults.Dock = DockStyle.Fill
            Me.lstResult.Visible = False
            Me.dgvResult.Visible = False
        ElseIf Me.rb01.Checked Then
            Me.txtResults.Visible = False
            Me.lstResult.Dock = DockStyle.Fill
            Me.lstResult.Visible = True
            Me.dgvResult.Visible = False
        ElseIf Me.rb02.Checked Then
            Me.txtResults.Visible = False
            Me.dgvResult.Dock = DockStyle.Fill
            Me.lstResult.Visible = False
            Me.dgvResult.Visible = True
            Me.dgvResult.Columns(1).Visible = Me.chk02.Checked
        End If


        PrintDirectory()
    End Sub

    Private Sub btn04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn04.Click
        ' Export needs text in txtResults, even for xls and csv, which read the grid. After any
        ' run PrintDirectory has written the selected path there, so this passes.
        If Me.txtResults.Text.Trim = "" Then
            MsgBox("No results to expoert.", MsgBoxStyle.Information, "Save")
            Exit Sub
        End If

        'Save the results in a text
        Dim Save As New SaveFileDialog
        Save.FileName = "CALRIVIO FoldersToPrint"
        Save.Filter = "Text File (*.txt)|*.txt|MS Excel 2003 (*.xls)|*.xls|CSV File (*.csv)|*.csv"
        Save.Title = "Save Report To Text"

        If Save.ShowDialog = DialogResult.OK Then
            ' The extension is matched ignoring case, so a name ending in ".TXT" is written as text.
            If Save.FileName.EndsWith(".txt", StringComparison.OrdinalIgnoreCase) Then
                ' False overwrites an existing file. The text is written in the system default
                ' ANSI encoding.
                FileIO.FileSystem.WriteAllText(Save.FileName, Me.txtResults.Text, False, System.Text.Encoding.Default)
            ElseIf Save.FileName.EndsWith(".xls", StringComparison.OrdinalIgnoreCase) Then
                ' The table takes one column per grid header, but each row copies only cells 0 and
                ' 1.
                Dim dt As New DataTable
                For Each Col As DataGridViewColumn In Me.dgvResult.Columns
                    dt.Columns.Add(Col.HeaderText)
                Next
                For Each row As DataGridViewRow In Me.dgvResult.Rows
                    dt.Rows.Add(row.Cells(0).Value, row.Cells(1).Value)
                Next
                Dim Exp As New CALRIVIOLib.ExportData.Export("Win")
                Exp.ExportDetails(dt, CALRIVIOLib.ExportData.Export.ExportFormat.Excel, Save.FileName)
            ElseIf Save.FileName.EndsWith(".csv", StringComparison.OrdinalIgnoreCase) Then
                Dim dt As New DataTable
                For Each Col As DataGridViewColumn In Me.dgvResult.Columns
                    dt.Columns.Add(Col.HeaderText)
                Next
                For Each row As DataGridViewRow In Me.dgvResult.Rows
                    dt.Rows.Add(row.Cells(0).Value, row.Cells(1).Value)
                Next
                Dim Exp As New CALRIVIOLib.ExportData.Export("Win")
                ' CSV output keeps table columns 0 and 1, headed "Name" and "Size".
                Dim cols() = New Integer() {0, 1}
                Dim headers() = New String() {"Name", "Size"}
                Exp.ExportDetails(dt, cols, headers, CALRIVIOLib.ExportData.Export.ExportFormat.CSV, Save.FileName)
            End If
        Else

        End If

    End Sub
    ''' <summary>
    ''' Select the directory you wanna scan for 
    ''' </summary>
    Private Sub btn00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn00.Click
        Dim fbd As New FolderBrowserDialog
        fbd.Description = "Select the directory to print"
        ' Cancelling the dialog leaves txt00 unchanged.
        fbd.ShowNewFolderButton = False

        If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txt00.Text = fbd.SelectedPath
        Else

        End If
    End Sub

    Private Sub frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Mover = New MoveFormWithoutBorder(Me.Label1, Me)
        AboutMover = New MoveFormWithoutBorder(frm_About.Label1, frm_About)

        ' The handlers are called directly because CheckedChanged does not fire for initial
        ' designer values. Without these calls the enabled states would not match the boxes at
        ' startup.
        chk04_CheckedChanged(Me.chk04, New EventArgs)
        rb04_CheckedChanged(Me.rb04, New EventArgs)
        CheckData()
    End Sub

    Private Sub chk00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk00.CheckedChanged
        Me.txt01.Enabled = Me.chk00.Checked
    End Sub
#End Region

    Private Sub CheckData()

        Me.txt01.Enabled = Me.chk00.Checked
        Me.cb00.Enabled = Me.chk03.Checked
    End Sub

#Region "Private Functions"

#End Region

    Private Sub PrintDirectory()
        Me.txtResults.Text = "Selected Path = " + Me.txt00.Text

        ' Val reads the leading number and CInt rounds it. "3" gives depth 3, "4x" gives 4 and
        ' "abc" gives 0.
        If Me.chk00.Checked Then
            DirScanner.DepthLimited = True
            DirScanner.DepthLimit = CInt(Val(Me.txt01.Text))
        ElseIf Me.chk00.Checked = False Then


            DirScanner.DepthLimited = False
            DirScanner.DepthLimit = 0
        End If

        ' The size text is passed as typed, with the unit letters listed in the Button1 hint. If
        ' chk04 is checked but no size radio is, Range keeps its value from the previous run.
        If Me.chk04.Checked Then
            If Me.rb03.Checked Then
                DirScanner.Range = "Max"
                DirScanner.MaxSize = Me.txt02.Text
            ElseIf Me.rb04.Checked Then
                DirScanner.Range = "Both"
                DirScanner.MinSize = Me.txt03.Text
                DirScanner.MaxSize = Me.txt05.Text
            ElseIf Me.rb05.Checked Then
                DirScanner.Range = "Min"
                DirScanner.MinSize = Me.txt04.Text
            End If
        Else
            DirScanner.Range = "None"
        End If


        stoped = False
        objDirScanner = New DirScanner
        Dim pathname As String = Me.txt00.Text
        ' Depth is the count of backslash-separated parts. "C:\Data\Logs" gives 3, and "C:\" gives
        ' 2 because of the empty part after the slash.
        DirScanner.BaseDepth = pathname.Split("\"c).Length
        ' The "#,##0" format gives 1234567 as "1,234,567" and a total of 0 as "0".
        Me.txt.AppendText("The files in Program_Files occupy " & objDirScanner.ScanFolder(pathname).ToString("#,##0") & " bytes on the drive")
    End Sub

    Private Sub bt03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt03.Click
        frm_About.ShowDialog()
    End Sub

    Private Sub chk03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk03.CheckedChanged
        Me.cb00.Enabled = Me.chk03.Checked
    End Sub

    Private Sub btn02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn02.Click
        ' This only raises the flag and does not stop the scan itself.
        stoped = True
    End Sub

    Private Sub chk04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk04.CheckedChanged
        Me.gb02.Enabled = Me.chk04.Checked
    End Sub

    ''' <summary>
    ''' One handler serves all three radios, so it runs for the radio that unchecks and again for
    ''' the one that checks. Boxes that belong to unselected modes are cleared and disabled, so
    ''' stale limits are not sent to the scanner.
    ''' </summary>
    Private Sub rb04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb04.CheckedChanged, rb03.CheckedChanged, rb05.CheckedChanged
        If Me.rb03.Checked Then
            txt03.Text = ""
            txt04.Text = ""
            txt05.Text = ""
        ElseIf Me.rb04.Checked Then
            txt02.Text = ""
            txt04.Text = ""
        ElseIf Me.rb05.Checked Then
            txt02.Text = ""
            txt03.Text = ""
            txt05.Text = ""
        End If

        Me.txt02.Enabled = Me.rb03.Checked
        Me.txt03.Enabled = Me.rb04.Checked
        Me.txt05.Enabled = Me.rb04.Checked
        Me.txt04.Enabled = Me.rb05.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' These units give the accepted format for the size boxes txt02 to txt05.
        MsgBox("Use these letters to spesify the unit:" & vbCrLf & "            B as Byte, ex 10B" & vbCrLf & "            K as KByte, ex 120K" & vbCrLf & "            M as MByte, ex 65M" & vbCrLf & "            G as GByte, ex 1.2G" & vbCrLf & "            T as TByte, ex 0.3T", MsgBoxStyle.Information, "Fill Size Hint")
    End Sub
End Class
