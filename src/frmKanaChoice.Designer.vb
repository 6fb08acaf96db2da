Partial Public Class frmKanaChoice
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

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

    Friend WithEvents lblCharacter As System.Windows.Forms.Label
    Friend WithEvents lblMeaning1 As System.Windows.Forms.Label
    Friend WithEvents lblMeaning2 As System.Windows.Forms.Label
    Friend WithEvents lblMeaning3 As System.Windows.Forms.Label
    Friend WithEvents lblMeaning4 As System.Windows.Forms.Label
    Friend WithEvents lblMeaning5 As System.Windows.Forms.Label
    Friend WithEvents lblMeaning6 As System.Windows.Forms.Label
    Friend WithEvents lblMeaning7 As System.Windows.Forms.Label
    Friend WithEvents lblMeaning8 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblCorrect As System.Windows.Forms.Label
    Friend WithEvents lblCurrent As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblRetry As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ddlOrder As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblOptions As System.Windows.Forms.Label
    Friend WithEvents picArrowUp As System.Windows.Forms.PictureBox
    Friend WithEvents picArrowDown As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chk10 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chk9 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chk8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKanaChoice))
        Me.lblCharacter = New System.Windows.Forms.Label
        Me.lblMeaning1 = New System.Windows.Forms.Label
        Me.lblMeaning2 = New System.Windows.Forms.Label
        Me.lblMeaning3 = New System.Windows.Forms.Label
        Me.lblMeaning4 = New System.Windows.Forms.Label
        Me.lblMeaning5 = New System.Windows.Forms.Label
        Me.lblMeaning6 = New System.Windows.Forms.Label
        Me.lblMeaning7 = New System.Windows.Forms.Label
        Me.lblMeaning8 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblCorrect = New System.Windows.Forms.Label
        Me.lblCurrent = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip1.ShowAlways = True
        Me.lblRetry = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.chk10 = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.chk9 = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.chk8 = New System.Windows.Forms.CheckBox
        Me.chk7 = New System.Windows.Forms.CheckBox
        Me.chk6 = New System.Windows.Forms.CheckBox
        Me.chk5 = New System.Windows.Forms.CheckBox
        Me.chk4 = New System.Windows.Forms.CheckBox
        Me.chk3 = New System.Windows.Forms.CheckBox
        Me.chk2 = New System.Windows.Forms.CheckBox
        Me.chk1 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ddlOrder = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.picArrowUp = New System.Windows.Forms.PictureBox
        Me.lblOptions = New System.Windows.Forms.Label
        Me.picArrowDown = New System.Windows.Forms.PictureBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picArrowUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picArrowDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCharacter
        '
        Me.lblCharacter.BackColor = System.Drawing.Color.White
        Me.lblCharacter.Font = New System.Drawing.Font("MS Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCharacter.ForeColor = System.Drawing.Color.Blue
        Me.lblCharacter.Location = New System.Drawing.Point(96, 64)
        Me.lblCharacter.Name = "lblCharacter"
        Me.lblCharacter.Size = New System.Drawing.Size(80, 48)
        Me.lblCharacter.TabIndex = 130
        Me.lblCharacter.Tag = "pyu"
        Me.lblCharacter.Text = "re"
        Me.lblCharacter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMeaning1
        '
        Me.lblMeaning1.BackColor = System.Drawing.Color.White
        Me.lblMeaning1.Font = New System.Drawing.Font("MS Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeaning1.ForeColor = System.Drawing.Color.Black
        Me.lblMeaning1.Location = New System.Drawing.Point(16, 16)
        Me.lblMeaning1.Name = "lblMeaning1"
        Me.lblMeaning1.Size = New System.Drawing.Size(80, 48)
        Me.lblMeaning1.TabIndex = 131
        Me.lblMeaning1.Tag = "pyu"
        Me.lblMeaning1.Text = "??"
        Me.lblMeaning1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMeaning2
        '
        Me.lblMeaning2.BackColor = System.Drawing.Color.White
        Me.lblMeaning2.Font = New System.Drawing.Font("MS Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeaning2.ForeColor = System.Drawing.Color.Black
        Me.lblMeaning2.Location = New System.Drawing.Point(16, 64)
        Me.lblMeaning2.Name = "lblMeaning2"
        Me.lblMeaning2.Size = New System.Drawing.Size(80, 48)
        Me.lblMeaning2.TabIndex = 132
        Me.lblMeaning2.Tag = "pyu"
        Me.lblMeaning2.Text = "??"
        Me.lblMeaning2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMeaning3
        '
        Me.lblMeaning3.BackColor = System.Drawing.Color.White
        Me.lblMeaning3.Font = New System.Drawing.Font("MS Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeaning3.ForeColor = System.Drawing.Color.Black
        Me.lblMeaning3.Location = New System.Drawing.Point(16, 112)
        Me.lblMeaning3.Name = "lblMeaning3"
        Me.lblMeaning3.Size = New System.Drawing.Size(80, 48)
        Me.lblMeaning3.TabIndex = 133
        Me.lblMeaning3.Tag = "pyu"
        Me.lblMeaning3.Text = "??"
        Me.lblMeaning3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMeaning4
        '
        Me.lblMeaning4.BackColor = System.Drawing.Color.White
        Me.lblMeaning4.Font = New System.Drawing.Font("MS Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeaning4.ForeColor = System.Drawing.Color.Black
        Me.lblMeaning4.Location = New System.Drawing.Point(96, 16)
        Me.lblMeaning4.Name = "lblMeaning4"
        Me.lblMeaning4.Size = New System.Drawing.Size(80, 48)
        Me.lblMeaning4.TabIndex = 134
        Me.lblMeaning4.Tag = "pyu"
        Me.lblMeaning4.Text = "??"
        Me.lblMeaning4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMeaning5
        '
        Me.lblMeaning5.BackColor = System.Drawing.Color.White
        Me.lblMeaning5.Font = New System.Drawing.Font("MS Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeaning5.ForeColor = System.Drawing.Color.Black
        Me.lblMeaning5.Location = New System.Drawing.Point(96, 112)
        Me.lblMeaning5.Name = "lblMeaning5"
        Me.lblMeaning5.Size = New System.Drawing.Size(80, 48)
        Me.lblMeaning5.TabIndex = 135
        Me.lblMeaning5.Tag = "pyu"
        Me.lblMeaning5.Text = "??"
        Me.lblMeaning5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMeaning6
        '
        Me.lblMeaning6.BackColor = System.Drawing.Color.White
        Me.lblMeaning6.Font = New System.Drawing.Font("MS Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeaning6.ForeColor = System.Drawing.Color.Black
        Me.lblMeaning6.Location = New System.Drawing.Point(176, 16)
        Me.lblMeaning6.Name = "lblMeaning6"
        Me.lblMeaning6.Size = New System.Drawing.Size(80, 48)
        Me.lblMeaning6.TabIndex = 136
        Me.lblMeaning6.Tag = "pyu"
        Me.lblMeaning6.Text = "??"
        Me.lblMeaning6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMeaning7
        '
        Me.lblMeaning7.BackColor = System.Drawing.Color.White
        Me.lblMeaning7.Font = New System.Drawing.Font("MS Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeaning7.ForeColor = System.Drawing.Color.Black
        Me.lblMeaning7.Location = New System.Drawing.Point(176, 64)
        Me.lblMeaning7.Name = "lblMeaning7"
        Me.lblMeaning7.Size = New System.Drawing.Size(80, 48)
        Me.lblMeaning7.TabIndex = 137
        Me.lblMeaning7.Tag = "pyu"
        Me.lblMeaning7.Text = "??"
        Me.lblMeaning7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMeaning8
        '
        Me.lblMeaning8.BackColor = System.Drawing.Color.White
        Me.lblMeaning8.Font = New System.Drawing.Font("MS Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeaning8.ForeColor = System.Drawing.Color.Black
        Me.lblMeaning8.Location = New System.Drawing.Point(176, 112)
        Me.lblMeaning8.Name = "lblMeaning8"
        Me.lblMeaning8.Size = New System.Drawing.Size(80, 48)
        Me.lblMeaning8.TabIndex = 138
        Me.lblMeaning8.Tag = "pyu"
        Me.lblMeaning8.Text = "??"
        Me.lblMeaning8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(256, 160)
        Me.Panel1.TabIndex = 140
        '
        'lblCorrect
        '
        Me.lblCorrect.BackColor = System.Drawing.Color.Transparent
        Me.lblCorrect.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCorrect.ForeColor = System.Drawing.Color.Red
        Me.lblCorrect.Location = New System.Drawing.Point(144, 176)
        Me.lblCorrect.Name = "lblCorrect"
        Me.lblCorrect.Size = New System.Drawing.Size(40, 20)
        Me.lblCorrect.TabIndex = 163
        Me.lblCorrect.Text = "999"
        Me.lblCorrect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrent
        '
        Me.lblCurrent.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrent.ForeColor = System.Drawing.Color.Red
        Me.lblCurrent.Location = New System.Drawing.Point(184, 176)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.Size = New System.Drawing.Size(40, 20)
        Me.lblCurrent.TabIndex = 162
        Me.lblCurrent.Text = "999"
        Me.lblCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Red
        Me.lblTotal.Location = New System.Drawing.Point(224, 176)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(40, 20)
        Me.lblTotal.TabIndex = 161
        Me.lblTotal.Text = "999"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRetry
        '
        Me.lblRetry.BackColor = System.Drawing.Color.White
        Me.lblRetry.Font = New System.Drawing.Font("MS Gothic", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRetry.ForeColor = System.Drawing.Color.Blue
        Me.lblRetry.Location = New System.Drawing.Point(80, 112)
        Me.lblRetry.Name = "lblRetry"
        Me.lblRetry.Size = New System.Drawing.Size(112, 48)
        Me.lblRetry.TabIndex = 168
        Me.lblRetry.Tag = ""
        Me.lblRetry.Text = "retry incorrect"
        Me.lblRetry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRetry.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.ddlOrder)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(8, 208)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(256, 104)
        Me.Panel2.TabIndex = 173
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(39, 85)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 10)
        Me.Label14.TabIndex = 189
        Me.Label14.Text = "increments"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(73, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 9)
        Me.Label13.TabIndex = 188
        Me.Label13.Text = "10%"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.chk10)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.chk9)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.chk8)
        Me.GroupBox1.Controls.Add(Me.chk7)
        Me.GroupBox1.Controls.Add(Me.chk6)
        Me.GroupBox1.Controls.Add(Me.chk5)
        Me.GroupBox1.Controls.Add(Me.chk4)
        Me.GroupBox1.Controls.Add(Me.chk3)
        Me.GroupBox1.Controls.Add(Me.chk2)
        Me.GroupBox1.Controls.Add(Me.chk1)
        Me.GroupBox1.Location = New System.Drawing.Point(96, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(93, 69)
        Me.GroupBox1.TabIndex = 187
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 198
        Me.Label3.Text = "1"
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
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(40, 37)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 210
        Me.Label11.Text = "8"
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(23, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 208
        Me.Label12.Text = "7"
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
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(42, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "Include:"
        '
        'ddlOrder
        '
        Me.ddlOrder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlOrder.Items.AddRange(New Object() {"Ordered", "Random"})
        Me.ddlOrder.Location = New System.Drawing.Point(96, 8)
        Me.ddlOrder.Name = "ddlOrder"
        Me.ddlOrder.Size = New System.Drawing.Size(96, 21)
        Me.ddlOrder.TabIndex = 175
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 173
        Me.Label1.Text = "Order:"
        '
        'picArrowUp
        '
        Me.picArrowUp.Image = CType(resources.GetObject("picArrowUp.Image"), System.Drawing.Image)
        Me.picArrowUp.Location = New System.Drawing.Point(50, 184)
        Me.picArrowUp.Name = "picArrowUp"
        Me.picArrowUp.Size = New System.Drawing.Size(10, 8)
        Me.picArrowUp.TabIndex = 183
        Me.picArrowUp.TabStop = False
        Me.picArrowUp.Visible = False
        '
        'lblOptions
        '
        Me.lblOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOptions.Location = New System.Drawing.Point(8, 176)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(56, 24)
        Me.lblOptions.TabIndex = 184
        Me.lblOptions.Text = "options"
        Me.lblOptions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picArrowDown
        '
        Me.picArrowDown.Image = CType(resources.GetObject("picArrowDown.Image"), System.Drawing.Image)
        Me.picArrowDown.Location = New System.Drawing.Point(50, 185)
        Me.picArrowDown.Name = "picArrowDown"
        Me.picArrowDown.Size = New System.Drawing.Size(10, 8)
        Me.picArrowDown.TabIndex = 185
        Me.picArrowDown.TabStop = False
        '
        'frmKanaChoice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(271, 207)
        Me.Controls.Add(Me.lblCharacter)
        Me.Controls.Add(Me.lblRetry)
        Me.Controls.Add(Me.picArrowDown)
        Me.Controls.Add(Me.picArrowUp)
        Me.Controls.Add(Me.lblCorrect)
        Me.Controls.Add(Me.lblCurrent)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblMeaning8)
        Me.Controls.Add(Me.lblMeaning7)
        Me.Controls.Add(Me.lblMeaning6)
        Me.Controls.Add(Me.lblMeaning4)
        Me.Controls.Add(Me.lblMeaning3)
        Me.Controls.Add(Me.lblMeaning2)
        Me.Controls.Add(Me.lblMeaning1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblOptions)
        Me.Controls.Add(Me.lblMeaning5)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmKanaChoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kana Choice"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picArrowUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picArrowDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
