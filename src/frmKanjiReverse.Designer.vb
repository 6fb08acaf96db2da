Partial Class frmKanjiReverse
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chk10 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chk9 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chk8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents cboDifficulty As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ddlJLPT As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents chkExclude As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblKanji1 As System.Windows.Forms.Label
    Friend WithEvents lblKanji2 As System.Windows.Forms.Label
    Friend WithEvents lblKanji3 As System.Windows.Forms.Label
    Friend WithEvents lblKanji4 As System.Windows.Forms.Label
    Friend WithEvents lblKanji5 As System.Windows.Forms.Label
    Friend WithEvents lblKanji6 As System.Windows.Forms.Label
    Friend WithEvents lblKanji7 As System.Windows.Forms.Label
    Friend WithEvents lblKanji8 As System.Windows.Forms.Label
    Friend WithEvents lblKanji10 As System.Windows.Forms.Label
    Friend WithEvents lblKanji11 As System.Windows.Forms.Label
    Friend WithEvents lblKanji9 As System.Windows.Forms.Label
    Friend WithEvents lblKanji12 As System.Windows.Forms.Label
    Friend WithEvents lblCurrent As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblCorrect As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ddlOrder As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ddlGrade As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents picArrowDown As System.Windows.Forms.PictureBox
    Friend WithEvents picArrowUp As System.Windows.Forms.PictureBox
    Friend WithEvents lblOptions As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblMeaning As System.Windows.Forms.Label
    Friend WithEvents lblRetry As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKanjiReverse))
        Me.lblKanji1 = New System.Windows.Forms.Label()
        Me.lblKanji2 = New System.Windows.Forms.Label()
        Me.lblKanji3 = New System.Windows.Forms.Label()
        Me.lblKanji4 = New System.Windows.Forms.Label()
        Me.lblKanji5 = New System.Windows.Forms.Label()
        Me.lblKanji6 = New System.Windows.Forms.Label()
        Me.lblKanji7 = New System.Windows.Forms.Label()
        Me.lblKanji8 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblMeaning = New System.Windows.Forms.Label()
        Me.lblKanji10 = New System.Windows.Forms.Label()
        Me.lblKanji11 = New System.Windows.Forms.Label()
        Me.lblKanji9 = New System.Windows.Forms.Label()
        Me.lblKanji12 = New System.Windows.Forms.Label()
        Me.lblRetry = New System.Windows.Forms.Label()
        Me.lblCurrent = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblCorrect = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip1.ShowAlways = True
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ddlJLPT = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.chkExclude = New System.Windows.Forms.CheckBox()
        Me.cboDifficulty = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chk10 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chk9 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chk8 = New System.Windows.Forms.CheckBox()
        Me.chk7 = New System.Windows.Forms.CheckBox()
        Me.chk6 = New System.Windows.Forms.CheckBox()
        Me.chk5 = New System.Windows.Forms.CheckBox()
        Me.chk4 = New System.Windows.Forms.CheckBox()
        Me.chk3 = New System.Windows.Forms.CheckBox()
        Me.chk2 = New System.Windows.Forms.CheckBox()
        Me.chk1 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ddlGrade = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ddlOrder = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picArrowDown = New System.Windows.Forms.PictureBox()
        Me.picArrowUp = New System.Windows.Forms.PictureBox()
        Me.lblOptions = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picArrowDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picArrowUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblKanji1
        '
        Me.lblKanji1.BackColor = System.Drawing.Color.White
        Me.lblKanji1.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji1.ForeColor = System.Drawing.Color.Black
        Me.lblKanji1.Location = New System.Drawing.Point(16, 16)
        Me.lblKanji1.Name = "lblKanji1"
        Me.lblKanji1.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji1.TabIndex = 131
        Me.lblKanji1.Tag = ""
        Me.lblKanji1.Text = "丐"
        Me.lblKanji1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKanji2
        '
        Me.lblKanji2.BackColor = System.Drawing.Color.White
        Me.lblKanji2.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji2.ForeColor = System.Drawing.Color.Black
        Me.lblKanji2.Location = New System.Drawing.Point(88, 16)
        Me.lblKanji2.Name = "lblKanji2"
        Me.lblKanji2.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji2.TabIndex = 132
        Me.lblKanji2.Tag = ""
        Me.lblKanji2.Text = "丐"
        Me.lblKanji2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKanji3
        '
        Me.lblKanji3.BackColor = System.Drawing.Color.White
        Me.lblKanji3.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji3.ForeColor = System.Drawing.Color.Black
        Me.lblKanji3.Location = New System.Drawing.Point(160, 16)
        Me.lblKanji3.Name = "lblKanji3"
        Me.lblKanji3.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji3.TabIndex = 133
        Me.lblKanji3.Tag = ""
        Me.lblKanji3.Text = "丐"
        Me.lblKanji3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKanji4
        '
        Me.lblKanji4.BackColor = System.Drawing.Color.White
        Me.lblKanji4.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji4.ForeColor = System.Drawing.Color.Black
        Me.lblKanji4.Location = New System.Drawing.Point(232, 16)
        Me.lblKanji4.Name = "lblKanji4"
        Me.lblKanji4.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji4.TabIndex = 134
        Me.lblKanji4.Tag = ""
        Me.lblKanji4.Text = "丐"
        Me.lblKanji4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKanji5
        '
        Me.lblKanji5.BackColor = System.Drawing.Color.White
        Me.lblKanji5.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji5.ForeColor = System.Drawing.Color.Black
        Me.lblKanji5.Location = New System.Drawing.Point(16, 64)
        Me.lblKanji5.Name = "lblKanji5"
        Me.lblKanji5.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji5.TabIndex = 135
        Me.lblKanji5.Tag = ""
        Me.lblKanji5.Text = "丐"
        Me.lblKanji5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKanji6
        '
        Me.lblKanji6.BackColor = System.Drawing.Color.White
        Me.lblKanji6.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji6.ForeColor = System.Drawing.Color.Black
        Me.lblKanji6.Location = New System.Drawing.Point(88, 64)
        Me.lblKanji6.Name = "lblKanji6"
        Me.lblKanji6.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji6.TabIndex = 136
        Me.lblKanji6.Tag = ""
        Me.lblKanji6.Text = "丐"
        Me.lblKanji6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKanji7
        '
        Me.lblKanji7.BackColor = System.Drawing.Color.White
        Me.lblKanji7.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji7.ForeColor = System.Drawing.Color.Black
        Me.lblKanji7.Location = New System.Drawing.Point(160, 64)
        Me.lblKanji7.Name = "lblKanji7"
        Me.lblKanji7.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji7.TabIndex = 137
        Me.lblKanji7.Tag = ""
        Me.lblKanji7.Text = "丐"
        Me.lblKanji7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKanji8
        '
        Me.lblKanji8.BackColor = System.Drawing.Color.White
        Me.lblKanji8.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji8.ForeColor = System.Drawing.Color.Black
        Me.lblKanji8.Location = New System.Drawing.Point(232, 64)
        Me.lblKanji8.Name = "lblKanji8"
        Me.lblKanji8.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji8.TabIndex = 138
        Me.lblKanji8.Tag = ""
        Me.lblKanji8.Text = "丐"
        Me.lblKanji8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblMeaning)
        Me.Panel1.Controls.Add(Me.lblKanji4)
        Me.Panel1.Controls.Add(Me.lblKanji2)
        Me.Panel1.Controls.Add(Me.lblKanji3)
        Me.Panel1.Controls.Add(Me.lblKanji1)
        Me.Panel1.Controls.Add(Me.lblKanji6)
        Me.Panel1.Controls.Add(Me.lblKanji7)
        Me.Panel1.Controls.Add(Me.lblKanji5)
        Me.Panel1.Controls.Add(Me.lblKanji8)
        Me.Panel1.Controls.Add(Me.lblKanji10)
        Me.Panel1.Controls.Add(Me.lblKanji11)
        Me.Panel1.Controls.Add(Me.lblKanji9)
        Me.Panel1.Controls.Add(Me.lblKanji12)
        Me.Panel1.Controls.Add(Me.lblRetry)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(304, 248)
        Me.Panel1.TabIndex = 140
        '
        'lblMeaning
        '
        Me.lblMeaning.BackColor = System.Drawing.Color.White
        Me.lblMeaning.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeaning.ForeColor = System.Drawing.Color.Blue
        Me.lblMeaning.Location = New System.Drawing.Point(16, 160)
        Me.lblMeaning.Name = "lblMeaning"
        Me.lblMeaning.Size = New System.Drawing.Size(272, 80)
        Me.lblMeaning.TabIndex = 144
        Me.lblMeaning.Text = "Beggar"
        Me.lblMeaning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKanji10
        '
        Me.lblKanji10.BackColor = System.Drawing.Color.White
        Me.lblKanji10.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji10.ForeColor = System.Drawing.Color.Black
        Me.lblKanji10.Location = New System.Drawing.Point(88, 112)
        Me.lblKanji10.Name = "lblKanji10"
        Me.lblKanji10.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji10.TabIndex = 140
        Me.lblKanji10.Tag = ""
        Me.lblKanji10.Text = "丐"
        Me.lblKanji10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKanji11
        '
        Me.lblKanji11.BackColor = System.Drawing.Color.White
        Me.lblKanji11.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji11.ForeColor = System.Drawing.Color.Black
        Me.lblKanji11.Location = New System.Drawing.Point(160, 112)
        Me.lblKanji11.Name = "lblKanji11"
        Me.lblKanji11.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji11.TabIndex = 141
        Me.lblKanji11.Tag = ""
        Me.lblKanji11.Text = "丐"
        Me.lblKanji11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKanji9
        '
        Me.lblKanji9.BackColor = System.Drawing.Color.White
        Me.lblKanji9.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji9.ForeColor = System.Drawing.Color.Black
        Me.lblKanji9.Location = New System.Drawing.Point(16, 112)
        Me.lblKanji9.Name = "lblKanji9"
        Me.lblKanji9.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji9.TabIndex = 139
        Me.lblKanji9.Tag = ""
        Me.lblKanji9.Text = "丐"
        Me.lblKanji9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblKanji12
        '
        Me.lblKanji12.BackColor = System.Drawing.Color.White
        Me.lblKanji12.Font = New System.Drawing.Font("MS Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji12.ForeColor = System.Drawing.Color.Black
        Me.lblKanji12.Location = New System.Drawing.Point(232, 112)
        Me.lblKanji12.Name = "lblKanji12"
        Me.lblKanji12.Size = New System.Drawing.Size(56, 49)
        Me.lblKanji12.TabIndex = 142
        Me.lblKanji12.Tag = ""
        Me.lblKanji12.Text = "丐"
        Me.lblKanji12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRetry
        '
        Me.lblRetry.BackColor = System.Drawing.Color.White
        Me.lblRetry.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetry.ForeColor = System.Drawing.Color.Blue
        Me.lblRetry.Location = New System.Drawing.Point(176, 176)
        Me.lblRetry.Name = "lblRetry"
        Me.lblRetry.Size = New System.Drawing.Size(112, 56)
        Me.lblRetry.TabIndex = 152
        Me.lblRetry.Text = "Retry incorrect"
        Me.lblRetry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrent
        '
        Me.lblCurrent.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrent.ForeColor = System.Drawing.Color.Red
        Me.lblCurrent.Location = New System.Drawing.Point(216, 264)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.Size = New System.Drawing.Size(49, 20)
        Me.lblCurrent.TabIndex = 145
        Me.lblCurrent.Text = "9999"
        Me.lblCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Red
        Me.lblTotal.Location = New System.Drawing.Point(264, 264)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(49, 20)
        Me.lblTotal.TabIndex = 144
        Me.lblTotal.Text = "9999"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCorrect
        '
        Me.lblCorrect.BackColor = System.Drawing.Color.Transparent
        Me.lblCorrect.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorrect.ForeColor = System.Drawing.Color.Red
        Me.lblCorrect.Location = New System.Drawing.Point(168, 264)
        Me.lblCorrect.Name = "lblCorrect"
        Me.lblCorrect.Size = New System.Drawing.Size(49, 20)
        Me.lblCorrect.TabIndex = 146
        Me.lblCorrect.Text = "9999"
        Me.lblCorrect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ddlJLPT)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.chkExclude)
        Me.Panel2.Controls.Add(Me.cboDifficulty)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.ddlGrade)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.ddlOrder)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(8, 296)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(304, 104)
        Me.Panel2.TabIndex = 175
        '
        'ddlJLPT
        '
        Me.ddlJLPT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlJLPT.Items.AddRange(New Object() {"4", "3", "2", "1"})
        Me.ddlJLPT.Location = New System.Drawing.Point(64, 32)
        Me.ddlJLPT.Name = "ddlJLPT"
        Me.ddlJLPT.Size = New System.Drawing.Size(48, 21)
        Me.ddlJLPT.TabIndex = 198
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(16, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 16)
        Me.Label21.TabIndex = 197
        Me.Label21.Text = "JLPT:"
        '
        'chkExclude
        '
        Me.chkExclude.Enabled = False
        Me.chkExclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExclude.Location = New System.Drawing.Point(16, 52)
        Me.chkExclude.Name = "chkExclude"
        Me.chkExclude.Size = New System.Drawing.Size(120, 16)
        Me.chkExclude.TabIndex = 199
        Me.chkExclude.Text = "Exclude prev. JLPT"
        Me.chkExclude.UseVisualStyleBackColor = True
        '
        'cboDifficulty
        '
        Me.cboDifficulty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDifficulty.Items.AddRange(New Object() {"Normal", "Challenging"})
        Me.cboDifficulty.Location = New System.Drawing.Point(64, 72)
        Me.cboDifficulty.Name = "cboDifficulty"
        Me.cboDifficulty.Size = New System.Drawing.Size(96, 21)
        Me.cboDifficulty.TabIndex = 195
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 194
        Me.Label17.Text = "Difficulty:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.chk10)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.chk9)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.chk8)
        Me.GroupBox1.Controls.Add(Me.chk7)
        Me.GroupBox1.Controls.Add(Me.chk6)
        Me.GroupBox1.Controls.Add(Me.chk5)
        Me.GroupBox1.Controls.Add(Me.chk4)
        Me.GroupBox1.Controls.Add(Me.chk3)
        Me.GroupBox1.Controls.Add(Me.chk2)
        Me.GroupBox1.Controls.Add(Me.chk1)
        Me.GroupBox1.Location = New System.Drawing.Point(184, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(93, 69)
        Me.GroupBox1.TabIndex = 191
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 198
        Me.Label2.Text = "1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(40, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 202
        Me.Label5.Text = "3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(57, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 204
        Me.Label6.Text = "4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(73, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 206
        Me.Label7.Text = "5"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(70, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 216
        Me.Label8.Text = "10"
        '
        'chk10
        '
        Me.chk10.AutoSize = True
        Me.chk10.Checked = True
        Me.chk10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk10.Location = New System.Drawing.Point(74, 51)
        Me.chk10.Name = "chk10"
        Me.chk10.Size = New System.Drawing.Size(15, 14)
        Me.chk10.TabIndex = 215
        Me.chk10.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(57, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 211
        Me.Label10.Text = "9"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 213
        Me.Label9.Text = "6"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(40, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 210
        Me.Label12.Text = "8"
        '
        'chk9
        '
        Me.chk9.AutoSize = True
        Me.chk9.Checked = True
        Me.chk9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk9.Location = New System.Drawing.Point(57, 51)
        Me.chk9.Name = "chk9"
        Me.chk9.Size = New System.Drawing.Size(15, 14)
        Me.chk9.TabIndex = 214
        Me.chk9.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(23, 37)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 208
        Me.Label15.Text = "7"
        '
        'chk8
        '
        Me.chk8.AutoSize = True
        Me.chk8.Checked = True
        Me.chk8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk8.Location = New System.Drawing.Point(40, 51)
        Me.chk8.Name = "chk8"
        Me.chk8.Size = New System.Drawing.Size(15, 14)
        Me.chk8.TabIndex = 212
        Me.chk8.UseVisualStyleBackColor = True
        '
        'chk7
        '
        Me.chk7.AutoSize = True
        Me.chk7.Checked = True
        Me.chk7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk7.Location = New System.Drawing.Point(23, 51)
        Me.chk7.Name = "chk7"
        Me.chk7.Size = New System.Drawing.Size(15, 14)
        Me.chk7.TabIndex = 209
        Me.chk7.UseVisualStyleBackColor = True
        '
        'chk6
        '
        Me.chk6.AutoSize = True
        Me.chk6.Checked = True
        Me.chk6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk6.Location = New System.Drawing.Point(6, 51)
        Me.chk6.Name = "chk6"
        Me.chk6.Size = New System.Drawing.Size(15, 14)
        Me.chk6.TabIndex = 207
        Me.chk6.UseVisualStyleBackColor = True
        '
        'chk5
        '
        Me.chk5.AutoSize = True
        Me.chk5.Checked = True
        Me.chk5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk5.Location = New System.Drawing.Point(74, 21)
        Me.chk5.Name = "chk5"
        Me.chk5.Size = New System.Drawing.Size(15, 14)
        Me.chk5.TabIndex = 205
        Me.chk5.UseVisualStyleBackColor = True
        '
        'chk4
        '
        Me.chk4.AutoSize = True
        Me.chk4.Checked = True
        Me.chk4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk4.Location = New System.Drawing.Point(57, 21)
        Me.chk4.Name = "chk4"
        Me.chk4.Size = New System.Drawing.Size(15, 14)
        Me.chk4.TabIndex = 203
        Me.chk4.UseVisualStyleBackColor = True
        '
        'chk3
        '
        Me.chk3.AutoSize = True
        Me.chk3.Checked = True
        Me.chk3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk3.Location = New System.Drawing.Point(40, 21)
        Me.chk3.Name = "chk3"
        Me.chk3.Size = New System.Drawing.Size(15, 14)
        Me.chk3.TabIndex = 201
        Me.chk3.UseVisualStyleBackColor = True
        '
        'chk2
        '
        Me.chk2.AutoSize = True
        Me.chk2.Checked = True
        Me.chk2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk2.Location = New System.Drawing.Point(23, 21)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(15, 14)
        Me.chk2.TabIndex = 199
        Me.chk2.UseVisualStyleBackColor = True
        '
        'chk1
        '
        Me.chk1.AutoSize = True
        Me.chk1.Checked = True
        Me.chk1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk1.Location = New System.Drawing.Point(6, 21)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(15, 14)
        Me.chk1.TabIndex = 197
        Me.chk1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(136, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 190
        Me.Label16.Text = "Include:"
        '
        'ddlGrade
        '
        Me.ddlGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlGrade.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "8a", "8b", "8c", "8d", "8e", "9", "G1", "G2", "G3", "G4", "G5", "G6", "G7", "G8", "G9", "G10", "G11"})
        Me.ddlGrade.Location = New System.Drawing.Point(64, 8)
        Me.ddlGrade.Name = "ddlGrade"
        Me.ddlGrade.Size = New System.Drawing.Size(48, 21)
        Me.ddlGrade.TabIndex = 182
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 181
        Me.Label11.Text = "Grade:"
        '
        'ddlOrder
        '
        Me.ddlOrder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlOrder.Items.AddRange(New Object() {"Ordered", "Random"})
        Me.ddlOrder.Location = New System.Drawing.Point(184, 8)
        Me.ddlOrder.Name = "ddlOrder"
        Me.ddlOrder.Size = New System.Drawing.Size(96, 21)
        Me.ddlOrder.TabIndex = 175
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(136, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 173
        Me.Label1.Text = "Order:"
        '
        'picArrowDown
        '
        Me.picArrowDown.Image = CType(resources.GetObject("picArrowDown.Image"), System.Drawing.Image)
        Me.picArrowDown.Location = New System.Drawing.Point(48, 272)
        Me.picArrowDown.Name = "picArrowDown"
        Me.picArrowDown.Size = New System.Drawing.Size(10, 8)
        Me.picArrowDown.TabIndex = 194
        Me.picArrowDown.TabStop = False
        '
        'picArrowUp
        '
        Me.picArrowUp.Image = CType(resources.GetObject("picArrowUp.Image"), System.Drawing.Image)
        Me.picArrowUp.Location = New System.Drawing.Point(48, 272)
        Me.picArrowUp.Name = "picArrowUp"
        Me.picArrowUp.Size = New System.Drawing.Size(10, 8)
        Me.picArrowUp.TabIndex = 192
        Me.picArrowUp.TabStop = False
        Me.picArrowUp.Visible = False
        '
        'lblOptions
        '
        Me.lblOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOptions.Location = New System.Drawing.Point(8, 264)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(56, 24)
        Me.lblOptions.TabIndex = 193
        Me.lblOptions.Text = "options"
        Me.lblOptions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKanjiReverse
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(319, 296)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblCorrect)
        Me.Controls.Add(Me.lblCurrent)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.picArrowDown)
        Me.Controls.Add(Me.picArrowUp)
        Me.Controls.Add(Me.lblOptions)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmKanjiReverse"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kanji Reverse"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picArrowDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picArrowUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
