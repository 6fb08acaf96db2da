Partial Class frmSentences
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblSentence As System.Windows.Forms.Label
    Friend WithEvents lblNext As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblKanji2 As System.Windows.Forms.Label
    Friend WithEvents lblKanji3 As System.Windows.Forms.Label
    Friend WithEvents lblKanji4 As System.Windows.Forms.Label
    Friend WithEvents lblKanji5 As System.Windows.Forms.Label
    Friend WithEvents lblKanji7 As System.Windows.Forms.Label
    Friend WithEvents lblKanji6 As System.Windows.Forms.Label
    Friend WithEvents lblKanji9 As System.Windows.Forms.Label
    Friend WithEvents lblKanji8 As System.Windows.Forms.Label
    Friend WithEvents lblKanji11 As System.Windows.Forms.Label
    Friend WithEvents lblKanji10 As System.Windows.Forms.Label
    Friend WithEvents lblKanji12 As System.Windows.Forms.Label
    Friend WithEvents lblKanji15 As System.Windows.Forms.Label
    Friend WithEvents lblKanji14 As System.Windows.Forms.Label
    Friend WithEvents lblKanji17 As System.Windows.Forms.Label
    Friend WithEvents lblKanji16 As System.Windows.Forms.Label
    Friend WithEvents lblKanji19 As System.Windows.Forms.Label
    Friend WithEvents lblKanji18 As System.Windows.Forms.Label
    Friend WithEvents lblKanji21 As System.Windows.Forms.Label
    Friend WithEvents lblKanji20 As System.Windows.Forms.Label
    Friend WithEvents lblKanji23 As System.Windows.Forms.Label
    Friend WithEvents lblKanji22 As System.Windows.Forms.Label
    Friend WithEvents lblKanji29 As System.Windows.Forms.Label
    Friend WithEvents lblKanji30 As System.Windows.Forms.Label
    Friend WithEvents lblKanji28 As System.Windows.Forms.Label
    Friend WithEvents lblKanji27 As System.Windows.Forms.Label
    Friend WithEvents lblKanji26 As System.Windows.Forms.Label
    Friend WithEvents lblKanji25 As System.Windows.Forms.Label
    Friend WithEvents lblKanji24 As System.Windows.Forms.Label
    Friend WithEvents lblKanji37 As System.Windows.Forms.Label
    Friend WithEvents lblKanji35 As System.Windows.Forms.Label
    Friend WithEvents lblKanji36 As System.Windows.Forms.Label
    Friend WithEvents lblKanji33 As System.Windows.Forms.Label
    Friend WithEvents lblKanji34 As System.Windows.Forms.Label
    Friend WithEvents lblKanji32 As System.Windows.Forms.Label
    Friend WithEvents lblKanji45 As System.Windows.Forms.Label
    Friend WithEvents lblKanji46 As System.Windows.Forms.Label
    Friend WithEvents lblKanji43 As System.Windows.Forms.Label
    Friend WithEvents lblKanji44 As System.Windows.Forms.Label
    Friend WithEvents lblKanji41 As System.Windows.Forms.Label
    Friend WithEvents lblKanji42 As System.Windows.Forms.Label
    Friend WithEvents lblKanji39 As System.Windows.Forms.Label
    Friend WithEvents lblKanji40 As System.Windows.Forms.Label
    Friend WithEvents rtbWork As System.Windows.Forms.RichTextBox
    Friend WithEvents lblKanji1 As System.Windows.Forms.Label
    Friend WithEvents lblKanji13 As System.Windows.Forms.Label
    Friend WithEvents lblKanji31 As System.Windows.Forms.Label
    Friend WithEvents lblKanji38 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblShowAnswer As System.Windows.Forms.Label
    Friend WithEvents lblAnswer As System.Windows.Forms.Label
    Friend WithEvents ddlGrade As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmKanji As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHiraganaPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItemsCompounds As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItemsIdioms As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItemsEntries As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuItemsStrokeOrder As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopyToClipboard As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSentences))
        Me.lblSentence = New System.Windows.Forms.Label
        Me.rtbWork = New System.Windows.Forms.RichTextBox
        Me.lblKanji1 = New System.Windows.Forms.Label
        Me.lblKanji2 = New System.Windows.Forms.Label
        Me.lblKanji3 = New System.Windows.Forms.Label
        Me.lblKanji4 = New System.Windows.Forms.Label
        Me.lblKanji5 = New System.Windows.Forms.Label
        Me.lblKanji7 = New System.Windows.Forms.Label
        Me.lblKanji6 = New System.Windows.Forms.Label
        Me.lblKanji9 = New System.Windows.Forms.Label
        Me.lblKanji8 = New System.Windows.Forms.Label
        Me.lblKanji11 = New System.Windows.Forms.Label
        Me.lblKanji10 = New System.Windows.Forms.Label
        Me.lblKanji13 = New System.Windows.Forms.Label
        Me.lblKanji12 = New System.Windows.Forms.Label
        Me.lblKanji15 = New System.Windows.Forms.Label
        Me.lblKanji14 = New System.Windows.Forms.Label
        Me.lblKanji17 = New System.Windows.Forms.Label
        Me.lblKanji16 = New System.Windows.Forms.Label
        Me.lblKanji19 = New System.Windows.Forms.Label
        Me.lblKanji18 = New System.Windows.Forms.Label
        Me.lblKanji21 = New System.Windows.Forms.Label
        Me.lblKanji20 = New System.Windows.Forms.Label
        Me.lblKanji23 = New System.Windows.Forms.Label
        Me.lblKanji22 = New System.Windows.Forms.Label
        Me.lblKanji45 = New System.Windows.Forms.Label
        Me.lblKanji46 = New System.Windows.Forms.Label
        Me.lblKanji43 = New System.Windows.Forms.Label
        Me.lblKanji44 = New System.Windows.Forms.Label
        Me.lblKanji41 = New System.Windows.Forms.Label
        Me.lblKanji42 = New System.Windows.Forms.Label
        Me.lblKanji39 = New System.Windows.Forms.Label
        Me.lblKanji40 = New System.Windows.Forms.Label
        Me.lblKanji37 = New System.Windows.Forms.Label
        Me.lblKanji38 = New System.Windows.Forms.Label
        Me.lblKanji35 = New System.Windows.Forms.Label
        Me.lblKanji36 = New System.Windows.Forms.Label
        Me.lblKanji33 = New System.Windows.Forms.Label
        Me.lblKanji34 = New System.Windows.Forms.Label
        Me.lblKanji31 = New System.Windows.Forms.Label
        Me.lblKanji32 = New System.Windows.Forms.Label
        Me.lblKanji29 = New System.Windows.Forms.Label
        Me.lblKanji30 = New System.Windows.Forms.Label
        Me.lblKanji28 = New System.Windows.Forms.Label
        Me.lblKanji27 = New System.Windows.Forms.Label
        Me.lblKanji26 = New System.Windows.Forms.Label
        Me.lblKanji25 = New System.Windows.Forms.Label
        Me.lblKanji24 = New System.Windows.Forms.Label
        Me.lblNext = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip1.ShowAlways = True
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblShowAnswer = New System.Windows.Forms.Label
        Me.lblAnswer = New System.Windows.Forms.Label
        Me.ddlGrade = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmKanji = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuHiraganaPrint = New System.Windows.Forms.MenuItem
        Me.mnuItemsCompounds = New System.Windows.Forms.MenuItem
        Me.mnuItemsIdioms = New System.Windows.Forms.MenuItem
        Me.mnuItemsEntries = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuItemsStrokeOrder = New System.Windows.Forms.MenuItem
        Me.mnuCopyToClipboard = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'lblSentence
        '
        Me.lblSentence.BackColor = System.Drawing.Color.White
        Me.lblSentence.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSentence.Location = New System.Drawing.Point(24, 16)
        Me.lblSentence.Name = "lblSentence"
        Me.lblSentence.Size = New System.Drawing.Size(552, 72)
        Me.lblSentence.TabIndex = 0
        Me.lblSentence.Text = "医療費・年金給付の抑制策の決め手はないといえよう。提示された４つの抑制策のうち最も効果" & _
        "があると思われるのが、「予防医療・健康増進活動の大充実」であろう。"
        '
        'rtbWork
        '
        Me.rtbWork.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rtbWork.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rtbWork.Location = New System.Drawing.Point(24, 136)
        Me.rtbWork.Name = "rtbWork"
        Me.rtbWork.Size = New System.Drawing.Size(544, 136)
        Me.rtbWork.TabIndex = 1
        Me.rtbWork.Text = ""
        '
        'lblKanji1
        '
        Me.lblKanji1.AutoSize = True
        Me.lblKanji1.BackColor = System.Drawing.Color.White
        Me.lblKanji1.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji1.Location = New System.Drawing.Point(24, 96)
        Me.lblKanji1.Name = "lblKanji1"
        Me.lblKanji1.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji1.TabIndex = 2
        Me.lblKanji1.Text = "答"
        '
        'lblKanji2
        '
        Me.lblKanji2.AutoSize = True
        Me.lblKanji2.BackColor = System.Drawing.Color.White
        Me.lblKanji2.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji2.Location = New System.Drawing.Point(48, 96)
        Me.lblKanji2.Name = "lblKanji2"
        Me.lblKanji2.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji2.TabIndex = 3
        Me.lblKanji2.Text = "答"
        '
        'lblKanji3
        '
        Me.lblKanji3.AutoSize = True
        Me.lblKanji3.BackColor = System.Drawing.Color.White
        Me.lblKanji3.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji3.Location = New System.Drawing.Point(72, 96)
        Me.lblKanji3.Name = "lblKanji3"
        Me.lblKanji3.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji3.TabIndex = 4
        Me.lblKanji3.Text = "答"
        '
        'lblKanji4
        '
        Me.lblKanji4.AutoSize = True
        Me.lblKanji4.BackColor = System.Drawing.Color.White
        Me.lblKanji4.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji4.Location = New System.Drawing.Point(96, 96)
        Me.lblKanji4.Name = "lblKanji4"
        Me.lblKanji4.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji4.TabIndex = 5
        Me.lblKanji4.Text = "答"
        '
        'lblKanji5
        '
        Me.lblKanji5.AutoSize = True
        Me.lblKanji5.BackColor = System.Drawing.Color.White
        Me.lblKanji5.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji5.Location = New System.Drawing.Point(120, 96)
        Me.lblKanji5.Name = "lblKanji5"
        Me.lblKanji5.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji5.TabIndex = 6
        Me.lblKanji5.Text = "答"
        '
        'lblKanji7
        '
        Me.lblKanji7.AutoSize = True
        Me.lblKanji7.BackColor = System.Drawing.Color.White
        Me.lblKanji7.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji7.Location = New System.Drawing.Point(168, 96)
        Me.lblKanji7.Name = "lblKanji7"
        Me.lblKanji7.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji7.TabIndex = 7
        Me.lblKanji7.Text = "答"
        '
        'lblKanji6
        '
        Me.lblKanji6.AutoSize = True
        Me.lblKanji6.BackColor = System.Drawing.Color.White
        Me.lblKanji6.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji6.Location = New System.Drawing.Point(144, 96)
        Me.lblKanji6.Name = "lblKanji6"
        Me.lblKanji6.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji6.TabIndex = 8
        Me.lblKanji6.Text = "答"
        '
        'lblKanji9
        '
        Me.lblKanji9.AutoSize = True
        Me.lblKanji9.BackColor = System.Drawing.Color.White
        Me.lblKanji9.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji9.Location = New System.Drawing.Point(216, 96)
        Me.lblKanji9.Name = "lblKanji9"
        Me.lblKanji9.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji9.TabIndex = 9
        Me.lblKanji9.Text = "答"
        '
        'lblKanji8
        '
        Me.lblKanji8.AutoSize = True
        Me.lblKanji8.BackColor = System.Drawing.Color.White
        Me.lblKanji8.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji8.Location = New System.Drawing.Point(192, 96)
        Me.lblKanji8.Name = "lblKanji8"
        Me.lblKanji8.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji8.TabIndex = 10
        Me.lblKanji8.Text = "答"
        '
        'lblKanji11
        '
        Me.lblKanji11.AutoSize = True
        Me.lblKanji11.BackColor = System.Drawing.Color.White
        Me.lblKanji11.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji11.Location = New System.Drawing.Point(264, 96)
        Me.lblKanji11.Name = "lblKanji11"
        Me.lblKanji11.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji11.TabIndex = 11
        Me.lblKanji11.Text = "答"
        '
        'lblKanji10
        '
        Me.lblKanji10.AutoSize = True
        Me.lblKanji10.BackColor = System.Drawing.Color.White
        Me.lblKanji10.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji10.Location = New System.Drawing.Point(240, 96)
        Me.lblKanji10.Name = "lblKanji10"
        Me.lblKanji10.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji10.TabIndex = 12
        Me.lblKanji10.Text = "答"
        '
        'lblKanji13
        '
        Me.lblKanji13.AutoSize = True
        Me.lblKanji13.BackColor = System.Drawing.Color.White
        Me.lblKanji13.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji13.Location = New System.Drawing.Point(312, 96)
        Me.lblKanji13.Name = "lblKanji13"
        Me.lblKanji13.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji13.TabIndex = 13
        Me.lblKanji13.Text = "答"
        '
        'lblKanji12
        '
        Me.lblKanji12.AutoSize = True
        Me.lblKanji12.BackColor = System.Drawing.Color.White
        Me.lblKanji12.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji12.Location = New System.Drawing.Point(288, 96)
        Me.lblKanji12.Name = "lblKanji12"
        Me.lblKanji12.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji12.TabIndex = 14
        Me.lblKanji12.Text = "答"
        '
        'lblKanji15
        '
        Me.lblKanji15.AutoSize = True
        Me.lblKanji15.BackColor = System.Drawing.Color.White
        Me.lblKanji15.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji15.Location = New System.Drawing.Point(360, 96)
        Me.lblKanji15.Name = "lblKanji15"
        Me.lblKanji15.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji15.TabIndex = 15
        Me.lblKanji15.Text = "答"
        '
        'lblKanji14
        '
        Me.lblKanji14.AutoSize = True
        Me.lblKanji14.BackColor = System.Drawing.Color.White
        Me.lblKanji14.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji14.Location = New System.Drawing.Point(336, 96)
        Me.lblKanji14.Name = "lblKanji14"
        Me.lblKanji14.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji14.TabIndex = 16
        Me.lblKanji14.Text = "答"
        '
        'lblKanji17
        '
        Me.lblKanji17.AutoSize = True
        Me.lblKanji17.BackColor = System.Drawing.Color.White
        Me.lblKanji17.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji17.Location = New System.Drawing.Point(408, 96)
        Me.lblKanji17.Name = "lblKanji17"
        Me.lblKanji17.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji17.TabIndex = 17
        Me.lblKanji17.Text = "答"
        '
        'lblKanji16
        '
        Me.lblKanji16.AutoSize = True
        Me.lblKanji16.BackColor = System.Drawing.Color.White
        Me.lblKanji16.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji16.Location = New System.Drawing.Point(384, 96)
        Me.lblKanji16.Name = "lblKanji16"
        Me.lblKanji16.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji16.TabIndex = 18
        Me.lblKanji16.Text = "答"
        '
        'lblKanji19
        '
        Me.lblKanji19.AutoSize = True
        Me.lblKanji19.BackColor = System.Drawing.Color.White
        Me.lblKanji19.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji19.Location = New System.Drawing.Point(456, 96)
        Me.lblKanji19.Name = "lblKanji19"
        Me.lblKanji19.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji19.TabIndex = 19
        Me.lblKanji19.Text = "答"
        '
        'lblKanji18
        '
        Me.lblKanji18.AutoSize = True
        Me.lblKanji18.BackColor = System.Drawing.Color.White
        Me.lblKanji18.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji18.Location = New System.Drawing.Point(432, 96)
        Me.lblKanji18.Name = "lblKanji18"
        Me.lblKanji18.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji18.TabIndex = 20
        Me.lblKanji18.Text = "答"
        '
        'lblKanji21
        '
        Me.lblKanji21.AutoSize = True
        Me.lblKanji21.BackColor = System.Drawing.Color.White
        Me.lblKanji21.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji21.Location = New System.Drawing.Point(504, 96)
        Me.lblKanji21.Name = "lblKanji21"
        Me.lblKanji21.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji21.TabIndex = 21
        Me.lblKanji21.Text = "答"
        '
        'lblKanji20
        '
        Me.lblKanji20.AutoSize = True
        Me.lblKanji20.BackColor = System.Drawing.Color.White
        Me.lblKanji20.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji20.Location = New System.Drawing.Point(480, 96)
        Me.lblKanji20.Name = "lblKanji20"
        Me.lblKanji20.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji20.TabIndex = 22
        Me.lblKanji20.Text = "答"
        '
        'lblKanji23
        '
        Me.lblKanji23.AutoSize = True
        Me.lblKanji23.BackColor = System.Drawing.Color.White
        Me.lblKanji23.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji23.Location = New System.Drawing.Point(552, 96)
        Me.lblKanji23.Name = "lblKanji23"
        Me.lblKanji23.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji23.TabIndex = 23
        Me.lblKanji23.Text = "答"
        '
        'lblKanji22
        '
        Me.lblKanji22.AutoSize = True
        Me.lblKanji22.BackColor = System.Drawing.Color.White
        Me.lblKanji22.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji22.Location = New System.Drawing.Point(528, 96)
        Me.lblKanji22.Name = "lblKanji22"
        Me.lblKanji22.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji22.TabIndex = 24
        Me.lblKanji22.Text = "答"
        '
        'lblKanji45
        '
        Me.lblKanji45.AutoSize = True
        Me.lblKanji45.BackColor = System.Drawing.Color.White
        Me.lblKanji45.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji45.Location = New System.Drawing.Point(528, 112)
        Me.lblKanji45.Name = "lblKanji45"
        Me.lblKanji45.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji45.TabIndex = 47
        Me.lblKanji45.Text = "答"
        '
        'lblKanji46
        '
        Me.lblKanji46.AutoSize = True
        Me.lblKanji46.BackColor = System.Drawing.Color.White
        Me.lblKanji46.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji46.Location = New System.Drawing.Point(552, 112)
        Me.lblKanji46.Name = "lblKanji46"
        Me.lblKanji46.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji46.TabIndex = 46
        Me.lblKanji46.Text = "答"
        '
        'lblKanji43
        '
        Me.lblKanji43.AutoSize = True
        Me.lblKanji43.BackColor = System.Drawing.Color.White
        Me.lblKanji43.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji43.Location = New System.Drawing.Point(480, 112)
        Me.lblKanji43.Name = "lblKanji43"
        Me.lblKanji43.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji43.TabIndex = 45
        Me.lblKanji43.Text = "答"
        '
        'lblKanji44
        '
        Me.lblKanji44.AutoSize = True
        Me.lblKanji44.BackColor = System.Drawing.Color.White
        Me.lblKanji44.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji44.Location = New System.Drawing.Point(504, 112)
        Me.lblKanji44.Name = "lblKanji44"
        Me.lblKanji44.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji44.TabIndex = 44
        Me.lblKanji44.Text = "答"
        '
        'lblKanji41
        '
        Me.lblKanji41.AutoSize = True
        Me.lblKanji41.BackColor = System.Drawing.Color.White
        Me.lblKanji41.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji41.Location = New System.Drawing.Point(432, 112)
        Me.lblKanji41.Name = "lblKanji41"
        Me.lblKanji41.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji41.TabIndex = 43
        Me.lblKanji41.Text = "答"
        '
        'lblKanji42
        '
        Me.lblKanji42.AutoSize = True
        Me.lblKanji42.BackColor = System.Drawing.Color.White
        Me.lblKanji42.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji42.Location = New System.Drawing.Point(456, 112)
        Me.lblKanji42.Name = "lblKanji42"
        Me.lblKanji42.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji42.TabIndex = 42
        Me.lblKanji42.Text = "答"
        '
        'lblKanji39
        '
        Me.lblKanji39.AutoSize = True
        Me.lblKanji39.BackColor = System.Drawing.Color.White
        Me.lblKanji39.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji39.Location = New System.Drawing.Point(384, 112)
        Me.lblKanji39.Name = "lblKanji39"
        Me.lblKanji39.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji39.TabIndex = 41
        Me.lblKanji39.Text = "答"
        '
        'lblKanji40
        '
        Me.lblKanji40.AutoSize = True
        Me.lblKanji40.BackColor = System.Drawing.Color.White
        Me.lblKanji40.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji40.Location = New System.Drawing.Point(408, 112)
        Me.lblKanji40.Name = "lblKanji40"
        Me.lblKanji40.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji40.TabIndex = 40
        Me.lblKanji40.Text = "答"
        '
        'lblKanji37
        '
        Me.lblKanji37.AutoSize = True
        Me.lblKanji37.BackColor = System.Drawing.Color.White
        Me.lblKanji37.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji37.Location = New System.Drawing.Point(336, 112)
        Me.lblKanji37.Name = "lblKanji37"
        Me.lblKanji37.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji37.TabIndex = 39
        Me.lblKanji37.Text = "答"
        '
        'lblKanji38
        '
        Me.lblKanji38.AutoSize = True
        Me.lblKanji38.BackColor = System.Drawing.Color.White
        Me.lblKanji38.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji38.Location = New System.Drawing.Point(360, 112)
        Me.lblKanji38.Name = "lblKanji38"
        Me.lblKanji38.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji38.TabIndex = 38
        Me.lblKanji38.Text = "答"
        '
        'lblKanji35
        '
        Me.lblKanji35.AutoSize = True
        Me.lblKanji35.BackColor = System.Drawing.Color.White
        Me.lblKanji35.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji35.Location = New System.Drawing.Point(288, 112)
        Me.lblKanji35.Name = "lblKanji35"
        Me.lblKanji35.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji35.TabIndex = 37
        Me.lblKanji35.Text = "答"
        '
        'lblKanji36
        '
        Me.lblKanji36.AutoSize = True
        Me.lblKanji36.BackColor = System.Drawing.Color.White
        Me.lblKanji36.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji36.Location = New System.Drawing.Point(312, 112)
        Me.lblKanji36.Name = "lblKanji36"
        Me.lblKanji36.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji36.TabIndex = 36
        Me.lblKanji36.Text = "答"
        '
        'lblKanji33
        '
        Me.lblKanji33.AutoSize = True
        Me.lblKanji33.BackColor = System.Drawing.Color.White
        Me.lblKanji33.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji33.Location = New System.Drawing.Point(240, 112)
        Me.lblKanji33.Name = "lblKanji33"
        Me.lblKanji33.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji33.TabIndex = 35
        Me.lblKanji33.Text = "答"
        '
        'lblKanji34
        '
        Me.lblKanji34.AutoSize = True
        Me.lblKanji34.BackColor = System.Drawing.Color.White
        Me.lblKanji34.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji34.Location = New System.Drawing.Point(264, 112)
        Me.lblKanji34.Name = "lblKanji34"
        Me.lblKanji34.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji34.TabIndex = 34
        Me.lblKanji34.Text = "答"
        '
        'lblKanji31
        '
        Me.lblKanji31.AutoSize = True
        Me.lblKanji31.BackColor = System.Drawing.Color.White
        Me.lblKanji31.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji31.Location = New System.Drawing.Point(192, 112)
        Me.lblKanji31.Name = "lblKanji31"
        Me.lblKanji31.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji31.TabIndex = 33
        Me.lblKanji31.Text = "答"
        '
        'lblKanji32
        '
        Me.lblKanji32.AutoSize = True
        Me.lblKanji32.BackColor = System.Drawing.Color.White
        Me.lblKanji32.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji32.Location = New System.Drawing.Point(216, 112)
        Me.lblKanji32.Name = "lblKanji32"
        Me.lblKanji32.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji32.TabIndex = 32
        Me.lblKanji32.Text = "答"
        '
        'lblKanji29
        '
        Me.lblKanji29.AutoSize = True
        Me.lblKanji29.BackColor = System.Drawing.Color.White
        Me.lblKanji29.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji29.Location = New System.Drawing.Point(144, 112)
        Me.lblKanji29.Name = "lblKanji29"
        Me.lblKanji29.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji29.TabIndex = 31
        Me.lblKanji29.Text = "答"
        '
        'lblKanji30
        '
        Me.lblKanji30.AutoSize = True
        Me.lblKanji30.BackColor = System.Drawing.Color.White
        Me.lblKanji30.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji30.Location = New System.Drawing.Point(168, 112)
        Me.lblKanji30.Name = "lblKanji30"
        Me.lblKanji30.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji30.TabIndex = 30
        Me.lblKanji30.Text = "答"
        '
        'lblKanji28
        '
        Me.lblKanji28.AutoSize = True
        Me.lblKanji28.BackColor = System.Drawing.Color.White
        Me.lblKanji28.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji28.Location = New System.Drawing.Point(120, 112)
        Me.lblKanji28.Name = "lblKanji28"
        Me.lblKanji28.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji28.TabIndex = 29
        Me.lblKanji28.Text = "答"
        '
        'lblKanji27
        '
        Me.lblKanji27.AutoSize = True
        Me.lblKanji27.BackColor = System.Drawing.Color.White
        Me.lblKanji27.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji27.Location = New System.Drawing.Point(96, 112)
        Me.lblKanji27.Name = "lblKanji27"
        Me.lblKanji27.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji27.TabIndex = 28
        Me.lblKanji27.Text = "答"
        '
        'lblKanji26
        '
        Me.lblKanji26.AutoSize = True
        Me.lblKanji26.BackColor = System.Drawing.Color.White
        Me.lblKanji26.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji26.Location = New System.Drawing.Point(72, 112)
        Me.lblKanji26.Name = "lblKanji26"
        Me.lblKanji26.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji26.TabIndex = 27
        Me.lblKanji26.Text = "答"
        '
        'lblKanji25
        '
        Me.lblKanji25.AutoSize = True
        Me.lblKanji25.BackColor = System.Drawing.Color.White
        Me.lblKanji25.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji25.Location = New System.Drawing.Point(48, 112)
        Me.lblKanji25.Name = "lblKanji25"
        Me.lblKanji25.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji25.TabIndex = 26
        Me.lblKanji25.Text = "答"
        '
        'lblKanji24
        '
        Me.lblKanji24.AutoSize = True
        Me.lblKanji24.BackColor = System.Drawing.Color.White
        Me.lblKanji24.Font = New System.Drawing.Font("MS Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji24.Location = New System.Drawing.Point(24, 112)
        Me.lblKanji24.Name = "lblKanji24"
        Me.lblKanji24.Size = New System.Drawing.Size(23, 15)
        Me.lblKanji24.TabIndex = 25
        Me.lblKanji24.Text = "答"
        '
        'lblNext
        '
        Me.lblNext.BackColor = System.Drawing.Color.Transparent
        Me.lblNext.Image = CType(resources.GetObject("lblNext.Image"), System.Drawing.Image)
        Me.lblNext.Location = New System.Drawing.Point(472, 296)
        Me.lblNext.Name = "lblNext"
        Me.lblNext.Size = New System.Drawing.Size(24, 24)
        Me.lblNext.TabIndex = 49
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(576, 280)
        Me.Panel1.TabIndex = 53
        '
        'lblShowAnswer
        '
        Me.lblShowAnswer.BackColor = System.Drawing.Color.Transparent
        Me.lblShowAnswer.Font = New System.Drawing.Font("MS Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShowAnswer.Location = New System.Drawing.Point(8, 295)
        Me.lblShowAnswer.Name = "lblShowAnswer"
        Me.lblShowAnswer.Size = New System.Drawing.Size(32, 32)
        Me.lblShowAnswer.TabIndex = 55
        Me.lblShowAnswer.Text = "答"
        Me.lblShowAnswer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAnswer
        '
        Me.lblAnswer.BackColor = System.Drawing.Color.Transparent
        Me.lblAnswer.Location = New System.Drawing.Point(40, 296)
        Me.lblAnswer.Name = "lblAnswer"
        Me.lblAnswer.Size = New System.Drawing.Size(432, 24)
        Me.lblAnswer.TabIndex = 54
        Me.lblAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ddlGrade
        '
        Me.ddlGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlGrade.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.ddlGrade.Location = New System.Drawing.Point(536, 296)
        Me.ddlGrade.Name = "ddlGrade"
        Me.ddlGrade.Size = New System.Drawing.Size(48, 21)
        Me.ddlGrade.TabIndex = 186
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(496, 299)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 185
        Me.Label11.Text = "Words:"
        '
        'cmKanji
        '
        Me.cmKanji.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.mnuHiraganaPrint, Me.mnuItemsCompounds, Me.mnuItemsIdioms, Me.mnuItemsEntries, Me.MenuItem3, Me.mnuItemsStrokeOrder, Me.mnuCopyToClipboard})
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = False
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "This kanji found in:"
        '
        'mnuHiraganaPrint
        '
        Me.mnuHiraganaPrint.Index = 1
        Me.mnuHiraganaPrint.Text = "-"
        '
        'mnuItemsCompounds
        '
        Me.mnuItemsCompounds.Index = 2
        Me.mnuItemsCompounds.Text = "Compounds"
        '
        'mnuItemsIdioms
        '
        Me.mnuItemsIdioms.Index = 3
        Me.mnuItemsIdioms.Text = "Idioms"
        '
        'mnuItemsEntries
        '
        Me.mnuItemsEntries.Index = 4
        Me.mnuItemsEntries.Text = "Entries"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 5
        Me.MenuItem3.Text = "-"
        '
        'mnuItemsStrokeOrder
        '
        Me.mnuItemsStrokeOrder.Index = 6
        Me.mnuItemsStrokeOrder.Text = "View stroke order"
        '
        'mnuCopyToClipboard
        '
        Me.mnuCopyToClipboard.Index = 7
        Me.mnuCopyToClipboard.Text = "Copy to clipboard"
        '
        'frmSentences
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 328)
        Me.Controls.Add(Me.ddlGrade)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblShowAnswer)
        Me.Controls.Add(Me.lblAnswer)
        Me.Controls.Add(Me.lblNext)
        Me.Controls.Add(Me.lblKanji45)
        Me.Controls.Add(Me.lblKanji46)
        Me.Controls.Add(Me.lblKanji43)
        Me.Controls.Add(Me.lblKanji44)
        Me.Controls.Add(Me.lblKanji41)
        Me.Controls.Add(Me.lblKanji42)
        Me.Controls.Add(Me.lblKanji39)
        Me.Controls.Add(Me.lblKanji40)
        Me.Controls.Add(Me.lblKanji37)
        Me.Controls.Add(Me.lblKanji38)
        Me.Controls.Add(Me.lblKanji35)
        Me.Controls.Add(Me.lblKanji36)
        Me.Controls.Add(Me.lblKanji33)
        Me.Controls.Add(Me.lblKanji34)
        Me.Controls.Add(Me.lblKanji31)
        Me.Controls.Add(Me.lblKanji32)
        Me.Controls.Add(Me.lblKanji29)
        Me.Controls.Add(Me.lblKanji30)
        Me.Controls.Add(Me.lblKanji28)
        Me.Controls.Add(Me.lblKanji27)
        Me.Controls.Add(Me.lblKanji26)
        Me.Controls.Add(Me.lblKanji25)
        Me.Controls.Add(Me.lblKanji24)
        Me.Controls.Add(Me.lblKanji22)
        Me.Controls.Add(Me.lblKanji23)
        Me.Controls.Add(Me.lblKanji20)
        Me.Controls.Add(Me.lblKanji21)
        Me.Controls.Add(Me.lblKanji18)
        Me.Controls.Add(Me.lblKanji19)
        Me.Controls.Add(Me.lblKanji16)
        Me.Controls.Add(Me.lblKanji17)
        Me.Controls.Add(Me.lblKanji14)
        Me.Controls.Add(Me.lblKanji15)
        Me.Controls.Add(Me.lblKanji12)
        Me.Controls.Add(Me.lblKanji13)
        Me.Controls.Add(Me.lblKanji10)
        Me.Controls.Add(Me.lblKanji11)
        Me.Controls.Add(Me.lblKanji8)
        Me.Controls.Add(Me.lblKanji9)
        Me.Controls.Add(Me.lblKanji6)
        Me.Controls.Add(Me.lblKanji7)
        Me.Controls.Add(Me.lblKanji5)
        Me.Controls.Add(Me.lblKanji4)
        Me.Controls.Add(Me.lblKanji3)
        Me.Controls.Add(Me.lblKanji2)
        Me.Controls.Add(Me.lblKanji1)
        Me.Controls.Add(Me.rtbWork)
        Me.Controls.Add(Me.lblSentence)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSentences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sentences"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
