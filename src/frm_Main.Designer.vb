<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main))
        Me.lbl00 = New System.Windows.Forms.Label
        Me.btn00 = New System.Windows.Forms.Button
        Me.txt00 = New System.Windows.Forms.TextBox
        Me.gb00 = New System.Windows.Forms.GroupBox
        Me.cb00 = New System.Windows.Forms.ComboBox
        Me.chk03 = New System.Windows.Forms.CheckBox
        Me.chk02 = New System.Windows.Forms.CheckBox
        Me.chk01 = New System.Windows.Forms.CheckBox
        Me.lbl01 = New System.Windows.Forms.Label
        Me.txt01 = New System.Windows.Forms.TextBox
        Me.chk00 = New System.Windows.Forms.CheckBox
        Me.rb00 = New System.Windows.Forms.RadioButton
        Me.rb01 = New System.Windows.Forms.RadioButton
        Me.gb01 = New System.Windows.Forms.GroupBox
        Me.rb02 = New System.Windows.Forms.RadioButton
        Me.btn01 = New System.Windows.Forms.Button
        Me.btn02 = New System.Windows.Forms.Button
        Me.bt03 = New System.Windows.Forms.Button
        Me.gb03 = New System.Windows.Forms.GroupBox
        Me.lstResult = New System.Windows.Forms.ListView
        Me.FileName = New System.Windows.Forms.ColumnHeader
        Me.FileSize = New System.Windows.Forms.ColumnHeader
        Me.dgvResult = New System.Windows.Forms.DataGridView
        Me.clm_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clm_Size = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtResults = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chk04 = New System.Windows.Forms.CheckBox
        Me.gb02 = New System.Windows.Forms.GroupBox
        Me.txt05 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt04 = New System.Windows.Forms.TextBox
        Me.txt03 = New System.Windows.Forms.TextBox
        Me.txt02 = New System.Windows.Forms.TextBox
        Me.rb05 = New System.Windows.Forms.RadioButton
        Me.rb04 = New System.Windows.Forms.RadioButton
        Me.rb03 = New System.Windows.Forms.RadioButton
        Me.txt = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn03 = New System.Windows.Forms.Button
        Me.btn04 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.gb00.SuspendLayout()
        Me.gb01.SuspendLayout()
        Me.gb03.SuspendLayout()
        CType(Me.dgvResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gb02.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl00
        '
        Me.lbl00.AutoSize = True
        Me.lbl00.Location = New System.Drawing.Point(3, 65)
        Me.lbl00.Name = "lbl00"
        Me.lbl00.Size = New System.Drawing.Size(33, 13)
        Me.lbl00.TabIndex = 0
        Me.lbl00.Text = "Path:"
        '
        'btn00
        '
        Me.btn00.Location = New System.Drawing.Point(635, 60)
        Me.btn00.Name = "btn00"
        Me.btn00.Size = New System.Drawing.Size(34, 23)
        Me.btn00.TabIndex = 1
        Me.btn00.Text = "..."
        Me.btn00.UseVisualStyleBackColor = True
        '
        'txt00
        '
        Me.txt00.Location = New System.Drawing.Point(42, 62)
        Me.txt00.Name = "txt00"
        Me.txt00.ReadOnly = True
        Me.txt00.Size = New System.Drawing.Size(588, 21)
        Me.txt00.TabIndex = 2
        '
        'gb00
        '
        Me.gb00.Controls.Add(Me.cb00)
        Me.gb00.Controls.Add(Me.chk03)
        Me.gb00.Controls.Add(Me.chk02)
        Me.gb00.Controls.Add(Me.chk01)
        Me.gb00.Controls.Add(Me.lbl01)
        Me.gb00.Controls.Add(Me.txt01)
        Me.gb00.Controls.Add(Me.chk00)
        Me.gb00.Location = New System.Drawing.Point(4, 89)
        Me.gb00.Name = "gb00"
        Me.gb00.Size = New System.Drawing.Size(249, 92)
        Me.gb00.TabIndex = 3
        Me.gb00.TabStop = False
        Me.gb00.Text = "Options"
        '
        'cb00
        '
        Me.cb00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb00.FormattingEnabled = True
        Me.cb00.Items.AddRange(New Object() {"\", "|==>", "|==|>", "|------->", "|-------|>", "|-------=>"})
        Me.cb00.Location = New System.Drawing.Point(168, 63)
        Me.cb00.Name = "cb00"
        Me.cb00.Size = New System.Drawing.Size(74, 21)
        Me.cb00.TabIndex = 6
        '
        'chk03
        '
        Me.chk03.AutoSize = True
        Me.chk03.Location = New System.Drawing.Point(8, 65)
        Me.chk03.Name = "chk03"
        Me.chk03.Size = New System.Drawing.Size(154, 17)
        Me.chk03.TabIndex = 5
        Me.chk03.Text = "Use symbole insted of root"
        Me.chk03.UseVisualStyleBackColor = True
        '
        'chk02
        '
        Me.chk02.AutoSize = True
        Me.chk02.Location = New System.Drawing.Point(168, 42)
        Me.chk02.Name = "chk02"
        Me.chk02.Size = New System.Drawing.Size(74, 17)
        Me.chk02.TabIndex = 4
        Me.chk02.Text = "Show Size"
        Me.chk02.UseVisualStyleBackColor = True
        '
        'chk01
        '
        Me.chk01.AutoSize = True
        Me.chk01.Location = New System.Drawing.Point(8, 42)
        Me.chk01.Name = "chk01"
        Me.chk01.Size = New System.Drawing.Size(85, 17)
        Me.chk01.TabIndex = 3
        Me.chk01.Text = "Include Files"
        Me.chk01.UseVisualStyleBackColor = True
        '
        'lbl01
        '
        Me.lbl01.AutoSize = True
        Me.lbl01.Location = New System.Drawing.Point(165, 21)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(60, 13)
        Me.lbl01.TabIndex = 2
        Me.lbl01.Text = "SubFolders"
        '
        'txt01
        '
        Me.txt01.Location = New System.Drawing.Point(91, 18)
        Me.txt01.Name = "txt01"
        Me.txt01.Size = New System.Drawing.Size(68, 21)
        Me.txt01.TabIndex = 1
        '
        'chk00
        '
        Me.chk00.AutoSize = True
        Me.chk00.Location = New System.Drawing.Point(8, 20)
        Me.chk00.Name = "chk00"
        Me.chk00.Size = New System.Drawing.Size(77, 17)
        Me.chk00.TabIndex = 0
        Me.chk00.Text = "Limited To "
        Me.chk00.UseVisualStyleBackColor = True
        '
        'rb00
        '
        Me.rb00.AutoSize = True
        Me.rb00.Checked = True
        Me.rb00.Location = New System.Drawing.Point(9, 19)
        Me.rb00.Name = "rb00"
        Me.rb00.Size = New System.Drawing.Size(74, 17)
        Me.rb00.TabIndex = 3
        Me.rb00.TabStop = True
        Me.rb00.Text = "Text Style"
        Me.rb00.UseVisualStyleBackColor = True
        '
        'rb01
        '
        Me.rb01.AutoSize = True
        Me.rb01.Location = New System.Drawing.Point(9, 42)
        Me.rb01.Name = "rb01"
        Me.rb01.Size = New System.Drawing.Size(68, 17)
        Me.rb01.TabIndex = 3
        Me.rb01.TabStop = True
        Me.rb01.Text = "List Style"
        Me.rb01.UseVisualStyleBackColor = True
        '
        'gb01
        '
        Me.gb01.Controls.Add(Me.rb02)
        Me.gb01.Controls.Add(Me.rb01)
        Me.gb01.Controls.Add(Me.rb00)
        Me.gb01.Location = New System.Drawing.Point(255, 89)
        Me.gb01.Name = "gb01"
        Me.gb01.Size = New System.Drawing.Size(88, 92)
        Me.gb01.TabIndex = 4
        Me.gb01.TabStop = False
        Me.gb01.Text = "View Style"
        '
        'rb02
        '
        Me.rb02.AutoSize = True
        Me.rb02.Location = New System.Drawing.Point(9, 65)
        Me.rb02.Name = "rb02"
        Me.rb02.Size = New System.Drawing.Size(71, 17)
        Me.rb02.TabIndex = 3
        Me.rb02.TabStop = True
        Me.rb02.Text = "Grid Style"
        Me.rb02.UseVisualStyleBackColor = True
        '
        'btn01
        '
        Me.btn01.Location = New System.Drawing.Point(588, 120)
        Me.btn01.Name = "btn01"
        Me.btn01.Size = New System.Drawing.Size(81, 30)
        Me.btn01.TabIndex = 5
        Me.btn01.Text = "Start"
        Me.btn01.UseVisualStyleBackColor = True
        '
        'btn02
        '
        Me.btn02.Location = New System.Drawing.Point(588, 151)
        Me.btn02.Name = "btn02"
        Me.btn02.Size = New System.Drawing.Size(81, 30)
        Me.btn02.TabIndex = 5
        Me.btn02.Text = "Stop"
        Me.btn02.UseVisualStyleBackColor = True
        '
        'bt03
        '
        Me.bt03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt03.Location = New System.Drawing.Point(486, 3)
        Me.bt03.Name = "bt03"
        Me.bt03.Size = New System.Drawing.Size(91, 31)
        Me.bt03.TabIndex = 5
        Me.bt03.Text = "About"
        Me.bt03.UseVisualStyleBackColor = True
        '
        'gb03
        '
        Me.gb03.Controls.Add(Me.lstResult)
        Me.gb03.Controls.Add(Me.dgvResult)
        Me.gb03.Controls.Add(Me.txtResults)
        Me.gb03.Location = New System.Drawing.Point(4, 187)
        Me.gb03.Name = "gb03"
        Me.gb03.Size = New System.Drawing.Size(665, 212)
        Me.gb03.TabIndex = 6
        Me.gb03.TabStop = False
        Me.gb03.Text = "Results"
        '
        'lstResult
        '
        Me.lstResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FileName, Me.FileSize})
        Me.lstResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstResult.FullRowSelect = True
        Me.lstResult.Location = New System.Drawing.Point(3, 17)
        Me.lstResult.Name = "lstResult"
        Me.lstResult.Size = New System.Drawing.Size(659, 192)
        Me.lstResult.TabIndex = 3
        Me.lstResult.UseCompatibleStateImageBehavior = False
        Me.lstResult.View = System.Windows.Forms.View.Details
        Me.lstResult.Visible = False
        '
        'FileName
        '
        Me.FileName.Text = "Name"
        Me.FileName.Width = 510
        '
        'FileSize
        '
        Me.FileSize.Text = "Size"
        Me.FileSize.Width = 75
        '
        'dgvResult
        '
        Me.dgvResult.AllowUserToAddRows = False
        Me.dgvResult.AllowUserToDeleteRows = False
        Me.dgvResult.AllowUserToResizeRows = False
        Me.dgvResult.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clm_Name, Me.clm_Size})
        Me.dgvResult.Location = New System.Drawing.Point(302, 46)
        Me.dgvResult.Name = "dgvResult"
        Me.dgvResult.ReadOnly = True
        Me.dgvResult.RowHeadersVisible = False
        Me.dgvResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvResult.Size = New System.Drawing.Size(172, 78)
        Me.dgvResult.TabIndex = 2
        Me.dgvResult.Visible = False
        '
        'clm_Name
        '
        Me.clm_Name.HeaderText = "Path"
        Me.clm_Name.Name = "clm_Name"
        Me.clm_Name.ReadOnly = True
        '
        'clm_Size
        '
        Me.clm_Size.FillWeight = 25.0!
        Me.clm_Size.HeaderText = "Size"
        Me.clm_Size.Name = "clm_Size"
        Me.clm_Size.ReadOnly = True
        '
        'txtResults
        '
        Me.txtResults.Location = New System.Drawing.Point(17, 35)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtResults.Size = New System.Drawing.Size(102, 44)
        Me.txtResults.TabIndex = 0
        Me.txtResults.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(14, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(679, 39)
        Me.Panel1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(677, 37)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "         CALRIVIO FolderPrint"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.chk04)
        Me.Panel2.Controls.Add(Me.gb02)
        Me.Panel2.Controls.Add(Me.gb03)
        Me.Panel2.Controls.Add(Me.lbl00)
        Me.Panel2.Controls.Add(Me.btn00)
        Me.Panel2.Controls.Add(Me.btn02)
        Me.Panel2.Controls.Add(Me.txt00)
        Me.Panel2.Controls.Add(Me.btn01)
        Me.Panel2.Controls.Add(Me.gb00)
        Me.Panel2.Controls.Add(Me.gb01)
        Me.Panel2.Location = New System.Drawing.Point(12, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(674, 449)
        Me.Panel2.TabIndex = 7
        '
        'chk04
        '
        Me.chk04.AutoSize = True
        Me.chk04.Location = New System.Drawing.Point(349, 89)
        Me.chk04.Name = "chk04"
        Me.chk04.Size = New System.Drawing.Size(88, 17)
        Me.chk04.TabIndex = 8
        Me.chk04.Text = "File Size Limit"
        Me.chk04.UseVisualStyleBackColor = True
        '
        'gb02
        '
        Me.gb02.Controls.Add(Me.txt05)
        Me.gb02.Controls.Add(Me.Label2)
        Me.gb02.Controls.Add(Me.txt04)
        Me.gb02.Controls.Add(Me.txt03)
        Me.gb02.Controls.Add(Me.txt02)
        Me.gb02.Controls.Add(Me.rb05)
        Me.gb02.Controls.Add(Me.rb04)
        Me.gb02.Controls.Add(Me.rb03)
        Me.gb02.Location = New System.Drawing.Point(345, 89)
        Me.gb02.Name = "gb02"
        Me.gb02.Size = New System.Drawing.Size(238, 92)
        Me.gb02.TabIndex = 7
        Me.gb02.TabStop = False
        '
        'txt05
        '
        Me.txt05.Location = New System.Drawing.Point(179, 40)
        Me.txt05.Name = "txt05"
        Me.txt05.Size = New System.Drawing.Size(47, 21)
        Me.txt05.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(140, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "And"
        '
        'txt04
        '
        Me.txt04.Location = New System.Drawing.Point(81, 63)
        Me.txt04.Name = "txt04"
        Me.txt04.Size = New System.Drawing.Size(47, 21)
        Me.txt04.TabIndex = 4
        '
        'txt03
        '
        Me.txt03.Location = New System.Drawing.Point(81, 40)
        Me.txt03.Name = "txt03"
        Me.txt03.Size = New System.Drawing.Size(47, 21)
        Me.txt03.TabIndex = 4
        '
        'txt02
        '
        Me.txt02.Location = New System.Drawing.Point(81, 17)
        Me.txt02.Name = "txt02"
        Me.txt02.Size = New System.Drawing.Size(47, 21)
        Me.txt02.TabIndex = 4
        '
        'rb05
        '
        Me.rb05.AutoSize = True
        Me.rb05.Location = New System.Drawing.Point(7, 65)
        Me.rb05.Name = "rb05"
        Me.rb05.Size = New System.Drawing.Size(78, 17)
        Me.rb05.TabIndex = 3
        Me.rb05.TabStop = True
        Me.rb05.Text = "More than:"
        Me.rb05.UseVisualStyleBackColor = True
        '
        'rb04
        '
        Me.rb04.AutoSize = True
        Me.rb04.Location = New System.Drawing.Point(7, 42)
        Me.rb04.Name = "rb04"
        Me.rb04.Size = New System.Drawing.Size(71, 17)
        Me.rb04.TabIndex = 3
        Me.rb04.TabStop = True
        Me.rb04.Text = "Between:"
        Me.rb04.UseVisualStyleBackColor = True
        '
        'rb03
        '
        Me.rb03.AutoSize = True
        Me.rb03.Checked = True
        Me.rb03.Location = New System.Drawing.Point(7, 19)
        Me.rb03.Name = "rb03"
        Me.rb03.Size = New System.Drawing.Size(75, 17)
        Me.rb03.TabIndex = 3
        Me.rb03.TabStop = True
        Me.rb03.Text = "Less than:"
        Me.rb03.UseVisualStyleBackColor = True
        '
        'txt
        '
        Me.txt.Location = New System.Drawing.Point(305, 9)
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(68, 21)
        Me.txt.TabIndex = 1
        Me.txt.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(52, 52)
        Me.Panel3.TabIndex = 8
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.btn03)
        Me.Panel4.Controls.Add(Me.btn04)
        Me.Panel4.Controls.Add(Me.bt03)
        Me.Panel4.Controls.Add(Me.txt)
        Me.Panel4.Location = New System.Drawing.Point(4, 416)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(689, 39)
        Me.Panel4.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(199, 18)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Contoso Design Bureau"
        '
        'btn03
        '
        Me.btn03.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn03.Location = New System.Drawing.Point(583, 3)
        Me.btn03.Name = "btn03"
        Me.btn03.Size = New System.Drawing.Size(91, 31)
        Me.btn03.TabIndex = 5
        Me.btn03.Text = "Close"
        Me.btn03.UseVisualStyleBackColor = True
        '
        'btn04
        '
        Me.btn04.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn04.Location = New System.Drawing.Point(389, 3)
        Me.btn04.Name = "btn04"
        Me.btn04.Size = New System.Drawing.Size(91, 31)
        Me.btn04.TabIndex = 5
        Me.btn04.Text = "Export"
        Me.btn04.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(588, 89)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 30)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Help"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightPink
        Me.ClientSize = New System.Drawing.Size(697, 465)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CALRIVIO Folder Printer"
        Me.TransparencyKey = System.Drawing.Color.LightPink
        Me.gb00.ResumeLayout(False)
        Me.gb00.PerformLayout()
        Me.gb01.ResumeLayout(False)
        Me.gb01.PerformLayout()
        Me.gb03.ResumeLayout(False)
        Me.gb03.PerformLayout()
        CType(Me.dgvResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gb02.ResumeLayout(False)
        Me.gb02.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl00 As System.Windows.Forms.Label
    Friend WithEvents btn00 As System.Windows.Forms.Button
    Friend WithEvents txt00 As System.Windows.Forms.TextBox
    Friend WithEvents gb00 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents txt01 As System.Windows.Forms.TextBox
    Friend WithEvents chk00 As System.Windows.Forms.CheckBox
    Friend WithEvents rb00 As System.Windows.Forms.RadioButton
    Friend WithEvents rb01 As System.Windows.Forms.RadioButton
    Friend WithEvents chk01 As System.Windows.Forms.CheckBox
    Friend WithEvents chk02 As System.Windows.Forms.CheckBox
    Friend WithEvents gb01 As System.Windows.Forms.GroupBox
    Friend WithEvents rb02 As System.Windows.Forms.RadioButton
    Friend WithEvents cb00 As System.Windows.Forms.ComboBox
    Friend WithEvents chk03 As System.Windows.Forms.CheckBox
    Friend WithEvents btn01 As System.Windows.Forms.Button
    Friend WithEvents btn02 As System.Windows.Forms.Button
    Friend WithEvents bt03 As System.Windows.Forms.Button
    Friend WithEvents gb03 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn03 As System.Windows.Forms.Button
    Friend WithEvents btn04 As System.Windows.Forms.Button
    Friend WithEvents txt As System.Windows.Forms.TextBox
    Friend WithEvents dgvResult As System.Windows.Forms.DataGridView
    Friend WithEvents txtResults As System.Windows.Forms.TextBox
    Friend WithEvents clm_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clm_Size As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lstResult As System.Windows.Forms.ListView
    Friend WithEvents FileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents FileSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gb02 As System.Windows.Forms.GroupBox
    Friend WithEvents rb05 As System.Windows.Forms.RadioButton
    Friend WithEvents rb04 As System.Windows.Forms.RadioButton
    Friend WithEvents rb03 As System.Windows.Forms.RadioButton
    Friend WithEvents chk04 As System.Windows.Forms.CheckBox
    Friend WithEvents txt04 As System.Windows.Forms.TextBox
    Friend WithEvents txt03 As System.Windows.Forms.TextBox
    Friend WithEvents txt02 As System.Windows.Forms.TextBox
    Friend WithEvents txt05 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
