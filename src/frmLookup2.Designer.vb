<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLookup2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents txtLookFor As System.Windows.Forms.TextBox
    Friend WithEvents cboMatch As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents dgvEntries As System.Windows.Forms.DataGridView
    Friend WithEvents pnlLists As System.Windows.Forms.Panel
    Friend WithEvents cmdNewList As System.Windows.Forms.Button
    Friend WithEvents cboLists As System.Windows.Forms.ComboBox
    Friend WithEvents Selected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EntryID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RowID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Romaji As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kanji As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Meaning As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Incorrect As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Random As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboField As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLookup2))
        Me.cboMatch = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtLookFor = New System.Windows.Forms.TextBox
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.dgvEntries = New System.Windows.Forms.DataGridView
        Me.Selected = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.EntryID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RowID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Romaji = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Kana = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Kanji = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Meaning = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Incorrect = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Random = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnlLists = New System.Windows.Forms.Panel
        Me.cmdNewList = New System.Windows.Forms.Button
        Me.cboLists = New System.Windows.Forms.ComboBox
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cboField = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdClear = New System.Windows.Forms.Button
        CType(Me.dgvEntries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLists.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboMatch
        '
        Me.cboMatch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMatch.Items.AddRange(New Object() {"exact match", "beginning", "any position", "end"})
        Me.cboMatch.Location = New System.Drawing.Point(376, 8)
        Me.cboMatch.Name = "cboMatch"
        Me.cboMatch.Size = New System.Drawing.Size(112, 23)
        Me.cboMatch.TabIndex = 27
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(352, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 24)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "at:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(0, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 24)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "look for:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLookFor
        '
        Me.txtLookFor.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtLookFor.Location = New System.Drawing.Point(56, 8)
        Me.txtLookFor.Name = "txtLookFor"
        Me.txtLookFor.Size = New System.Drawing.Size(152, 23)
        Me.txtLookFor.TabIndex = 18
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(512, 8)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(64, 24)
        Me.cmdSearch.TabIndex = 31
        Me.cmdSearch.Text = "Search"
        '
        'dgvEntries
        '
        Me.dgvEntries.AllowUserToAddRows = False
        Me.dgvEntries.AllowUserToDeleteRows = False
        Me.dgvEntries.AllowUserToOrderColumns = True
        Me.dgvEntries.AllowUserToResizeRows = False
        Me.dgvEntries.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEntries.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Selected, Me.EntryID, Me.RowID, Me.Romaji, Me.Kana, Me.Kanji, Me.Meaning, Me.Incorrect, Me.Random})
        Me.dgvEntries.Location = New System.Drawing.Point(8, 40)
        Me.dgvEntries.Name = "dgvEntries"
        Me.dgvEntries.RowHeadersVisible = False
        Me.dgvEntries.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvEntries.Size = New System.Drawing.Size(640, 272)
        Me.dgvEntries.TabIndex = 35
        '
        'Selected
        '
        Me.Selected.DataPropertyName = "Include"
        Me.Selected.HeaderText = "Select"
        Me.Selected.Name = "Selected"
        Me.Selected.Width = 50
        '
        'EntryID
        '
        Me.EntryID.DataPropertyName = "EntryID"
        Me.EntryID.HeaderText = "EntryID"
        Me.EntryID.Name = "EntryID"
        Me.EntryID.Visible = False
        '
        'RowID
        '
        Me.RowID.DataPropertyName = "RowID"
        Me.RowID.HeaderText = "RowID"
        Me.RowID.Name = "RowID"
        Me.RowID.Visible = False
        '
        'Romaji
        '
        Me.Romaji.DataPropertyName = "Romaji"
        Me.Romaji.HeaderText = "Romaji"
        Me.Romaji.Name = "Romaji"
        '
        'Kana
        '
        Me.Kana.DataPropertyName = "Kana"
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kana.DefaultCellStyle = DataGridViewCellStyle1
        Me.Kana.HeaderText = "Kana"
        Me.Kana.Name = "Kana"
        '
        'Kanji
        '
        Me.Kanji.DataPropertyName = "Kanji"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kanji.DefaultCellStyle = DataGridViewCellStyle2
        Me.Kanji.HeaderText = "Kanji"
        Me.Kanji.Name = "Kanji"
        '
        'Meaning
        '
        Me.Meaning.DataPropertyName = "Meaning"
        Me.Meaning.HeaderText = "Meaning"
        Me.Meaning.Name = "Meaning"
        Me.Meaning.Width = 500
        '
        'Incorrect
        '
        Me.Incorrect.DataPropertyName = "Incorrect"
        Me.Incorrect.HeaderText = "Incorrect"
        Me.Incorrect.Name = "Incorrect"
        Me.Incorrect.Visible = False
        '
        'Random
        '
        Me.Random.DataPropertyName = "Random"
        Me.Random.HeaderText = "Random"
        Me.Random.Name = "Random"
        Me.Random.Visible = False
        '
        'pnlLists
        '
        Me.pnlLists.Controls.Add(Me.cmdNewList)
        Me.pnlLists.Controls.Add(Me.cboLists)
        Me.pnlLists.Controls.Add(Me.cmdAdd)
        Me.pnlLists.Location = New System.Drawing.Point(8, 320)
        Me.pnlLists.Name = "pnlLists"
        Me.pnlLists.Size = New System.Drawing.Size(392, 24)
        Me.pnlLists.TabIndex = 38
        '
        'cmdNewList
        '
        Me.cmdNewList.Location = New System.Drawing.Point(328, 0)
        Me.cmdNewList.Name = "cmdNewList"
        Me.cmdNewList.Size = New System.Drawing.Size(64, 24)
        Me.cmdNewList.TabIndex = 40
        Me.cmdNewList.Text = "New list"
        '
        'cboLists
        '
        Me.cboLists.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLists.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLists.Location = New System.Drawing.Point(152, 0)
        Me.cboLists.Name = "cboLists"
        Me.cboLists.Size = New System.Drawing.Size(168, 23)
        Me.cboLists.TabIndex = 39
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(0, 0)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(144, 24)
        Me.cmdAdd.TabIndex = 38
        Me.cmdAdd.Text = "Add selected to list"
        '
        'cboField
        '
        Me.cboField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField.Items.AddRange(New Object() {"all fields", "romaji", "kana", "kanji", "meaning"})
        Me.cboField.Location = New System.Drawing.Point(256, 8)
        Me.cboField.Name = "cboField"
        Me.cboField.Size = New System.Drawing.Size(88, 23)
        Me.cboField.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(208, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "in field:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(584, 8)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(64, 24)
        Me.cmdClear.TabIndex = 41
        Me.cmdClear.Text = "Clear"
        '
        'frmLookup2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(658, 351)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cboField)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlLists)
        Me.Controls.Add(Me.dgvEntries)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.cboMatch)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtLookFor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmLookup2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dictionary Lookup / List Creation"
        CType(Me.dgvEntries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLists.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
