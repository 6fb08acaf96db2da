<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKanjiStrokeOrder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboKanji As System.Windows.Forms.ComboBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents picStroke30 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke29 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke28 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke27 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke26 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke25 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke24 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke23 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke22 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke21 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke10 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke9 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke8 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke7 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke6 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke20 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke19 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke18 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke17 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke16 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke15 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke14 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke13 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke12 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke11 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke5 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke4 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke3 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke2 As System.Windows.Forms.PictureBox
    Friend WithEvents picStroke1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdRules As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmKanjiStrokeOrder))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.picStroke30 = New System.Windows.Forms.PictureBox
        Me.picStroke29 = New System.Windows.Forms.PictureBox
        Me.picStroke28 = New System.Windows.Forms.PictureBox
        Me.picStroke27 = New System.Windows.Forms.PictureBox
        Me.picStroke26 = New System.Windows.Forms.PictureBox
        Me.picStroke25 = New System.Windows.Forms.PictureBox
        Me.picStroke24 = New System.Windows.Forms.PictureBox
        Me.picStroke23 = New System.Windows.Forms.PictureBox
        Me.picStroke22 = New System.Windows.Forms.PictureBox
        Me.picStroke21 = New System.Windows.Forms.PictureBox
        Me.picStroke10 = New System.Windows.Forms.PictureBox
        Me.picStroke9 = New System.Windows.Forms.PictureBox
        Me.picStroke8 = New System.Windows.Forms.PictureBox
        Me.picStroke7 = New System.Windows.Forms.PictureBox
        Me.picStroke6 = New System.Windows.Forms.PictureBox
        Me.picStroke20 = New System.Windows.Forms.PictureBox
        Me.picStroke19 = New System.Windows.Forms.PictureBox
        Me.picStroke18 = New System.Windows.Forms.PictureBox
        Me.picStroke17 = New System.Windows.Forms.PictureBox
        Me.picStroke16 = New System.Windows.Forms.PictureBox
        Me.picStroke15 = New System.Windows.Forms.PictureBox
        Me.picStroke14 = New System.Windows.Forms.PictureBox
        Me.picStroke13 = New System.Windows.Forms.PictureBox
        Me.picStroke12 = New System.Windows.Forms.PictureBox
        Me.picStroke11 = New System.Windows.Forms.PictureBox
        Me.picStroke5 = New System.Windows.Forms.PictureBox
        Me.picStroke4 = New System.Windows.Forms.PictureBox
        Me.picStroke3 = New System.Windows.Forms.PictureBox
        Me.picStroke2 = New System.Windows.Forms.PictureBox
        Me.picStroke1 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cboKanji = New System.Windows.Forms.ComboBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.cmdRules = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.picStroke30)
        Me.Panel1.Controls.Add(Me.picStroke29)
        Me.Panel1.Controls.Add(Me.picStroke28)
        Me.Panel1.Controls.Add(Me.picStroke27)
        Me.Panel1.Controls.Add(Me.picStroke26)
        Me.Panel1.Controls.Add(Me.picStroke25)
        Me.Panel1.Controls.Add(Me.picStroke24)
        Me.Panel1.Controls.Add(Me.picStroke23)
        Me.Panel1.Controls.Add(Me.picStroke22)
        Me.Panel1.Controls.Add(Me.picStroke21)
        Me.Panel1.Controls.Add(Me.picStroke10)
        Me.Panel1.Controls.Add(Me.picStroke9)
        Me.Panel1.Controls.Add(Me.picStroke8)
        Me.Panel1.Controls.Add(Me.picStroke7)
        Me.Panel1.Controls.Add(Me.picStroke6)
        Me.Panel1.Controls.Add(Me.picStroke20)
        Me.Panel1.Controls.Add(Me.picStroke19)
        Me.Panel1.Controls.Add(Me.picStroke18)
        Me.Panel1.Controls.Add(Me.picStroke17)
        Me.Panel1.Controls.Add(Me.picStroke16)
        Me.Panel1.Controls.Add(Me.picStroke15)
        Me.Panel1.Controls.Add(Me.picStroke14)
        Me.Panel1.Controls.Add(Me.picStroke13)
        Me.Panel1.Controls.Add(Me.picStroke12)
        Me.Panel1.Controls.Add(Me.picStroke11)
        Me.Panel1.Controls.Add(Me.picStroke5)
        Me.Panel1.Controls.Add(Me.picStroke4)
        Me.Panel1.Controls.Add(Me.picStroke3)
        Me.Panel1.Controls.Add(Me.picStroke2)
        Me.Panel1.Controls.Add(Me.picStroke1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(344, 288)
        Me.Panel1.TabIndex = 44
        '
        'picStroke30
        '
        Me.picStroke30.BackColor = System.Drawing.Color.White
        Me.picStroke30.Location = New System.Drawing.Point(286, 230)
        Me.picStroke30.Name = "picStroke30"
        Me.picStroke30.Size = New System.Drawing.Size(50, 50)
        Me.picStroke30.TabIndex = 73
        Me.picStroke30.TabStop = False
        '
        'picStroke29
        '
        Me.picStroke29.BackColor = System.Drawing.Color.White
        Me.picStroke29.Location = New System.Drawing.Point(230, 230)
        Me.picStroke29.Name = "picStroke29"
        Me.picStroke29.Size = New System.Drawing.Size(50, 50)
        Me.picStroke29.TabIndex = 72
        Me.picStroke29.TabStop = False
        '
        'picStroke28
        '
        Me.picStroke28.BackColor = System.Drawing.Color.White
        Me.picStroke28.Location = New System.Drawing.Point(174, 230)
        Me.picStroke28.Name = "picStroke28"
        Me.picStroke28.Size = New System.Drawing.Size(50, 50)
        Me.picStroke28.TabIndex = 71
        Me.picStroke28.TabStop = False
        '
        'picStroke27
        '
        Me.picStroke27.BackColor = System.Drawing.Color.White
        Me.picStroke27.Location = New System.Drawing.Point(118, 230)
        Me.picStroke27.Name = "picStroke27"
        Me.picStroke27.Size = New System.Drawing.Size(50, 50)
        Me.picStroke27.TabIndex = 70
        Me.picStroke27.TabStop = False
        '
        'picStroke26
        '
        Me.picStroke26.BackColor = System.Drawing.Color.White
        Me.picStroke26.Location = New System.Drawing.Point(62, 230)
        Me.picStroke26.Name = "picStroke26"
        Me.picStroke26.Size = New System.Drawing.Size(50, 50)
        Me.picStroke26.TabIndex = 69
        Me.picStroke26.TabStop = False
        '
        'picStroke25
        '
        Me.picStroke25.BackColor = System.Drawing.Color.White
        Me.picStroke25.Location = New System.Drawing.Point(6, 230)
        Me.picStroke25.Name = "picStroke25"
        Me.picStroke25.Size = New System.Drawing.Size(50, 50)
        Me.picStroke25.TabIndex = 68
        Me.picStroke25.TabStop = False
        '
        'picStroke24
        '
        Me.picStroke24.BackColor = System.Drawing.Color.White
        Me.picStroke24.Location = New System.Drawing.Point(286, 174)
        Me.picStroke24.Name = "picStroke24"
        Me.picStroke24.Size = New System.Drawing.Size(50, 50)
        Me.picStroke24.TabIndex = 67
        Me.picStroke24.TabStop = False
        '
        'picStroke23
        '
        Me.picStroke23.BackColor = System.Drawing.Color.White
        Me.picStroke23.Location = New System.Drawing.Point(230, 174)
        Me.picStroke23.Name = "picStroke23"
        Me.picStroke23.Size = New System.Drawing.Size(50, 50)
        Me.picStroke23.TabIndex = 66
        Me.picStroke23.TabStop = False
        '
        'picStroke22
        '
        Me.picStroke22.BackColor = System.Drawing.Color.White
        Me.picStroke22.Location = New System.Drawing.Point(174, 174)
        Me.picStroke22.Name = "picStroke22"
        Me.picStroke22.Size = New System.Drawing.Size(50, 50)
        Me.picStroke22.TabIndex = 65
        Me.picStroke22.TabStop = False
        '
        'picStroke21
        '
        Me.picStroke21.BackColor = System.Drawing.Color.White
        Me.picStroke21.Location = New System.Drawing.Point(118, 174)
        Me.picStroke21.Name = "picStroke21"
        Me.picStroke21.Size = New System.Drawing.Size(50, 50)
        Me.picStroke21.TabIndex = 64
        Me.picStroke21.TabStop = False
        '
        'picStroke10
        '
        Me.picStroke10.BackColor = System.Drawing.Color.White
        Me.picStroke10.Location = New System.Drawing.Point(174, 62)
        Me.picStroke10.Name = "picStroke10"
        Me.picStroke10.Size = New System.Drawing.Size(50, 50)
        Me.picStroke10.TabIndex = 63
        Me.picStroke10.TabStop = False
        '
        'picStroke9
        '
        Me.picStroke9.BackColor = System.Drawing.Color.White
        Me.picStroke9.Location = New System.Drawing.Point(118, 62)
        Me.picStroke9.Name = "picStroke9"
        Me.picStroke9.Size = New System.Drawing.Size(50, 50)
        Me.picStroke9.TabIndex = 62
        Me.picStroke9.TabStop = False
        '
        'picStroke8
        '
        Me.picStroke8.BackColor = System.Drawing.Color.White
        Me.picStroke8.Location = New System.Drawing.Point(62, 62)
        Me.picStroke8.Name = "picStroke8"
        Me.picStroke8.Size = New System.Drawing.Size(50, 50)
        Me.picStroke8.TabIndex = 61
        Me.picStroke8.TabStop = False
        '
        'picStroke7
        '
        Me.picStroke7.BackColor = System.Drawing.Color.White
        Me.picStroke7.Location = New System.Drawing.Point(6, 62)
        Me.picStroke7.Name = "picStroke7"
        Me.picStroke7.Size = New System.Drawing.Size(50, 50)
        Me.picStroke7.TabIndex = 60
        Me.picStroke7.TabStop = False
        '
        'picStroke6
        '
        Me.picStroke6.BackColor = System.Drawing.Color.White
        Me.picStroke6.Location = New System.Drawing.Point(286, 6)
        Me.picStroke6.Name = "picStroke6"
        Me.picStroke6.Size = New System.Drawing.Size(50, 50)
        Me.picStroke6.TabIndex = 59
        Me.picStroke6.TabStop = False
        '
        'picStroke20
        '
        Me.picStroke20.BackColor = System.Drawing.Color.White
        Me.picStroke20.Location = New System.Drawing.Point(62, 174)
        Me.picStroke20.Name = "picStroke20"
        Me.picStroke20.Size = New System.Drawing.Size(50, 50)
        Me.picStroke20.TabIndex = 58
        Me.picStroke20.TabStop = False
        '
        'picStroke19
        '
        Me.picStroke19.BackColor = System.Drawing.Color.White
        Me.picStroke19.Location = New System.Drawing.Point(6, 174)
        Me.picStroke19.Name = "picStroke19"
        Me.picStroke19.Size = New System.Drawing.Size(50, 50)
        Me.picStroke19.TabIndex = 57
        Me.picStroke19.TabStop = False
        '
        'picStroke18
        '
        Me.picStroke18.BackColor = System.Drawing.Color.White
        Me.picStroke18.Location = New System.Drawing.Point(286, 118)
        Me.picStroke18.Name = "picStroke18"
        Me.picStroke18.Size = New System.Drawing.Size(50, 50)
        Me.picStroke18.TabIndex = 56
        Me.picStroke18.TabStop = False
        '
        'picStroke17
        '
        Me.picStroke17.BackColor = System.Drawing.Color.White
        Me.picStroke17.Location = New System.Drawing.Point(230, 118)
        Me.picStroke17.Name = "picStroke17"
        Me.picStroke17.Size = New System.Drawing.Size(50, 50)
        Me.picStroke17.TabIndex = 55
        Me.picStroke17.TabStop = False
        '
        'picStroke16
        '
        Me.picStroke16.BackColor = System.Drawing.Color.White
        Me.picStroke16.Location = New System.Drawing.Point(174, 118)
        Me.picStroke16.Name = "picStroke16"
        Me.picStroke16.Size = New System.Drawing.Size(50, 50)
        Me.picStroke16.TabIndex = 54
        Me.picStroke16.TabStop = False
        '
        'picStroke15
        '
        Me.picStroke15.BackColor = System.Drawing.Color.White
        Me.picStroke15.Location = New System.Drawing.Point(118, 118)
        Me.picStroke15.Name = "picStroke15"
        Me.picStroke15.Size = New System.Drawing.Size(50, 50)
        Me.picStroke15.TabIndex = 53
        Me.picStroke15.TabStop = False
        '
        'picStroke14
        '
        Me.picStroke14.BackColor = System.Drawing.Color.White
        Me.picStroke14.Location = New System.Drawing.Point(62, 118)
        Me.picStroke14.Name = "picStroke14"
        Me.picStroke14.Size = New System.Drawing.Size(50, 50)
        Me.picStroke14.TabIndex = 52
        Me.picStroke14.TabStop = False
        '
        'picStroke13
        '
        Me.picStroke13.BackColor = System.Drawing.Color.White
        Me.picStroke13.Location = New System.Drawing.Point(6, 118)
        Me.picStroke13.Name = "picStroke13"
        Me.picStroke13.Size = New System.Drawing.Size(50, 50)
        Me.picStroke13.TabIndex = 51
        Me.picStroke13.TabStop = False
        '
        'picStroke12
        '
        Me.picStroke12.BackColor = System.Drawing.Color.White
        Me.picStroke12.Location = New System.Drawing.Point(286, 62)
        Me.picStroke12.Name = "picStroke12"
        Me.picStroke12.Size = New System.Drawing.Size(50, 50)
        Me.picStroke12.TabIndex = 50
        Me.picStroke12.TabStop = False
        '
        'picStroke11
        '
        Me.picStroke11.BackColor = System.Drawing.Color.White
        Me.picStroke11.Location = New System.Drawing.Point(230, 62)
        Me.picStroke11.Name = "picStroke11"
        Me.picStroke11.Size = New System.Drawing.Size(50, 50)
        Me.picStroke11.TabIndex = 49
        Me.picStroke11.TabStop = False
        '
        'picStroke5
        '
        Me.picStroke5.BackColor = System.Drawing.Color.White
        Me.picStroke5.Location = New System.Drawing.Point(230, 6)
        Me.picStroke5.Name = "picStroke5"
        Me.picStroke5.Size = New System.Drawing.Size(50, 50)
        Me.picStroke5.TabIndex = 48
        Me.picStroke5.TabStop = False
        '
        'picStroke4
        '
        Me.picStroke4.BackColor = System.Drawing.Color.White
        Me.picStroke4.Location = New System.Drawing.Point(174, 6)
        Me.picStroke4.Name = "picStroke4"
        Me.picStroke4.Size = New System.Drawing.Size(50, 50)
        Me.picStroke4.TabIndex = 47
        Me.picStroke4.TabStop = False
        '
        'picStroke3
        '
        Me.picStroke3.BackColor = System.Drawing.Color.White
        Me.picStroke3.Location = New System.Drawing.Point(118, 6)
        Me.picStroke3.Name = "picStroke3"
        Me.picStroke3.Size = New System.Drawing.Size(50, 50)
        Me.picStroke3.TabIndex = 46
        Me.picStroke3.TabStop = False
        '
        'picStroke2
        '
        Me.picStroke2.BackColor = System.Drawing.Color.White
        Me.picStroke2.Location = New System.Drawing.Point(62, 6)
        Me.picStroke2.Name = "picStroke2"
        Me.picStroke2.Size = New System.Drawing.Size(48, 50)
        Me.picStroke2.TabIndex = 45
        Me.picStroke2.TabStop = False
        '
        'picStroke1
        '
        Me.picStroke1.BackColor = System.Drawing.Color.White
        Me.picStroke1.Location = New System.Drawing.Point(6, 6)
        Me.picStroke1.Name = "picStroke1"
        Me.picStroke1.Size = New System.Drawing.Size(50, 50)
        Me.picStroke1.TabIndex = 44
        Me.picStroke1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox1.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox1.TabIndex = 74
        Me.PictureBox1.TabStop = False
        '
        'cboKanji
        '
        Me.cboKanji.Font = New System.Drawing.Font("MS Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKanji.Location = New System.Drawing.Point(8, 304)
        Me.cboKanji.Name = "cboKanji"
        Me.cboKanji.Size = New System.Drawing.Size(48, 32)
        Me.cboKanji.TabIndex = 183
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(240, 304)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(112, 32)
        Me.cmdPrint.TabIndex = 184
        Me.cmdPrint.Text = "Print Practice Sheet"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Kanji practice sheet"
        Me.PrintDocument1.OriginAtMargins = True
        '
        'cmdRules
        '
        Me.cmdRules.Location = New System.Drawing.Point(136, 304)
        Me.cmdRules.Name = "cmdRules"
        Me.cmdRules.Size = New System.Drawing.Size(96, 32)
        Me.cmdRules.TabIndex = 185
        Me.cmdRules.Text = "View Rules"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'frmKanjiStrokeOrder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(362, 344)
        Me.Controls.Add(Me.cmdRules)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cboKanji)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmKanjiStrokeOrder"
        Me.Text = "Kanji Stroke Order"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
