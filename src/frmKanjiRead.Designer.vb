<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKanjiRead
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKanjiRead))
        Me.lblMeaning1 = New System.Windows.Forms.Label()
        Me.lblKanji = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblForward = New System.Windows.Forms.Label()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.lblBack = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip1.ShowAlways = True
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ddlGrade = New System.Windows.Forms.ComboBox()
        Me.lblMeaning2 = New System.Windows.Forms.Label()
        Me.lblMeaning3 = New System.Windows.Forms.Label()
        Me.lblMeaning4 = New System.Windows.Forms.Label()
        Me.lblMeaning5 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMeaning1
        '
        Me.lblMeaning1.BackColor = System.Drawing.Color.White
        Me.lblMeaning1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeaning1.Location = New System.Drawing.Point(24, 48)
        Me.lblMeaning1.Name = "lblMeaning1"
        Me.lblMeaning1.Size = New System.Drawing.Size(352, 24)
        Me.lblMeaning1.TabIndex = 5
        '
        'lblKanji
        '
        Me.lblKanji.BackColor = System.Drawing.Color.White
        Me.lblKanji.Font = New System.Drawing.Font("MS Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji.Location = New System.Drawing.Point(20, 12)
        Me.lblKanji.Name = "lblKanji"
        Me.lblKanji.Size = New System.Drawing.Size(360, 25)
        Me.lblKanji.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblMeaning5)
        Me.Panel1.Controls.Add(Me.lblMeaning4)
        Me.Panel1.Controls.Add(Me.lblMeaning3)
        Me.Panel1.Controls.Add(Me.lblMeaning2)
        Me.Panel1.Controls.Add(Me.lblForward)
        Me.Panel1.Controls.Add(Me.txtInput)
        Me.Panel1.Controls.Add(Me.lblBack)
        Me.Panel1.Controls.Add(Me.lblMeaning1)
        Me.Panel1.Controls.Add(Me.lblKanji)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(392, 216)
        Me.Panel1.TabIndex = 9
        '
        'lblForward
        '
        Me.lblForward.BackColor = System.Drawing.Color.Transparent
        Me.lblForward.Image = CType(resources.GetObject("lblForward.Image"), System.Drawing.Image)
        Me.lblForward.Location = New System.Drawing.Point(352, 176)
        Me.lblForward.Name = "lblForward"
        Me.lblForward.Size = New System.Drawing.Size(24, 24)
        Me.lblForward.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.lblForward, "Next entry")
        '
        'txtInput
        '
        Me.txtInput.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInput.Location = New System.Drawing.Point(48, 176)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(272, 17)
        Me.txtInput.TabIndex = 25
        '
        'lblBack
        '
        Me.lblBack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBack.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBack.Location = New System.Drawing.Point(32, 172)
        Me.lblBack.Name = "lblBack"
        Me.lblBack.Size = New System.Drawing.Size(304, 26)
        Me.lblBack.TabIndex = 28
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 200
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(184, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 35)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Include kanji in and below grade:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ddlGrade
        '
        Me.ddlGrade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlGrade.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "8a", "8b", "8c", "8d", "8e", "9", "G1", "G2", "G3", "G4", "G5", "G6", "G7", "G8", "G9", "G10", "G11"})
        Me.ddlGrade.Location = New System.Drawing.Point(352, 232)
        Me.ddlGrade.Name = "ddlGrade"
        Me.ddlGrade.Size = New System.Drawing.Size(48, 21)
        Me.ddlGrade.TabIndex = 181
        '
        'lblMeaning2
        '
        Me.lblMeaning2.BackColor = System.Drawing.Color.White
        Me.lblMeaning2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeaning2.Location = New System.Drawing.Point(24, 72)
        Me.lblMeaning2.Name = "lblMeaning2"
        Me.lblMeaning2.Size = New System.Drawing.Size(352, 24)
        Me.lblMeaning2.TabIndex = 30
        '
        'lblMeaning3
        '
        Me.lblMeaning3.BackColor = System.Drawing.Color.White
        Me.lblMeaning3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeaning3.Location = New System.Drawing.Point(24, 96)
        Me.lblMeaning3.Name = "lblMeaning3"
        Me.lblMeaning3.Size = New System.Drawing.Size(352, 24)
        Me.lblMeaning3.TabIndex = 31
        '
        'lblMeaning4
        '
        Me.lblMeaning4.BackColor = System.Drawing.Color.White
        Me.lblMeaning4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeaning4.Location = New System.Drawing.Point(24, 120)
        Me.lblMeaning4.Name = "lblMeaning4"
        Me.lblMeaning4.Size = New System.Drawing.Size(352, 24)
        Me.lblMeaning4.TabIndex = 32
        '
        'lblMeaning5
        '
        Me.lblMeaning5.BackColor = System.Drawing.Color.White
        Me.lblMeaning5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeaning5.Location = New System.Drawing.Point(24, 144)
        Me.lblMeaning5.Name = "lblMeaning5"
        Me.lblMeaning5.Size = New System.Drawing.Size(352, 24)
        Me.lblMeaning5.TabIndex = 33
        '
        'frmKanjiRead
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(410, 265)
        Me.Controls.Add(Me.ddlGrade)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmKanjiRead"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kanji Reading Practice"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblKanji As System.Windows.Forms.Label
    Friend WithEvents lblMeaning1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents lblBack As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ddlGrade As System.Windows.Forms.ComboBox
    Friend WithEvents lblMeaning5 As System.Windows.Forms.Label
    Friend WithEvents lblMeaning4 As System.Windows.Forms.Label
    Friend WithEvents lblMeaning3 As System.Windows.Forms.Label
    Friend WithEvents lblMeaning2 As System.Windows.Forms.Label
    Friend WithEvents lblForward As System.Windows.Forms.Label
End Class
