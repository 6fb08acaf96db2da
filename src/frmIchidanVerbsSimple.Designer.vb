<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIchidanVerbsSimple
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
        Me.txtAlternative = New System.Windows.Forms.TextBox
        Me.txtConditional = New System.Windows.Forms.TextBox
        Me.txtGerund = New System.Windows.Forms.TextBox
        Me.txtPast = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNegative = New System.Windows.Forms.TextBox
        Me.optRomaji = New System.Windows.Forms.RadioButton
        Me.lstVerbs = New System.Windows.Forms.ListBox
        Me.optKanji = New System.Windows.Forms.RadioButton
        Me.txtConjunctive = New System.Windows.Forms.TextBox
        Me.txtDictionary = New System.Windows.Forms.TextBox
        Me.txtImperative = New System.Windows.Forms.TextBox
        Me.txtVolitional = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtProvisional = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblMeaning = New System.Windows.Forms.Label
        Me.lblVerb = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAlternative
        '
        Me.txtAlternative.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAlternative.Location = New System.Drawing.Point(88, 320)
        Me.txtAlternative.Name = "txtAlternative"
        Me.txtAlternative.Size = New System.Drawing.Size(160, 20)
        Me.txtAlternative.TabIndex = 91
        '
        'txtConditional
        '
        Me.txtConditional.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtConditional.Location = New System.Drawing.Point(88, 296)
        Me.txtConditional.Name = "txtConditional"
        Me.txtConditional.Size = New System.Drawing.Size(160, 20)
        Me.txtConditional.TabIndex = 90
        '
        'txtGerund
        '
        Me.txtGerund.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGerund.Location = New System.Drawing.Point(88, 248)
        Me.txtGerund.Name = "txtGerund"
        Me.txtGerund.Size = New System.Drawing.Size(160, 20)
        Me.txtGerund.TabIndex = 88
        '
        'txtPast
        '
        Me.txtPast.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPast.Location = New System.Drawing.Point(88, 272)
        Me.txtPast.Name = "txtPast"
        Me.txtPast.Size = New System.Drawing.Size(160, 20)
        Me.txtPast.TabIndex = 89
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 320)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "Alternative"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 296)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "Conditional"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 85
        Me.Label8.Text = "Past indictive"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 84
        Me.Label6.Text = "Gerund"
        '
        'txtNegative
        '
        Me.txtNegative.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNegative.Location = New System.Drawing.Point(88, 104)
        Me.txtNegative.Name = "txtNegative"
        Me.txtNegative.Size = New System.Drawing.Size(160, 20)
        Me.txtNegative.TabIndex = 64
        '
        'optRomaji
        '
        Me.optRomaji.AutoSize = True
        Me.optRomaji.Location = New System.Drawing.Point(104, 352)
        Me.optRomaji.Name = "optRomaji"
        Me.optRomaji.Size = New System.Drawing.Size(57, 17)
        Me.optRomaji.TabIndex = 82
        Me.optRomaji.Text = "Romaji"
        Me.optRomaji.UseVisualStyleBackColor = True
        '
        'lstVerbs
        '
        Me.lstVerbs.FormattingEnabled = True
        Me.lstVerbs.Location = New System.Drawing.Point(264, 104)
        Me.lstVerbs.Name = "lstVerbs"
        Me.lstVerbs.Size = New System.Drawing.Size(136, 264)
        Me.lstVerbs.TabIndex = 63
        '
        'optKanji
        '
        Me.optKanji.AutoSize = True
        Me.optKanji.Checked = True
        Me.optKanji.Location = New System.Drawing.Point(168, 352)
        Me.optKanji.Name = "optKanji"
        Me.optKanji.Size = New System.Drawing.Size(77, 17)
        Me.optKanji.TabIndex = 83
        Me.optKanji.TabStop = True
        Me.optKanji.Text = "Kanji/kana"
        Me.optKanji.UseVisualStyleBackColor = True
        '
        'txtConjunctive
        '
        Me.txtConjunctive.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtConjunctive.Location = New System.Drawing.Point(88, 128)
        Me.txtConjunctive.Name = "txtConjunctive"
        Me.txtConjunctive.Size = New System.Drawing.Size(160, 20)
        Me.txtConjunctive.TabIndex = 65
        '
        'txtDictionary
        '
        Me.txtDictionary.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtDictionary.Location = New System.Drawing.Point(88, 152)
        Me.txtDictionary.Name = "txtDictionary"
        Me.txtDictionary.Size = New System.Drawing.Size(160, 20)
        Me.txtDictionary.TabIndex = 66
        '
        'txtImperative
        '
        Me.txtImperative.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtImperative.Location = New System.Drawing.Point(88, 200)
        Me.txtImperative.Name = "txtImperative"
        Me.txtImperative.Size = New System.Drawing.Size(160, 20)
        Me.txtImperative.TabIndex = 68
        '
        'txtVolitional
        '
        Me.txtVolitional.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtVolitional.Location = New System.Drawing.Point(88, 224)
        Me.txtVolitional.Name = "txtVolitional"
        Me.txtVolitional.Size = New System.Drawing.Size(160, 20)
        Me.txtVolitional.TabIndex = 69
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Negative"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Conjunctive"
        '
        'txtProvisional
        '
        Me.txtProvisional.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtProvisional.Location = New System.Drawing.Point(88, 176)
        Me.txtProvisional.Name = "txtProvisional"
        Me.txtProvisional.Size = New System.Drawing.Size(160, 20)
        Me.txtProvisional.TabIndex = 67
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 174)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Provisional"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 75
        Me.Label7.Text = "Dictionary"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Imperative"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Volitional"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblMeaning)
        Me.Panel1.Controls.Add(Me.lblVerb)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(392, 80)
        Me.Panel1.TabIndex = 93
        '
        'lblMeaning
        '
        Me.lblMeaning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeaning.Location = New System.Drawing.Point(7, 35)
        Me.lblMeaning.Name = "lblMeaning"
        Me.lblMeaning.Size = New System.Drawing.Size(369, 32)
        Me.lblMeaning.TabIndex = 47
        Me.lblMeaning.Text = "to write"
        '
        'lblVerb
        '
        Me.lblVerb.AutoSize = True
        Me.lblVerb.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVerb.ForeColor = System.Drawing.Color.Red
        Me.lblVerb.Location = New System.Drawing.Point(7, 11)
        Me.lblVerb.Name = "lblVerb"
        Me.lblVerb.Size = New System.Drawing.Size(64, 16)
        Me.lblVerb.TabIndex = 46
        Me.lblVerb.Text = "kaku - "
        '
        'frmIchidanVerbsSimple
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(411, 382)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtAlternative)
        Me.Controls.Add(Me.txtConditional)
        Me.Controls.Add(Me.txtGerund)
        Me.Controls.Add(Me.txtPast)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtNegative)
        Me.Controls.Add(Me.optRomaji)
        Me.Controls.Add(Me.lstVerbs)
        Me.Controls.Add(Me.optKanji)
        Me.Controls.Add(Me.txtConjunctive)
        Me.Controls.Add(Me.txtDictionary)
        Me.Controls.Add(Me.txtImperative)
        Me.Controls.Add(Me.txtVolitional)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtProvisional)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmIchidanVerbsSimple"
        Me.Text = "Godan verb conjugation (simple)"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAlternative As System.Windows.Forms.TextBox
    Friend WithEvents txtConditional As System.Windows.Forms.TextBox
    Friend WithEvents txtGerund As System.Windows.Forms.TextBox
    Friend WithEvents txtPast As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNegative As System.Windows.Forms.TextBox
    Friend WithEvents optRomaji As System.Windows.Forms.RadioButton
    Friend WithEvents lstVerbs As System.Windows.Forms.ListBox
    Friend WithEvents optKanji As System.Windows.Forms.RadioButton
    Friend WithEvents txtConjunctive As System.Windows.Forms.TextBox
    Friend WithEvents txtDictionary As System.Windows.Forms.TextBox
    Friend WithEvents txtImperative As System.Windows.Forms.TextBox
    Friend WithEvents txtVolitional As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtProvisional As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblMeaning As System.Windows.Forms.Label
    Friend WithEvents lblVerb As System.Windows.Forms.Label
End Class
