<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmScores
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

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdQuit As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblScore9 As System.Windows.Forms.Label
    Friend WithEvents lblScore10 As System.Windows.Forms.Label
    Friend WithEvents lblScore6 As System.Windows.Forms.Label
    Friend WithEvents lblScore7 As System.Windows.Forms.Label
    Friend WithEvents lblScore5 As System.Windows.Forms.Label
    Friend WithEvents lblScore4 As System.Windows.Forms.Label
    Friend WithEvents lblScore3 As System.Windows.Forms.Label
    Friend WithEvents lblScore2 As System.Windows.Forms.Label
    Friend WithEvents lblScore1 As System.Windows.Forms.Label
    Friend WithEvents lblDate9 As System.Windows.Forms.Label
    Friend WithEvents lblDate8 As System.Windows.Forms.Label
    Friend WithEvents lblDate10 As System.Windows.Forms.Label
    Friend WithEvents lblDate6 As System.Windows.Forms.Label
    Friend WithEvents lblDate7 As System.Windows.Forms.Label
    Friend WithEvents lblDate5 As System.Windows.Forms.Label
    Friend WithEvents lblDate4 As System.Windows.Forms.Label
    Friend WithEvents lblDate3 As System.Windows.Forms.Label
    Friend WithEvents lblDate2 As System.Windows.Forms.Label
    Friend WithEvents lblDate1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblScore8 As System.Windows.Forms.Label
    Friend WithEvents lblLevel9 As System.Windows.Forms.Label
    Friend WithEvents lblLevel8 As System.Windows.Forms.Label
    Friend WithEvents lblLevel10 As System.Windows.Forms.Label
    Friend WithEvents lblLevel6 As System.Windows.Forms.Label
    Friend WithEvents lblLevel7 As System.Windows.Forms.Label
    Friend WithEvents lblLevel5 As System.Windows.Forms.Label
    Friend WithEvents lblLevel4 As System.Windows.Forms.Label
    Friend WithEvents lblLevel3 As System.Windows.Forms.Label
    Friend WithEvents lblLevel2 As System.Windows.Forms.Label
    Friend WithEvents lblLevel1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmdQuit = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblLevel9 = New System.Windows.Forms.Label
        Me.lblLevel8 = New System.Windows.Forms.Label
        Me.lblLevel10 = New System.Windows.Forms.Label
        Me.lblLevel6 = New System.Windows.Forms.Label
        Me.lblLevel7 = New System.Windows.Forms.Label
        Me.lblLevel5 = New System.Windows.Forms.Label
        Me.lblLevel4 = New System.Windows.Forms.Label
        Me.lblLevel3 = New System.Windows.Forms.Label
        Me.lblLevel2 = New System.Windows.Forms.Label
        Me.lblLevel1 = New System.Windows.Forms.Label
        Me.lblScore9 = New System.Windows.Forms.Label
        Me.lblScore8 = New System.Windows.Forms.Label
        Me.lblScore10 = New System.Windows.Forms.Label
        Me.lblScore6 = New System.Windows.Forms.Label
        Me.lblScore7 = New System.Windows.Forms.Label
        Me.lblScore5 = New System.Windows.Forms.Label
        Me.lblScore4 = New System.Windows.Forms.Label
        Me.lblScore3 = New System.Windows.Forms.Label
        Me.lblScore2 = New System.Windows.Forms.Label
        Me.lblScore1 = New System.Windows.Forms.Label
        Me.lblDate9 = New System.Windows.Forms.Label
        Me.lblDate8 = New System.Windows.Forms.Label
        Me.lblDate10 = New System.Windows.Forms.Label
        Me.lblDate6 = New System.Windows.Forms.Label
        Me.lblDate7 = New System.Windows.Forms.Label
        Me.lblDate5 = New System.Windows.Forms.Label
        Me.lblDate4 = New System.Windows.Forms.Label
        Me.lblDate3 = New System.Windows.Forms.Label
        Me.lblDate2 = New System.Windows.Forms.Label
        Me.lblDate1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(32, 248)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 24)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Play Again"
        '
        'cmdQuit
        '
        Me.cmdQuit.Location = New System.Drawing.Point(128, 248)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.Size = New System.Drawing.Size(64, 24)
        Me.cmdQuit.TabIndex = 1
        Me.cmdQuit.Text = "Quit"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.lblLevel9)
        Me.Panel1.Controls.Add(Me.lblLevel8)
        Me.Panel1.Controls.Add(Me.lblLevel10)
        Me.Panel1.Controls.Add(Me.lblLevel6)
        Me.Panel1.Controls.Add(Me.lblLevel7)
        Me.Panel1.Controls.Add(Me.lblLevel5)
        Me.Panel1.Controls.Add(Me.lblLevel4)
        Me.Panel1.Controls.Add(Me.lblLevel3)
        Me.Panel1.Controls.Add(Me.lblLevel2)
        Me.Panel1.Controls.Add(Me.lblLevel1)
        Me.Panel1.Controls.Add(Me.lblScore9)
        Me.Panel1.Controls.Add(Me.lblScore8)
        Me.Panel1.Controls.Add(Me.lblScore10)
        Me.Panel1.Controls.Add(Me.lblScore6)
        Me.Panel1.Controls.Add(Me.lblScore7)
        Me.Panel1.Controls.Add(Me.lblScore5)
        Me.Panel1.Controls.Add(Me.lblScore4)
        Me.Panel1.Controls.Add(Me.lblScore3)
        Me.Panel1.Controls.Add(Me.lblScore2)
        Me.Panel1.Controls.Add(Me.lblScore1)
        Me.Panel1.Controls.Add(Me.lblDate9)
        Me.Panel1.Controls.Add(Me.lblDate8)
        Me.Panel1.Controls.Add(Me.lblDate10)
        Me.Panel1.Controls.Add(Me.lblDate6)
        Me.Panel1.Controls.Add(Me.lblDate7)
        Me.Panel1.Controls.Add(Me.lblDate5)
        Me.Panel1.Controls.Add(Me.lblDate4)
        Me.Panel1.Controls.Add(Me.lblDate3)
        Me.Panel1.Controls.Add(Me.lblDate2)
        Me.Panel1.Controls.Add(Me.lblDate1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 232)
        Me.Panel1.TabIndex = 27
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(80, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 16)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "Lvl"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(120, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "Score"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "Date"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel9
        '
        Me.lblLevel9.Location = New System.Drawing.Point(80, 184)
        Me.lblLevel9.Name = "lblLevel9"
        Me.lblLevel9.Size = New System.Drawing.Size(32, 16)
        Me.lblLevel9.TabIndex = 57
        Me.lblLevel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel8
        '
        Me.lblLevel8.Location = New System.Drawing.Point(80, 168)
        Me.lblLevel8.Name = "lblLevel8"
        Me.lblLevel8.Size = New System.Drawing.Size(32, 16)
        Me.lblLevel8.TabIndex = 56
        Me.lblLevel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel10
        '
        Me.lblLevel10.Location = New System.Drawing.Point(80, 200)
        Me.lblLevel10.Name = "lblLevel10"
        Me.lblLevel10.Size = New System.Drawing.Size(32, 16)
        Me.lblLevel10.TabIndex = 55
        Me.lblLevel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel6
        '
        Me.lblLevel6.Location = New System.Drawing.Point(80, 136)
        Me.lblLevel6.Name = "lblLevel6"
        Me.lblLevel6.Size = New System.Drawing.Size(32, 16)
        Me.lblLevel6.TabIndex = 54
        Me.lblLevel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel7
        '
        Me.lblLevel7.Location = New System.Drawing.Point(80, 152)
        Me.lblLevel7.Name = "lblLevel7"
        Me.lblLevel7.Size = New System.Drawing.Size(32, 16)
        Me.lblLevel7.TabIndex = 53
        Me.lblLevel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel5
        '
        Me.lblLevel5.Location = New System.Drawing.Point(80, 120)
        Me.lblLevel5.Name = "lblLevel5"
        Me.lblLevel5.Size = New System.Drawing.Size(32, 16)
        Me.lblLevel5.TabIndex = 52
        Me.lblLevel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel4
        '
        Me.lblLevel4.Location = New System.Drawing.Point(80, 104)
        Me.lblLevel4.Name = "lblLevel4"
        Me.lblLevel4.Size = New System.Drawing.Size(32, 16)
        Me.lblLevel4.TabIndex = 51
        Me.lblLevel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel3
        '
        Me.lblLevel3.Location = New System.Drawing.Point(80, 88)
        Me.lblLevel3.Name = "lblLevel3"
        Me.lblLevel3.Size = New System.Drawing.Size(32, 16)
        Me.lblLevel3.TabIndex = 50
        Me.lblLevel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel2
        '
        Me.lblLevel2.Location = New System.Drawing.Point(80, 72)
        Me.lblLevel2.Name = "lblLevel2"
        Me.lblLevel2.Size = New System.Drawing.Size(32, 16)
        Me.lblLevel2.TabIndex = 49
        Me.lblLevel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLevel1
        '
        Me.lblLevel1.Location = New System.Drawing.Point(80, 56)
        Me.lblLevel1.Name = "lblLevel1"
        Me.lblLevel1.Size = New System.Drawing.Size(32, 16)
        Me.lblLevel1.TabIndex = 48
        Me.lblLevel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScore9
        '
        Me.lblScore9.Location = New System.Drawing.Point(120, 184)
        Me.lblScore9.Name = "lblScore9"
        Me.lblScore9.Size = New System.Drawing.Size(64, 16)
        Me.lblScore9.TabIndex = 47
        Me.lblScore9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScore8
        '
        Me.lblScore8.Location = New System.Drawing.Point(120, 168)
        Me.lblScore8.Name = "lblScore8"
        Me.lblScore8.Size = New System.Drawing.Size(64, 16)
        Me.lblScore8.TabIndex = 46
        Me.lblScore8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScore10
        '
        Me.lblScore10.Location = New System.Drawing.Point(120, 200)
        Me.lblScore10.Name = "lblScore10"
        Me.lblScore10.Size = New System.Drawing.Size(64, 16)
        Me.lblScore10.TabIndex = 45
        Me.lblScore10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScore6
        '
        Me.lblScore6.Location = New System.Drawing.Point(120, 136)
        Me.lblScore6.Name = "lblScore6"
        Me.lblScore6.Size = New System.Drawing.Size(64, 16)
        Me.lblScore6.TabIndex = 44
        Me.lblScore6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScore7
        '
        Me.lblScore7.Location = New System.Drawing.Point(120, 152)
        Me.lblScore7.Name = "lblScore7"
        Me.lblScore7.Size = New System.Drawing.Size(64, 16)
        Me.lblScore7.TabIndex = 43
        Me.lblScore7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScore5
        '
        Me.lblScore5.Location = New System.Drawing.Point(120, 120)
        Me.lblScore5.Name = "lblScore5"
        Me.lblScore5.Size = New System.Drawing.Size(64, 16)
        Me.lblScore5.TabIndex = 42
        Me.lblScore5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScore4
        '
        Me.lblScore4.Location = New System.Drawing.Point(120, 104)
        Me.lblScore4.Name = "lblScore4"
        Me.lblScore4.Size = New System.Drawing.Size(64, 16)
        Me.lblScore4.TabIndex = 41
        Me.lblScore4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScore3
        '
        Me.lblScore3.Location = New System.Drawing.Point(120, 88)
        Me.lblScore3.Name = "lblScore3"
        Me.lblScore3.Size = New System.Drawing.Size(64, 16)
        Me.lblScore3.TabIndex = 40
        Me.lblScore3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScore2
        '
        Me.lblScore2.Location = New System.Drawing.Point(120, 72)
        Me.lblScore2.Name = "lblScore2"
        Me.lblScore2.Size = New System.Drawing.Size(64, 16)
        Me.lblScore2.TabIndex = 39
        Me.lblScore2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScore1
        '
        Me.lblScore1.Location = New System.Drawing.Point(120, 56)
        Me.lblScore1.Name = "lblScore1"
        Me.lblScore1.Size = New System.Drawing.Size(64, 16)
        Me.lblScore1.TabIndex = 38
        Me.lblScore1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDate9
        '
        Me.lblDate9.Location = New System.Drawing.Point(8, 184)
        Me.lblDate9.Name = "lblDate9"
        Me.lblDate9.Size = New System.Drawing.Size(64, 16)
        Me.lblDate9.TabIndex = 37
        Me.lblDate9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate8
        '
        Me.lblDate8.Location = New System.Drawing.Point(8, 168)
        Me.lblDate8.Name = "lblDate8"
        Me.lblDate8.Size = New System.Drawing.Size(64, 16)
        Me.lblDate8.TabIndex = 36
        Me.lblDate8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate10
        '
        Me.lblDate10.Location = New System.Drawing.Point(8, 200)
        Me.lblDate10.Name = "lblDate10"
        Me.lblDate10.Size = New System.Drawing.Size(64, 16)
        Me.lblDate10.TabIndex = 35
        Me.lblDate10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate6
        '
        Me.lblDate6.Location = New System.Drawing.Point(8, 136)
        Me.lblDate6.Name = "lblDate6"
        Me.lblDate6.Size = New System.Drawing.Size(64, 16)
        Me.lblDate6.TabIndex = 34
        Me.lblDate6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate7
        '
        Me.lblDate7.Location = New System.Drawing.Point(8, 152)
        Me.lblDate7.Name = "lblDate7"
        Me.lblDate7.Size = New System.Drawing.Size(64, 16)
        Me.lblDate7.TabIndex = 33
        Me.lblDate7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate5
        '
        Me.lblDate5.Location = New System.Drawing.Point(8, 120)
        Me.lblDate5.Name = "lblDate5"
        Me.lblDate5.Size = New System.Drawing.Size(64, 16)
        Me.lblDate5.TabIndex = 32
        Me.lblDate5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate4
        '
        Me.lblDate4.Location = New System.Drawing.Point(8, 104)
        Me.lblDate4.Name = "lblDate4"
        Me.lblDate4.Size = New System.Drawing.Size(64, 16)
        Me.lblDate4.TabIndex = 31
        Me.lblDate4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate3
        '
        Me.lblDate3.Location = New System.Drawing.Point(8, 88)
        Me.lblDate3.Name = "lblDate3"
        Me.lblDate3.Size = New System.Drawing.Size(64, 16)
        Me.lblDate3.TabIndex = 30
        Me.lblDate3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate2
        '
        Me.lblDate2.Location = New System.Drawing.Point(8, 72)
        Me.lblDate2.Name = "lblDate2"
        Me.lblDate2.Size = New System.Drawing.Size(64, 16)
        Me.lblDate2.TabIndex = 29
        Me.lblDate2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate1
        '
        Me.lblDate1.Location = New System.Drawing.Point(8, 56)
        Me.lblDate1.Name = "lblDate1"
        Me.lblDate1.Size = New System.Drawing.Size(64, 16)
        Me.lblDate1.TabIndex = 28
        Me.lblDate1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 16)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Last 10 scores"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmScores
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(218, 280)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmScores"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Scores"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
