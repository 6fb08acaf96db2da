<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVocabularyListsEdit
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
    Friend WithEvents dgvEntries As System.Windows.Forms.DataGridView
    Friend WithEvents pnlLists As System.Windows.Forms.Panel
    Friend WithEvents cmdDeleteList As System.Windows.Forms.Button
    Friend WithEvents cboLists As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdRename As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Selected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EntryID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RowID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Romaji As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kanji As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Meaning As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Incorrect As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Random As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVocabularyListsEdit))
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
        Me.lblCount = New System.Windows.Forms.Label
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.cmdDeleteList = New System.Windows.Forms.Button
        Me.cboLists = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdRename = New System.Windows.Forms.Button
        CType(Me.dgvEntries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLists.SuspendLayout()
        Me.SuspendLayout()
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
        Me.dgvEntries.MultiSelect = False
        Me.dgvEntries.Name = "dgvEntries"
        Me.dgvEntries.RowHeadersVisible = False
        Me.dgvEntries.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEntries.Size = New System.Drawing.Size(528, 272)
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
        Me.Meaning.Width = 300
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
        Me.pnlLists.Controls.Add(Me.lblCount)
        Me.pnlLists.Controls.Add(Me.cmdRemove)
        Me.pnlLists.Location = New System.Drawing.Point(8, 320)
        Me.pnlLists.Name = "pnlLists"
        Me.pnlLists.Size = New System.Drawing.Size(424, 24)
        Me.pnlLists.TabIndex = 38
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(133, 6)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(0, 13)
        Me.lblCount.TabIndex = 39
        '
        'cmdRemove
        '
        Me.cmdRemove.Location = New System.Drawing.Point(0, 0)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(104, 24)
        Me.cmdRemove.TabIndex = 38
        Me.cmdRemove.Text = "Remove selected"
        '
        'cmdDeleteList
        '
        Me.cmdDeleteList.Location = New System.Drawing.Point(256, 8)
        Me.cmdDeleteList.Name = "cmdDeleteList"
        Me.cmdDeleteList.Size = New System.Drawing.Size(80, 24)
        Me.cmdDeleteList.TabIndex = 40
        Me.cmdDeleteList.Text = "Delete list"
        '
        'cboLists
        '
        Me.cboLists.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLists.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLists.Location = New System.Drawing.Point(48, 8)
        Me.cboLists.Name = "cboLists"
        Me.cboLists.Size = New System.Drawing.Size(192, 23)
        Me.cboLists.TabIndex = 39
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "List:"
        '
        'cmdRename
        '
        Me.cmdRename.Location = New System.Drawing.Point(344, 8)
        Me.cmdRename.Name = "cmdRename"
        Me.cmdRename.Size = New System.Drawing.Size(88, 24)
        Me.cmdRename.TabIndex = 42
        Me.cmdRename.Text = "Rename list"
        '
        'frmVocabularyListsEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(545, 350)
        Me.Controls.Add(Me.cmdRename)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdDeleteList)
        Me.Controls.Add(Me.cboLists)
        Me.Controls.Add(Me.pnlLists)
        Me.Controls.Add(Me.dgvEntries)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmVocabularyListsEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vocabulary List Edit"
        CType(Me.dgvEntries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLists.ResumeLayout(False)
        Me.pnlLists.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
