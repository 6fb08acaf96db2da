<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLookup
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLookup))
        Me.cboKana = New System.Windows.Forms.ComboBox
        Me.cboMeaning = New System.Windows.Forms.ComboBox
        Me.cboRomaji = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtKana = New System.Windows.Forms.TextBox
        Me.txtMeaning = New System.Windows.Forms.TextBox
        Me.cboKanji = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtRomaji = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.grdEntries = New System.Windows.Forms.DataGrid
        Me.cboKanjiFind = New System.Windows.Forms.ComboBox
        CType(Me.grdEntries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboKana
        '
        Me.cboKana.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKana.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboKana.Items.AddRange(New Object() {"Exact match", "At beginning", "Any position", "At the end"})
        Me.cboKana.Location = New System.Drawing.Point(200, 48)
        Me.cboKana.Name = "cboKana"
        Me.cboKana.Size = New System.Drawing.Size(120, 24)
        Me.cboKana.TabIndex = 30
        '
        'cboMeaning
        '
        Me.cboMeaning.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMeaning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMeaning.Items.AddRange(New Object() {"Exact match", "At beginning", "Any position", "At the end"})
        Me.cboMeaning.Location = New System.Drawing.Point(456, 48)
        Me.cboMeaning.Name = "cboMeaning"
        Me.cboMeaning.Size = New System.Drawing.Size(120, 24)
        Me.cboMeaning.TabIndex = 28
        '
        'cboRomaji
        '
        Me.cboRomaji.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRomaji.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRomaji.Items.AddRange(New Object() {"Exact match", "At beginning", "Any position", "At the end"})
        Me.cboRomaji.Location = New System.Drawing.Point(72, 48)
        Me.cboRomaji.Name = "cboRomaji"
        Me.cboRomaji.Size = New System.Drawing.Size(120, 24)
        Me.cboRomaji.TabIndex = 27
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Match:"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Look for:"
        '
        'txtKana
        '
        Me.txtKana.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKana.Location = New System.Drawing.Point(200, 24)
        Me.txtKana.Name = "txtKana"
        Me.txtKana.Size = New System.Drawing.Size(120, 20)
        Me.txtKana.TabIndex = 24
        '
        'txtMeaning
        '
        Me.txtMeaning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMeaning.Location = New System.Drawing.Point(456, 24)
        Me.txtMeaning.Name = "txtMeaning"
        Me.txtMeaning.Size = New System.Drawing.Size(120, 22)
        Me.txtMeaning.TabIndex = 23
        '
        'cboKanji
        '
        Me.cboKanji.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKanji.Location = New System.Drawing.Point(328, 24)
        Me.cboKanji.Name = "cboKanji"
        Me.cboKanji.Size = New System.Drawing.Size(120, 24)
        Me.cboKanji.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(456, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Meaning:"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(328, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 16)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Kanji:"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(200, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Kana:"
        '
        'txtRomaji
        '
        Me.txtRomaji.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRomaji.Location = New System.Drawing.Point(72, 24)
        Me.txtRomaji.Name = "txtRomaji"
        Me.txtRomaji.Size = New System.Drawing.Size(120, 22)
        Me.txtRomaji.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(72, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 16)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Romaji:"
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(592, 16)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(64, 24)
        Me.cmdSearch.TabIndex = 31
        Me.cmdSearch.Text = "Search"
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(592, 48)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(64, 24)
        Me.cmdClear.TabIndex = 32
        Me.cmdClear.Text = "Clear"
        '
        'grdEntries
        '
        Me.grdEntries.AccessibleName = "DataGrid"
        Me.grdEntries.AccessibleRole = System.Windows.Forms.AccessibleRole.Table
        Me.grdEntries.CaptionVisible = False
        Me.grdEntries.DataMember = ""
        Me.grdEntries.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grdEntries.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdEntries.Location = New System.Drawing.Point(8, 80)
        Me.grdEntries.Name = "grdEntries"
        Me.grdEntries.PreferredColumnWidth = 100
        Me.grdEntries.ReadOnly = True
        Me.grdEntries.RowHeadersVisible = False
        Me.grdEntries.Size = New System.Drawing.Size(728, 392)
        Me.grdEntries.TabIndex = 33
        '
        'cboKanjiFind
        '
        Me.cboKanjiFind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKanjiFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboKanjiFind.Items.AddRange(New Object() {"Exact match", "At beginning", "Any position", "At the end"})
        Me.cboKanjiFind.Location = New System.Drawing.Point(328, 48)
        Me.cboKanjiFind.Name = "cboKanjiFind"
        Me.cboKanjiFind.Size = New System.Drawing.Size(120, 24)
        Me.cboKanjiFind.TabIndex = 34
        '
        'frmLookup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 478)
        Me.Controls.Add(Me.cboKanjiFind)
        Me.Controls.Add(Me.grdEntries)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.cboKana)
        Me.Controls.Add(Me.cboMeaning)
        Me.Controls.Add(Me.cboRomaji)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtKana)
        Me.Controls.Add(Me.txtMeaning)
        Me.Controls.Add(Me.cboKanji)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtRomaji)
        Me.Controls.Add(Me.Label12)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmLookup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dictionary Lookup"
        CType(Me.grdEntries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtKana As System.Windows.Forms.TextBox
    Friend WithEvents txtMeaning As System.Windows.Forms.TextBox
    Friend WithEvents cboKanji As System.Windows.Forms.ComboBox
    Friend WithEvents txtRomaji As System.Windows.Forms.TextBox
    Friend WithEvents cboKana As System.Windows.Forms.ComboBox
    Friend WithEvents cboMeaning As System.Windows.Forms.ComboBox
    Friend WithEvents cboRomaji As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents grdEntries As System.Windows.Forms.DataGrid
    Friend WithEvents cboKanjiFind As System.Windows.Forms.ComboBox

#End Region
End Class
