Partial Public Class frmKanaRead
    Inherits System.Windows.Forms.Form
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblRomaji As System.Windows.Forms.Label
    Friend WithEvents lblKanji As System.Windows.Forms.Label
    Friend WithEvents lblKana As System.Windows.Forms.Label
    Friend WithEvents lblMeaning As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblForward As System.Windows.Forms.Label
    Friend WithEvents lblKanaSelect As System.Windows.Forms.Label
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents lblBack As System.Windows.Forms.Label
#Region " Windows Form Designer generated code "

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKanaRead))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblMeaning = New System.Windows.Forms.Label()
        Me.lblRomaji = New System.Windows.Forms.Label()
        Me.lblKanji = New System.Windows.Forms.Label()
        Me.lblKana = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblForward = New System.Windows.Forms.Label()
        Me.lblKanaSelect = New System.Windows.Forms.Label()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.lblBack = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip1.ShowAlways = True
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kana:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Kanji:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 24)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Meaning:"
        '
        'lblMeaning
        '
        Me.lblMeaning.BackColor = System.Drawing.Color.White
        Me.lblMeaning.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeaning.Location = New System.Drawing.Point(80, 64)
        Me.lblMeaning.Name = "lblMeaning"
        Me.lblMeaning.Size = New System.Drawing.Size(296, 72)
        Me.lblMeaning.TabIndex = 5
        '
        'lblRomaji
        '
        Me.lblRomaji.BackColor = System.Drawing.Color.White
        Me.lblRomaji.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRomaji.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblRomaji.Location = New System.Drawing.Point(77, 136)
        Me.lblRomaji.Name = "lblRomaji"
        Me.lblRomaji.Size = New System.Drawing.Size(232, 24)
        Me.lblRomaji.TabIndex = 6
        Me.lblRomaji.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKanji
        '
        Me.lblKanji.BackColor = System.Drawing.Color.White
        Me.lblKanji.Font = New System.Drawing.Font("MS Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKanji.Location = New System.Drawing.Point(80, 40)
        Me.lblKanji.Name = "lblKanji"
        Me.lblKanji.Size = New System.Drawing.Size(296, 24)
        Me.lblKanji.TabIndex = 7
        '
        'lblKana
        '
        Me.lblKana.BackColor = System.Drawing.Color.White
        Me.lblKana.Font = New System.Drawing.Font("MS Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana.Location = New System.Drawing.Point(80, 16)
        Me.lblKana.Name = "lblKana"
        Me.lblKana.Size = New System.Drawing.Size(296, 24)
        Me.lblKana.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblForward)
        Me.Panel1.Controls.Add(Me.lblKanaSelect)
        Me.Panel1.Controls.Add(Me.txtInput)
        Me.Panel1.Controls.Add(Me.lblBack)
        Me.Panel1.Controls.Add(Me.lblRomaji)
        Me.Panel1.Controls.Add(Me.lblMeaning)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblKanji)
        Me.Panel1.Controls.Add(Me.lblKana)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(384, 200)
        Me.Panel1.TabIndex = 9
        '
        'lblForward
        '
        Me.lblForward.BackColor = System.Drawing.Color.Transparent
        Me.lblForward.Image = CType(resources.GetObject("lblForward.Image"), System.Drawing.Image)
        Me.lblForward.Location = New System.Drawing.Point(344, 160)
        Me.lblForward.Name = "lblForward"
        Me.lblForward.Size = New System.Drawing.Size(24, 24)
        Me.lblForward.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.lblForward, "Next entry")
        '
        'lblKanaSelect
        '
        Me.lblKanaSelect.BackColor = System.Drawing.Color.Transparent
        Me.lblKanaSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKanaSelect.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblKanaSelect.Location = New System.Drawing.Point(16, 160)
        Me.lblKanaSelect.Name = "lblKanaSelect"
        Me.lblKanaSelect.Size = New System.Drawing.Size(32, 24)
        Me.lblKanaSelect.TabIndex = 26
        Me.lblKanaSelect.Text = "H"
        Me.lblKanaSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtInput
        '
        Me.txtInput.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInput.Location = New System.Drawing.Point(80, 164)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(232, 16)
        Me.txtInput.TabIndex = 25
        Me.txtInput.Text = "type romaji here"
        '
        'lblBack
        '
        Me.lblBack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBack.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBack.Location = New System.Drawing.Point(64, 160)
        Me.lblBack.Name = "lblBack"
        Me.lblBack.Size = New System.Drawing.Size(264, 26)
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
        'frmKanaRead
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(400, 216)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmKanaRead"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kana Reading Practice"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
