<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KanjiPronunciation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblKanji15 = New System.Windows.Forms.Label
        Me.lblStatus15 = New System.Windows.Forms.Label
        Me.lblKana15 = New System.Windows.Forms.Label
        Me.lblKanji14 = New System.Windows.Forms.Label
        Me.lblKanji13 = New System.Windows.Forms.Label
        Me.lblKanji12 = New System.Windows.Forms.Label
        Me.lblKanji11 = New System.Windows.Forms.Label
        Me.lblKanji10 = New System.Windows.Forms.Label
        Me.lblKanji9 = New System.Windows.Forms.Label
        Me.lblKanji8 = New System.Windows.Forms.Label
        Me.lblKanji7 = New System.Windows.Forms.Label
        Me.lblKanji6 = New System.Windows.Forms.Label
        Me.lblKanji5 = New System.Windows.Forms.Label
        Me.lblKanji4 = New System.Windows.Forms.Label
        Me.lblKanji3 = New System.Windows.Forms.Label
        Me.lblKanji2 = New System.Windows.Forms.Label
        Me.lblKanji1 = New System.Windows.Forms.Label
        Me.lblStatus14 = New System.Windows.Forms.Label
        Me.lblStatus13 = New System.Windows.Forms.Label
        Me.lblStatus12 = New System.Windows.Forms.Label
        Me.lblStatus11 = New System.Windows.Forms.Label
        Me.lblStatus10 = New System.Windows.Forms.Label
        Me.lblStatus9 = New System.Windows.Forms.Label
        Me.lblStatus8 = New System.Windows.Forms.Label
        Me.lblStatus7 = New System.Windows.Forms.Label
        Me.lblStatus6 = New System.Windows.Forms.Label
        Me.lblStatus5 = New System.Windows.Forms.Label
        Me.lblStatus4 = New System.Windows.Forms.Label
        Me.lblStatus3 = New System.Windows.Forms.Label
        Me.lblStatus2 = New System.Windows.Forms.Label
        Me.lblStatus1 = New System.Windows.Forms.Label
        Me.lblKana13 = New System.Windows.Forms.Label
        Me.lblKana14 = New System.Windows.Forms.Label
        Me.lblKana12 = New System.Windows.Forms.Label
        Me.lblKana11 = New System.Windows.Forms.Label
        Me.lblKana10 = New System.Windows.Forms.Label
        Me.lblKana9 = New System.Windows.Forms.Label
        Me.lblKana8 = New System.Windows.Forms.Label
        Me.lblKana7 = New System.Windows.Forms.Label
        Me.lblKana6 = New System.Windows.Forms.Label
        Me.lblKana5 = New System.Windows.Forms.Label
        Me.lblKana4 = New System.Windows.Forms.Label
        Me.lblKana3 = New System.Windows.Forms.Label
        Me.lblKana2 = New System.Windows.Forms.Label
        Me.lblKana1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblResult5 = New System.Windows.Forms.Label
        Me.lblResult4 = New System.Windows.Forms.Label
        Me.lblResult3 = New System.Windows.Forms.Label
        Me.lblResult2 = New System.Windows.Forms.Label
        Me.lblResult1 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLength = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(360, 336)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(145, 39)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "v"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(360, 248)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(145, 39)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Consecutive Kanji"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(360, 200)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(145, 39)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "FindKanji"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblKanji15)
        Me.GroupBox1.Controls.Add(Me.lblStatus15)
        Me.GroupBox1.Controls.Add(Me.lblKana15)
        Me.GroupBox1.Controls.Add(Me.lblKanji14)
        Me.GroupBox1.Controls.Add(Me.lblKanji13)
        Me.GroupBox1.Controls.Add(Me.lblKanji12)
        Me.GroupBox1.Controls.Add(Me.lblKanji11)
        Me.GroupBox1.Controls.Add(Me.lblKanji10)
        Me.GroupBox1.Controls.Add(Me.lblKanji9)
        Me.GroupBox1.Controls.Add(Me.lblKanji8)
        Me.GroupBox1.Controls.Add(Me.lblKanji7)
        Me.GroupBox1.Controls.Add(Me.lblKanji6)
        Me.GroupBox1.Controls.Add(Me.lblKanji5)
        Me.GroupBox1.Controls.Add(Me.lblKanji4)
        Me.GroupBox1.Controls.Add(Me.lblKanji3)
        Me.GroupBox1.Controls.Add(Me.lblKanji2)
        Me.GroupBox1.Controls.Add(Me.lblKanji1)
        Me.GroupBox1.Controls.Add(Me.lblStatus14)
        Me.GroupBox1.Controls.Add(Me.lblStatus13)
        Me.GroupBox1.Controls.Add(Me.lblStatus12)
        Me.GroupBox1.Controls.Add(Me.lblStatus11)
        Me.GroupBox1.Controls.Add(Me.lblStatus10)
        Me.GroupBox1.Controls.Add(Me.lblStatus9)
        Me.GroupBox1.Controls.Add(Me.lblStatus8)
        Me.GroupBox1.Controls.Add(Me.lblStatus7)
        Me.GroupBox1.Controls.Add(Me.lblStatus6)
        Me.GroupBox1.Controls.Add(Me.lblStatus5)
        Me.GroupBox1.Controls.Add(Me.lblStatus4)
        Me.GroupBox1.Controls.Add(Me.lblStatus3)
        Me.GroupBox1.Controls.Add(Me.lblStatus2)
        Me.GroupBox1.Controls.Add(Me.lblStatus1)
        Me.GroupBox1.Controls.Add(Me.lblKana13)
        Me.GroupBox1.Controls.Add(Me.lblKana14)
        Me.GroupBox1.Controls.Add(Me.lblKana12)
        Me.GroupBox1.Controls.Add(Me.lblKana11)
        Me.GroupBox1.Controls.Add(Me.lblKana10)
        Me.GroupBox1.Controls.Add(Me.lblKana9)
        Me.GroupBox1.Controls.Add(Me.lblKana8)
        Me.GroupBox1.Controls.Add(Me.lblKana7)
        Me.GroupBox1.Controls.Add(Me.lblKana6)
        Me.GroupBox1.Controls.Add(Me.lblKana5)
        Me.GroupBox1.Controls.Add(Me.lblKana4)
        Me.GroupBox1.Controls.Add(Me.lblKana3)
        Me.GroupBox1.Controls.Add(Me.lblKana2)
        Me.GroupBox1.Controls.Add(Me.lblKana1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(504, 120)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Entry "
        '
        'lblKanji15
        '
        Me.lblKanji15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji15.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji15.Location = New System.Drawing.Point(464, 80)
        Me.lblKanji15.Name = "lblKanji15"
        Me.lblKanji15.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji15.TabIndex = 98
        '
        'lblStatus15
        '
        Me.lblStatus15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus15.Location = New System.Drawing.Point(464, 56)
        Me.lblStatus15.Name = "lblStatus15"
        Me.lblStatus15.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus15.TabIndex = 97
        '
        'lblKana15
        '
        Me.lblKana15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana15.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana15.Location = New System.Drawing.Point(464, 24)
        Me.lblKana15.Name = "lblKana15"
        Me.lblKana15.Size = New System.Drawing.Size(24, 24)
        Me.lblKana15.TabIndex = 96
        '
        'lblKanji14
        '
        Me.lblKanji14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji14.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji14.Location = New System.Drawing.Point(432, 80)
        Me.lblKanji14.Name = "lblKanji14"
        Me.lblKanji14.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji14.TabIndex = 95
        '
        'lblKanji13
        '
        Me.lblKanji13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji13.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji13.Location = New System.Drawing.Point(400, 80)
        Me.lblKanji13.Name = "lblKanji13"
        Me.lblKanji13.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji13.TabIndex = 94
        '
        'lblKanji12
        '
        Me.lblKanji12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji12.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji12.Location = New System.Drawing.Point(368, 80)
        Me.lblKanji12.Name = "lblKanji12"
        Me.lblKanji12.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji12.TabIndex = 93
        '
        'lblKanji11
        '
        Me.lblKanji11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji11.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji11.Location = New System.Drawing.Point(336, 80)
        Me.lblKanji11.Name = "lblKanji11"
        Me.lblKanji11.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji11.TabIndex = 92
        '
        'lblKanji10
        '
        Me.lblKanji10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji10.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji10.Location = New System.Drawing.Point(304, 80)
        Me.lblKanji10.Name = "lblKanji10"
        Me.lblKanji10.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji10.TabIndex = 91
        '
        'lblKanji9
        '
        Me.lblKanji9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji9.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji9.Location = New System.Drawing.Point(272, 80)
        Me.lblKanji9.Name = "lblKanji9"
        Me.lblKanji9.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji9.TabIndex = 90
        '
        'lblKanji8
        '
        Me.lblKanji8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji8.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji8.Location = New System.Drawing.Point(240, 80)
        Me.lblKanji8.Name = "lblKanji8"
        Me.lblKanji8.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji8.TabIndex = 89
        '
        'lblKanji7
        '
        Me.lblKanji7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji7.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji7.Location = New System.Drawing.Point(208, 80)
        Me.lblKanji7.Name = "lblKanji7"
        Me.lblKanji7.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji7.TabIndex = 88
        '
        'lblKanji6
        '
        Me.lblKanji6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji6.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji6.Location = New System.Drawing.Point(176, 80)
        Me.lblKanji6.Name = "lblKanji6"
        Me.lblKanji6.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji6.TabIndex = 87
        '
        'lblKanji5
        '
        Me.lblKanji5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji5.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji5.Location = New System.Drawing.Point(144, 80)
        Me.lblKanji5.Name = "lblKanji5"
        Me.lblKanji5.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji5.TabIndex = 86
        '
        'lblKanji4
        '
        Me.lblKanji4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji4.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji4.Location = New System.Drawing.Point(112, 80)
        Me.lblKanji4.Name = "lblKanji4"
        Me.lblKanji4.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji4.TabIndex = 85
        '
        'lblKanji3
        '
        Me.lblKanji3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji3.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji3.Location = New System.Drawing.Point(80, 80)
        Me.lblKanji3.Name = "lblKanji3"
        Me.lblKanji3.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji3.TabIndex = 84
        '
        'lblKanji2
        '
        Me.lblKanji2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji2.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji2.Location = New System.Drawing.Point(48, 80)
        Me.lblKanji2.Name = "lblKanji2"
        Me.lblKanji2.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji2.TabIndex = 83
        '
        'lblKanji1
        '
        Me.lblKanji1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKanji1.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji1.Location = New System.Drawing.Point(16, 80)
        Me.lblKanji1.Name = "lblKanji1"
        Me.lblKanji1.Size = New System.Drawing.Size(24, 24)
        Me.lblKanji1.TabIndex = 82
        '
        'lblStatus14
        '
        Me.lblStatus14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus14.Location = New System.Drawing.Point(432, 56)
        Me.lblStatus14.Name = "lblStatus14"
        Me.lblStatus14.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus14.TabIndex = 81
        '
        'lblStatus13
        '
        Me.lblStatus13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus13.Location = New System.Drawing.Point(400, 56)
        Me.lblStatus13.Name = "lblStatus13"
        Me.lblStatus13.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus13.TabIndex = 80
        '
        'lblStatus12
        '
        Me.lblStatus12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus12.Location = New System.Drawing.Point(368, 56)
        Me.lblStatus12.Name = "lblStatus12"
        Me.lblStatus12.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus12.TabIndex = 79
        '
        'lblStatus11
        '
        Me.lblStatus11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus11.Location = New System.Drawing.Point(336, 56)
        Me.lblStatus11.Name = "lblStatus11"
        Me.lblStatus11.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus11.TabIndex = 78
        '
        'lblStatus10
        '
        Me.lblStatus10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus10.Location = New System.Drawing.Point(304, 56)
        Me.lblStatus10.Name = "lblStatus10"
        Me.lblStatus10.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus10.TabIndex = 77
        '
        'lblStatus9
        '
        Me.lblStatus9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus9.Location = New System.Drawing.Point(272, 56)
        Me.lblStatus9.Name = "lblStatus9"
        Me.lblStatus9.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus9.TabIndex = 76
        '
        'lblStatus8
        '
        Me.lblStatus8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus8.Location = New System.Drawing.Point(240, 56)
        Me.lblStatus8.Name = "lblStatus8"
        Me.lblStatus8.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus8.TabIndex = 75
        '
        'lblStatus7
        '
        Me.lblStatus7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus7.Location = New System.Drawing.Point(208, 56)
        Me.lblStatus7.Name = "lblStatus7"
        Me.lblStatus7.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus7.TabIndex = 74
        '
        'lblStatus6
        '
        Me.lblStatus6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus6.Location = New System.Drawing.Point(176, 56)
        Me.lblStatus6.Name = "lblStatus6"
        Me.lblStatus6.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus6.TabIndex = 73
        '
        'lblStatus5
        '
        Me.lblStatus5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus5.Location = New System.Drawing.Point(144, 56)
        Me.lblStatus5.Name = "lblStatus5"
        Me.lblStatus5.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus5.TabIndex = 72
        '
        'lblStatus4
        '
        Me.lblStatus4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus4.Location = New System.Drawing.Point(112, 56)
        Me.lblStatus4.Name = "lblStatus4"
        Me.lblStatus4.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus4.TabIndex = 71
        '
        'lblStatus3
        '
        Me.lblStatus3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus3.Location = New System.Drawing.Point(80, 56)
        Me.lblStatus3.Name = "lblStatus3"
        Me.lblStatus3.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus3.TabIndex = 70
        '
        'lblStatus2
        '
        Me.lblStatus2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus2.Location = New System.Drawing.Point(48, 56)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus2.TabIndex = 69
        '
        'lblStatus1
        '
        Me.lblStatus1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblStatus1.Location = New System.Drawing.Point(16, 56)
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(24, 16)
        Me.lblStatus1.TabIndex = 68
        '
        'lblKana13
        '
        Me.lblKana13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana13.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana13.Location = New System.Drawing.Point(400, 24)
        Me.lblKana13.Name = "lblKana13"
        Me.lblKana13.Size = New System.Drawing.Size(24, 24)
        Me.lblKana13.TabIndex = 67
        '
        'lblKana14
        '
        Me.lblKana14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana14.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana14.Location = New System.Drawing.Point(432, 24)
        Me.lblKana14.Name = "lblKana14"
        Me.lblKana14.Size = New System.Drawing.Size(24, 24)
        Me.lblKana14.TabIndex = 66
        '
        'lblKana12
        '
        Me.lblKana12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana12.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana12.Location = New System.Drawing.Point(368, 24)
        Me.lblKana12.Name = "lblKana12"
        Me.lblKana12.Size = New System.Drawing.Size(24, 24)
        Me.lblKana12.TabIndex = 65
        '
        'lblKana11
        '
        Me.lblKana11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana11.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana11.Location = New System.Drawing.Point(336, 24)
        Me.lblKana11.Name = "lblKana11"
        Me.lblKana11.Size = New System.Drawing.Size(24, 24)
        Me.lblKana11.TabIndex = 64
        '
        'lblKana10
        '
        Me.lblKana10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana10.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana10.Location = New System.Drawing.Point(304, 24)
        Me.lblKana10.Name = "lblKana10"
        Me.lblKana10.Size = New System.Drawing.Size(24, 24)
        Me.lblKana10.TabIndex = 63
        '
        'lblKana9
        '
        Me.lblKana9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana9.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana9.Location = New System.Drawing.Point(272, 24)
        Me.lblKana9.Name = "lblKana9"
        Me.lblKana9.Size = New System.Drawing.Size(24, 24)
        Me.lblKana9.TabIndex = 62
        '
        'lblKana8
        '
        Me.lblKana8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana8.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana8.Location = New System.Drawing.Point(240, 24)
        Me.lblKana8.Name = "lblKana8"
        Me.lblKana8.Size = New System.Drawing.Size(24, 24)
        Me.lblKana8.TabIndex = 61
        '
        'lblKana7
        '
        Me.lblKana7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana7.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana7.Location = New System.Drawing.Point(208, 24)
        Me.lblKana7.Name = "lblKana7"
        Me.lblKana7.Size = New System.Drawing.Size(24, 24)
        Me.lblKana7.TabIndex = 60
        '
        'lblKana6
        '
        Me.lblKana6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana6.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana6.Location = New System.Drawing.Point(176, 24)
        Me.lblKana6.Name = "lblKana6"
        Me.lblKana6.Size = New System.Drawing.Size(24, 24)
        Me.lblKana6.TabIndex = 59
        '
        'lblKana5
        '
        Me.lblKana5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana5.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana5.Location = New System.Drawing.Point(144, 24)
        Me.lblKana5.Name = "lblKana5"
        Me.lblKana5.Size = New System.Drawing.Size(24, 24)
        Me.lblKana5.TabIndex = 58
        '
        'lblKana4
        '
        Me.lblKana4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana4.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana4.Location = New System.Drawing.Point(112, 24)
        Me.lblKana4.Name = "lblKana4"
        Me.lblKana4.Size = New System.Drawing.Size(24, 24)
        Me.lblKana4.TabIndex = 57
        '
        'lblKana3
        '
        Me.lblKana3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana3.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana3.Location = New System.Drawing.Point(80, 24)
        Me.lblKana3.Name = "lblKana3"
        Me.lblKana3.Size = New System.Drawing.Size(24, 24)
        Me.lblKana3.TabIndex = 56
        '
        'lblKana2
        '
        Me.lblKana2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana2.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana2.Location = New System.Drawing.Point(48, 24)
        Me.lblKana2.Name = "lblKana2"
        Me.lblKana2.Size = New System.Drawing.Size(24, 24)
        Me.lblKana2.TabIndex = 55
        '
        'lblKana1
        '
        Me.lblKana1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblKana1.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana1.Location = New System.Drawing.Point(16, 24)
        Me.lblKana1.Name = "lblKana1"
        Me.lblKana1.Size = New System.Drawing.Size(24, 24)
        Me.lblKana1.TabIndex = 54
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblResult5)
        Me.GroupBox2.Controls.Add(Me.lblResult4)
        Me.GroupBox2.Controls.Add(Me.lblResult3)
        Me.GroupBox2.Controls.Add(Me.lblResult2)
        Me.GroupBox2.Controls.Add(Me.lblResult1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(176, 192)
        Me.GroupBox2.TabIndex = 104
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Results"
        '
        'lblResult5
        '
        Me.lblResult5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblResult5.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblResult5.Location = New System.Drawing.Point(16, 152)
        Me.lblResult5.Name = "lblResult5"
        Me.lblResult5.Size = New System.Drawing.Size(144, 24)
        Me.lblResult5.TabIndex = 108
        '
        'lblResult4
        '
        Me.lblResult4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblResult4.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblResult4.Location = New System.Drawing.Point(16, 120)
        Me.lblResult4.Name = "lblResult4"
        Me.lblResult4.Size = New System.Drawing.Size(144, 24)
        Me.lblResult4.TabIndex = 107
        '
        'lblResult3
        '
        Me.lblResult3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblResult3.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblResult3.Location = New System.Drawing.Point(16, 88)
        Me.lblResult3.Name = "lblResult3"
        Me.lblResult3.Size = New System.Drawing.Size(144, 24)
        Me.lblResult3.TabIndex = 106
        '
        'lblResult2
        '
        Me.lblResult2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblResult2.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblResult2.Location = New System.Drawing.Point(16, 56)
        Me.lblResult2.Name = "lblResult2"
        Me.lblResult2.Size = New System.Drawing.Size(144, 24)
        Me.lblResult2.TabIndex = 105
        '
        'lblResult1
        '
        Me.lblResult1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblResult1.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblResult1.Location = New System.Drawing.Point(16, 24)
        Me.lblResult1.Name = "lblResult1"
        Me.lblResult1.Size = New System.Drawing.Size(144, 24)
        Me.lblResult1.TabIndex = 104
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(268, 200)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(53, 39)
        Me.Button4.TabIndex = 105
        Me.Button4.Text = ">"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(209, 200)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(53, 39)
        Me.Button5.TabIndex = 106
        Me.Button5.Text = "<"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(213, 265)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox1.TabIndex = 107
        Me.CheckBox1.Text = "Debug"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(360, 288)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(145, 44)
        Me.Button6.TabIndex = 108
        Me.Button6.Text = "Consecutive Kana"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(206, 157)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 24)
        Me.Label1.TabIndex = 109
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("MS Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(360, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 24)
        Me.Label2.TabIndex = 110
        '
        'txtLength
        '
        Me.txtLength.Location = New System.Drawing.Point(256, 312)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(80, 20)
        Me.txtLength.TabIndex = 111
        Me.txtLength.Text = "2"
        '
        'KanjiPronunciation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 384)
        Me.Controls.Add(Me.txtLength)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "KanjiPronunciation"
        Me.Text = "KanjiPronunciation"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblKanji15 As System.Windows.Forms.Label
    Friend WithEvents lblStatus15 As System.Windows.Forms.Label
    Friend WithEvents lblKana15 As System.Windows.Forms.Label
    Friend WithEvents lblKanji14 As System.Windows.Forms.Label
    Friend WithEvents lblKanji13 As System.Windows.Forms.Label
    Friend WithEvents lblKanji12 As System.Windows.Forms.Label
    Friend WithEvents lblKanji11 As System.Windows.Forms.Label
    Friend WithEvents lblKanji10 As System.Windows.Forms.Label
    Friend WithEvents lblKanji9 As System.Windows.Forms.Label
    Friend WithEvents lblKanji8 As System.Windows.Forms.Label
    Friend WithEvents lblKanji7 As System.Windows.Forms.Label
    Friend WithEvents lblKanji6 As System.Windows.Forms.Label
    Friend WithEvents lblKanji5 As System.Windows.Forms.Label
    Friend WithEvents lblKanji4 As System.Windows.Forms.Label
    Friend WithEvents lblKanji3 As System.Windows.Forms.Label
    Friend WithEvents lblKanji2 As System.Windows.Forms.Label
    Friend WithEvents lblKanji1 As System.Windows.Forms.Label
    Friend WithEvents lblStatus14 As System.Windows.Forms.Label
    Friend WithEvents lblStatus13 As System.Windows.Forms.Label
    Friend WithEvents lblStatus12 As System.Windows.Forms.Label
    Friend WithEvents lblStatus11 As System.Windows.Forms.Label
    Friend WithEvents lblStatus10 As System.Windows.Forms.Label
    Friend WithEvents lblStatus9 As System.Windows.Forms.Label
    Friend WithEvents lblStatus8 As System.Windows.Forms.Label
    Friend WithEvents lblStatus7 As System.Windows.Forms.Label
    Friend WithEvents lblStatus6 As System.Windows.Forms.Label
    Friend WithEvents lblStatus5 As System.Windows.Forms.Label
    Friend WithEvents lblStatus4 As System.Windows.Forms.Label
    Friend WithEvents lblStatus3 As System.Windows.Forms.Label
    Friend WithEvents lblStatus2 As System.Windows.Forms.Label
    Friend WithEvents lblStatus1 As System.Windows.Forms.Label
    Friend WithEvents lblKana13 As System.Windows.Forms.Label
    Friend WithEvents lblKana14 As System.Windows.Forms.Label
    Friend WithEvents lblKana12 As System.Windows.Forms.Label
    Friend WithEvents lblKana11 As System.Windows.Forms.Label
    Friend WithEvents lblKana10 As System.Windows.Forms.Label
    Friend WithEvents lblKana9 As System.Windows.Forms.Label
    Friend WithEvents lblKana8 As System.Windows.Forms.Label
    Friend WithEvents lblKana7 As System.Windows.Forms.Label
    Friend WithEvents lblKana6 As System.Windows.Forms.Label
    Friend WithEvents lblKana5 As System.Windows.Forms.Label
    Friend WithEvents lblKana4 As System.Windows.Forms.Label
    Friend WithEvents lblKana3 As System.Windows.Forms.Label
    Friend WithEvents lblKana2 As System.Windows.Forms.Label
    Friend WithEvents lblKana1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblResult5 As System.Windows.Forms.Label
    Friend WithEvents lblResult4 As System.Windows.Forms.Label
    Friend WithEvents lblResult3 As System.Windows.Forms.Label
    Friend WithEvents lblResult2 As System.Windows.Forms.Label
    Friend WithEvents lblResult1 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLength As System.Windows.Forms.TextBox
End Class
