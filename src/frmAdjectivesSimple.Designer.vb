<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdjectivesSimple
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
        Me.txtGerund = New System.Windows.Forms.TextBox
        Me.txtAdverbial = New System.Windows.Forms.TextBox
        Me.txtProvisional = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNegative = New System.Windows.Forms.TextBox
        Me.optRomaji = New System.Windows.Forms.RadioButton
        Me.lstAdjectives = New System.Windows.Forms.ListBox
        Me.optKanji = New System.Windows.Forms.RadioButton
        Me.txtPrenominal = New System.Windows.Forms.TextBox
        Me.txtPresent = New System.Windows.Forms.TextBox
        Me.txtNegativePast = New System.Windows.Forms.TextBox
        Me.txtConjunctive = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPast = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblMeaning = New System.Windows.Forms.Label
        Me.lblAdjective = New System.Windows.Forms.Label
        Me.txtNoun = New System.Windows.Forms.TextBox
        Me.txtConditional = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAlternative
        '
        Me.txtAlternative.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAlternative.Location = New System.Drawing.Point(88, 344)
        Me.txtAlternative.Name = "txtAlternative"
        Me.txtAlternative.Size = New System.Drawing.Size(160, 20)
        Me.txtAlternative.TabIndex = 91
        '
        'txtGerund
        '
        Me.txtGerund.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGerund.Location = New System.Drawing.Point(88, 296)
        Me.txtGerund.Name = "txtGerund"
        Me.txtGerund.Size = New System.Drawing.Size(160, 20)
        Me.txtGerund.TabIndex = 90
        '
        'txtAdverbial
        '
        Me.txtAdverbial.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtAdverbial.Location = New System.Drawing.Point(88, 248)
        Me.txtAdverbial.Name = "txtAdverbial"
        Me.txtAdverbial.Size = New System.Drawing.Size(160, 20)
        Me.txtAdverbial.TabIndex = 88
        '
        'txtProvisional
        '
        Me.txtProvisional.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtProvisional.Location = New System.Drawing.Point(88, 272)
        Me.txtProvisional.Name = "txtProvisional"
        Me.txtProvisional.Size = New System.Drawing.Size(160, 20)
        Me.txtProvisional.TabIndex = 89
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 368)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "Noun"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 296)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "Gerund"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 85
        Me.Label8.Text = "Provisional"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 84
        Me.Label6.Text = "Adverbial"
        '
        'txtNegative
        '
        Me.txtNegative.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNegative.Location = New System.Drawing.Point(88, 152)
        Me.txtNegative.Name = "txtNegative"
        Me.txtNegative.Size = New System.Drawing.Size(160, 20)
        Me.txtNegative.TabIndex = 64
        '
        'optRomaji
        '
        Me.optRomaji.AutoSize = True
        Me.optRomaji.Location = New System.Drawing.Point(104, 392)
        Me.optRomaji.Name = "optRomaji"
        Me.optRomaji.Size = New System.Drawing.Size(57, 17)
        Me.optRomaji.TabIndex = 82
        Me.optRomaji.Text = "Romaji"
        Me.optRomaji.UseVisualStyleBackColor = True
        '
        'lstAdjectives
        '
        Me.lstAdjectives.FormattingEnabled = True
        Me.lstAdjectives.Location = New System.Drawing.Point(264, 104)
        Me.lstAdjectives.Name = "lstAdjectives"
        Me.lstAdjectives.Size = New System.Drawing.Size(136, 303)
        Me.lstAdjectives.TabIndex = 63
        '
        'optKanji
        '
        Me.optKanji.AutoSize = True
        Me.optKanji.Checked = True
        Me.optKanji.Location = New System.Drawing.Point(168, 392)
        Me.optKanji.Name = "optKanji"
        Me.optKanji.Size = New System.Drawing.Size(77, 17)
        Me.optKanji.TabIndex = 83
        Me.optKanji.TabStop = True
        Me.optKanji.Text = "Kanji/kana"
        Me.optKanji.UseVisualStyleBackColor = True
        '
        'txtPrenominal
        '
        Me.txtPrenominal.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPrenominal.Location = New System.Drawing.Point(88, 104)
        Me.txtPrenominal.Name = "txtPrenominal"
        Me.txtPrenominal.Size = New System.Drawing.Size(160, 20)
        Me.txtPrenominal.TabIndex = 65
        '
        'txtPresent
        '
        Me.txtPresent.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPresent.Location = New System.Drawing.Point(88, 128)
        Me.txtPresent.Name = "txtPresent"
        Me.txtPresent.Size = New System.Drawing.Size(160, 20)
        Me.txtPresent.TabIndex = 66
        '
        'txtNegativePast
        '
        Me.txtNegativePast.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNegativePast.Location = New System.Drawing.Point(88, 200)
        Me.txtNegativePast.Name = "txtNegativePast"
        Me.txtNegativePast.Size = New System.Drawing.Size(160, 20)
        Me.txtNegativePast.TabIndex = 68
        '
        'txtConjunctive
        '
        Me.txtConjunctive.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtConjunctive.Location = New System.Drawing.Point(88, 224)
        Me.txtConjunctive.Name = "txtConjunctive"
        Me.txtConjunctive.Size = New System.Drawing.Size(160, 20)
        Me.txtConjunctive.TabIndex = 69
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Negative"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Prenominal"
        '
        'txtPast
        '
        Me.txtPast.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPast.Location = New System.Drawing.Point(88, 176)
        Me.txtPast.Name = "txtPast"
        Me.txtPast.Size = New System.Drawing.Size(160, 20)
        Me.txtPast.TabIndex = 67
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Past"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 75
        Me.Label7.Text = "Present"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Negative past"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Conjunctive"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblMeaning)
        Me.Panel1.Controls.Add(Me.lblAdjective)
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
        'lblAdjective
        '
        Me.lblAdjective.AutoSize = True
        Me.lblAdjective.Font = New System.Drawing.Font("MS Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAdjective.ForeColor = System.Drawing.Color.Red
        Me.lblAdjective.Location = New System.Drawing.Point(7, 11)
        Me.lblAdjective.Name = "lblAdjective"
        Me.lblAdjective.Size = New System.Drawing.Size(64, 16)
        Me.lblAdjective.TabIndex = 46
        Me.lblAdjective.Text = "kaku - "
        '
        'txtNoun
        '
        Me.txtNoun.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNoun.Location = New System.Drawing.Point(88, 368)
        Me.txtNoun.Name = "txtNoun"
        Me.txtNoun.Size = New System.Drawing.Size(160, 20)
        Me.txtNoun.TabIndex = 97
        '
        'txtConditional
        '
        Me.txtConditional.Font = New System.Drawing.Font("MS Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtConditional.Location = New System.Drawing.Point(88, 320)
        Me.txtConditional.Name = "txtConditional"
        Me.txtConditional.Size = New System.Drawing.Size(160, 20)
        Me.txtConditional.TabIndex = 96
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 344)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 95
        Me.Label11.Text = "Alternative"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 320)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 94
        Me.Label12.Text = "Conditional"
        '
        'frmAdjectivesSimple
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(411, 420)
        Me.Controls.Add(Me.txtNoun)
        Me.Controls.Add(Me.txtConditional)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtAlternative)
        Me.Controls.Add(Me.txtGerund)
        Me.Controls.Add(Me.txtAdverbial)
        Me.Controls.Add(Me.txtProvisional)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtNegative)
        Me.Controls.Add(Me.optRomaji)
        Me.Controls.Add(Me.lstAdjectives)
        Me.Controls.Add(Me.optKanji)
        Me.Controls.Add(Me.txtPrenominal)
        Me.Controls.Add(Me.txtPresent)
        Me.Controls.Add(Me.txtNegativePast)
        Me.Controls.Add(Me.txtConjunctive)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPast)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmAdjectivesSimple"
        Me.Text = "Godan verb conjugation (simple)"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAlternative As System.Windows.Forms.TextBox
    Friend WithEvents txtGerund As System.Windows.Forms.TextBox
    Friend WithEvents txtAdverbial As System.Windows.Forms.TextBox
    Friend WithEvents txtProvisional As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNegative As System.Windows.Forms.TextBox
    Friend WithEvents optRomaji As System.Windows.Forms.RadioButton
    Friend WithEvents lstAdjectives As System.Windows.Forms.ListBox
    Friend WithEvents optKanji As System.Windows.Forms.RadioButton
    Friend WithEvents txtPrenominal As System.Windows.Forms.TextBox
    Friend WithEvents txtPresent As System.Windows.Forms.TextBox
    Friend WithEvents txtNegativePast As System.Windows.Forms.TextBox
    Friend WithEvents txtConjunctive As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPast As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblMeaning As System.Windows.Forms.Label
    Friend WithEvents lblAdjective As System.Windows.Forms.Label
    Friend WithEvents txtNoun As System.Windows.Forms.TextBox
    Friend WithEvents txtConditional As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
