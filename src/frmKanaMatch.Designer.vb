Partial Public Class frmKanaMatch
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblKana1 As System.Windows.Forms.Label
    Friend WithEvents lblKana15 As System.Windows.Forms.Label
    Friend WithEvents lblKana14 As System.Windows.Forms.Label
    Friend WithEvents lblKana9 As System.Windows.Forms.Label
    Friend WithEvents lblKana10 As System.Windows.Forms.Label
    Friend WithEvents lblKana8 As System.Windows.Forms.Label
    Friend WithEvents lblKana7 As System.Windows.Forms.Label
    Friend WithEvents lblKana6 As System.Windows.Forms.Label
    Friend WithEvents lblKana5 As System.Windows.Forms.Label
    Friend WithEvents lblKana4 As System.Windows.Forms.Label
    Friend WithEvents lblKana3 As System.Windows.Forms.Label
    Friend WithEvents lblKana2 As System.Windows.Forms.Label
    Friend WithEvents lblKana13 As System.Windows.Forms.Label
    Friend WithEvents lblKana12 As System.Windows.Forms.Label
    Friend WithEvents lblKana11 As System.Windows.Forms.Label
    Friend WithEvents lblKana16 As System.Windows.Forms.Label
    Friend WithEvents lblKana17 As System.Windows.Forms.Label
    Friend WithEvents lblKana18 As System.Windows.Forms.Label
    Friend WithEvents lblKana19 As System.Windows.Forms.Label
    Friend WithEvents lblKana20 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblPB As System.Windows.Forms.Label
    Friend WithEvents lblPaused As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents lblResume As System.Windows.Forms.Label
    Friend WithEvents lblPause As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKanaMatch))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblPaused = New System.Windows.Forms.Label()
        Me.lblKana16 = New System.Windows.Forms.Label()
        Me.lblKana17 = New System.Windows.Forms.Label()
        Me.lblKana18 = New System.Windows.Forms.Label()
        Me.lblKana19 = New System.Windows.Forms.Label()
        Me.lblKana20 = New System.Windows.Forms.Label()
        Me.lblKana11 = New System.Windows.Forms.Label()
        Me.lblKana12 = New System.Windows.Forms.Label()
        Me.lblKana13 = New System.Windows.Forms.Label()
        Me.lblKana2 = New System.Windows.Forms.Label()
        Me.lblKana3 = New System.Windows.Forms.Label()
        Me.lblKana4 = New System.Windows.Forms.Label()
        Me.lblKana5 = New System.Windows.Forms.Label()
        Me.lblKana6 = New System.Windows.Forms.Label()
        Me.lblKana7 = New System.Windows.Forms.Label()
        Me.lblKana8 = New System.Windows.Forms.Label()
        Me.lblKana10 = New System.Windows.Forms.Label()
        Me.lblKana9 = New System.Windows.Forms.Label()
        Me.lblKana14 = New System.Windows.Forms.Label()
        Me.lblKana15 = New System.Windows.Forms.Label()
        Me.lblKana1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblLevel = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblPB = New System.Windows.Forms.Label()
        Me.lblResume = New System.Windows.Forms.Label()
        Me.lblPause = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblPaused)
        Me.Panel1.Controls.Add(Me.lblKana16)
        Me.Panel1.Controls.Add(Me.lblKana17)
        Me.Panel1.Controls.Add(Me.lblKana18)
        Me.Panel1.Controls.Add(Me.lblKana19)
        Me.Panel1.Controls.Add(Me.lblKana20)
        Me.Panel1.Controls.Add(Me.lblKana11)
        Me.Panel1.Controls.Add(Me.lblKana12)
        Me.Panel1.Controls.Add(Me.lblKana13)
        Me.Panel1.Controls.Add(Me.lblKana2)
        Me.Panel1.Controls.Add(Me.lblKana3)
        Me.Panel1.Controls.Add(Me.lblKana4)
        Me.Panel1.Controls.Add(Me.lblKana5)
        Me.Panel1.Controls.Add(Me.lblKana6)
        Me.Panel1.Controls.Add(Me.lblKana7)
        Me.Panel1.Controls.Add(Me.lblKana8)
        Me.Panel1.Controls.Add(Me.lblKana10)
        Me.Panel1.Controls.Add(Me.lblKana9)
        Me.Panel1.Controls.Add(Me.lblKana14)
        Me.Panel1.Controls.Add(Me.lblKana15)
        Me.Panel1.Controls.Add(Me.lblKana1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(412, 328)
        Me.Panel1.TabIndex = 1
        '
        'lblPaused
        '
        Me.lblPaused.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaused.ForeColor = System.Drawing.Color.Red
        Me.lblPaused.Location = New System.Drawing.Point(4, 6)
        Me.lblPaused.Name = "lblPaused"
        Me.lblPaused.Size = New System.Drawing.Size(400, 320)
        Me.lblPaused.TabIndex = 21
        Me.lblPaused.Text = "Paused"
        Me.lblPaused.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPaused.Visible = False
        '
        'lblKana16
        '
        Me.lblKana16.BackColor = System.Drawing.Color.White
        Me.lblKana16.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana16.Location = New System.Drawing.Point(8, 248)
        Me.lblKana16.Name = "lblKana16"
        Me.lblKana16.Size = New System.Drawing.Size(76, 72)
        Me.lblKana16.TabIndex = 16
        Me.lblKana16.Text = "ひゃ"
        Me.lblKana16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana17
        '
        Me.lblKana17.BackColor = System.Drawing.Color.White
        Me.lblKana17.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana17.Location = New System.Drawing.Point(88, 248)
        Me.lblKana17.Name = "lblKana17"
        Me.lblKana17.Size = New System.Drawing.Size(76, 72)
        Me.lblKana17.TabIndex = 17
        Me.lblKana17.Text = "ひゃ"
        Me.lblKana17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana18
        '
        Me.lblKana18.BackColor = System.Drawing.Color.White
        Me.lblKana18.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana18.Location = New System.Drawing.Point(168, 248)
        Me.lblKana18.Name = "lblKana18"
        Me.lblKana18.Size = New System.Drawing.Size(76, 72)
        Me.lblKana18.TabIndex = 18
        Me.lblKana18.Text = "ひゃ"
        Me.lblKana18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana19
        '
        Me.lblKana19.BackColor = System.Drawing.Color.White
        Me.lblKana19.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana19.Location = New System.Drawing.Point(248, 248)
        Me.lblKana19.Name = "lblKana19"
        Me.lblKana19.Size = New System.Drawing.Size(76, 72)
        Me.lblKana19.TabIndex = 19
        Me.lblKana19.Text = "ひゃ"
        Me.lblKana19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana20
        '
        Me.lblKana20.BackColor = System.Drawing.Color.White
        Me.lblKana20.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana20.Location = New System.Drawing.Point(328, 248)
        Me.lblKana20.Name = "lblKana20"
        Me.lblKana20.Size = New System.Drawing.Size(76, 72)
        Me.lblKana20.TabIndex = 20
        Me.lblKana20.Text = "ひゃ"
        Me.lblKana20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana11
        '
        Me.lblKana11.BackColor = System.Drawing.Color.White
        Me.lblKana11.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana11.Location = New System.Drawing.Point(8, 168)
        Me.lblKana11.Name = "lblKana11"
        Me.lblKana11.Size = New System.Drawing.Size(76, 72)
        Me.lblKana11.TabIndex = 11
        Me.lblKana11.Text = "ひゃ"
        Me.lblKana11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana12
        '
        Me.lblKana12.BackColor = System.Drawing.Color.White
        Me.lblKana12.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana12.Location = New System.Drawing.Point(88, 168)
        Me.lblKana12.Name = "lblKana12"
        Me.lblKana12.Size = New System.Drawing.Size(76, 72)
        Me.lblKana12.TabIndex = 12
        Me.lblKana12.Text = "ひゃ"
        Me.lblKana12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana13
        '
        Me.lblKana13.BackColor = System.Drawing.Color.White
        Me.lblKana13.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana13.Location = New System.Drawing.Point(168, 168)
        Me.lblKana13.Name = "lblKana13"
        Me.lblKana13.Size = New System.Drawing.Size(76, 72)
        Me.lblKana13.TabIndex = 13
        Me.lblKana13.Text = "ひゃ"
        Me.lblKana13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana2
        '
        Me.lblKana2.BackColor = System.Drawing.Color.White
        Me.lblKana2.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana2.Location = New System.Drawing.Point(88, 8)
        Me.lblKana2.Name = "lblKana2"
        Me.lblKana2.Size = New System.Drawing.Size(76, 72)
        Me.lblKana2.TabIndex = 2
        Me.lblKana2.Text = "ひゃ"
        Me.lblKana2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana3
        '
        Me.lblKana3.BackColor = System.Drawing.Color.White
        Me.lblKana3.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana3.Location = New System.Drawing.Point(168, 8)
        Me.lblKana3.Name = "lblKana3"
        Me.lblKana3.Size = New System.Drawing.Size(76, 72)
        Me.lblKana3.TabIndex = 3
        Me.lblKana3.Text = "ひゃ"
        Me.lblKana3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana4
        '
        Me.lblKana4.BackColor = System.Drawing.Color.White
        Me.lblKana4.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana4.Location = New System.Drawing.Point(247, 8)
        Me.lblKana4.Name = "lblKana4"
        Me.lblKana4.Size = New System.Drawing.Size(76, 72)
        Me.lblKana4.TabIndex = 4
        Me.lblKana4.Text = "ひゃ"
        Me.lblKana4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana5
        '
        Me.lblKana5.BackColor = System.Drawing.Color.White
        Me.lblKana5.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana5.Location = New System.Drawing.Point(328, 8)
        Me.lblKana5.Name = "lblKana5"
        Me.lblKana5.Size = New System.Drawing.Size(76, 72)
        Me.lblKana5.TabIndex = 5
        Me.lblKana5.Text = "ひゃ"
        Me.lblKana5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana6
        '
        Me.lblKana6.BackColor = System.Drawing.Color.White
        Me.lblKana6.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana6.Location = New System.Drawing.Point(8, 88)
        Me.lblKana6.Name = "lblKana6"
        Me.lblKana6.Size = New System.Drawing.Size(76, 72)
        Me.lblKana6.TabIndex = 6
        Me.lblKana6.Text = "ひゃ"
        Me.lblKana6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana7
        '
        Me.lblKana7.BackColor = System.Drawing.Color.White
        Me.lblKana7.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana7.Location = New System.Drawing.Point(88, 88)
        Me.lblKana7.Name = "lblKana7"
        Me.lblKana7.Size = New System.Drawing.Size(76, 72)
        Me.lblKana7.TabIndex = 7
        Me.lblKana7.Text = "ひゃ"
        Me.lblKana7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana8
        '
        Me.lblKana8.BackColor = System.Drawing.Color.White
        Me.lblKana8.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana8.Location = New System.Drawing.Point(168, 88)
        Me.lblKana8.Name = "lblKana8"
        Me.lblKana8.Size = New System.Drawing.Size(76, 72)
        Me.lblKana8.TabIndex = 8
        Me.lblKana8.Text = "ひゃ"
        Me.lblKana8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana10
        '
        Me.lblKana10.BackColor = System.Drawing.Color.White
        Me.lblKana10.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana10.Location = New System.Drawing.Point(328, 88)
        Me.lblKana10.Name = "lblKana10"
        Me.lblKana10.Size = New System.Drawing.Size(76, 72)
        Me.lblKana10.TabIndex = 10
        Me.lblKana10.Text = "ひゃ"
        Me.lblKana10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana9
        '
        Me.lblKana9.BackColor = System.Drawing.Color.White
        Me.lblKana9.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana9.Location = New System.Drawing.Point(248, 88)
        Me.lblKana9.Name = "lblKana9"
        Me.lblKana9.Size = New System.Drawing.Size(76, 72)
        Me.lblKana9.TabIndex = 9
        Me.lblKana9.Text = "ひゃ"
        Me.lblKana9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana14
        '
        Me.lblKana14.BackColor = System.Drawing.Color.White
        Me.lblKana14.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana14.Location = New System.Drawing.Point(248, 168)
        Me.lblKana14.Name = "lblKana14"
        Me.lblKana14.Size = New System.Drawing.Size(76, 72)
        Me.lblKana14.TabIndex = 14
        Me.lblKana14.Text = "ひゃ"
        Me.lblKana14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana15
        '
        Me.lblKana15.BackColor = System.Drawing.Color.White
        Me.lblKana15.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana15.Location = New System.Drawing.Point(328, 168)
        Me.lblKana15.Name = "lblKana15"
        Me.lblKana15.Size = New System.Drawing.Size(76, 72)
        Me.lblKana15.TabIndex = 15
        Me.lblKana15.Text = "ひゃ"
        Me.lblKana15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKana1
        '
        Me.lblKana1.BackColor = System.Drawing.Color.White
        Me.lblKana1.Font = New System.Drawing.Font("MS Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKana1.Location = New System.Drawing.Point(8, 8)
        Me.lblKana1.Name = "lblKana1"
        Me.lblKana1.Size = New System.Drawing.Size(76, 72)
        Me.lblKana1.TabIndex = 1
        Me.lblKana1.Text = "ひゃ"
        Me.lblKana1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(80, 344)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Score:"
        '
        'lblScore
        '
        Me.lblScore.Location = New System.Drawing.Point(112, 344)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(48, 16)
        Me.lblScore.TabIndex = 4
        Me.lblScore.Text = "0"
        Me.lblScore.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 344)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Level:"
        '
        'lblLevel
        '
        Me.lblLevel.Location = New System.Drawing.Point(40, 344)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(24, 16)
        Me.lblLevel.TabIndex = 6
        Me.lblLevel.Text = "1"
        Me.lblLevel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblPB)
        Me.Panel2.Location = New System.Drawing.Point(184, 345)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 12)
        Me.Panel2.TabIndex = 7
        '
        'lblPB
        '
        Me.lblPB.BackColor = System.Drawing.Color.Silver
        Me.lblPB.Location = New System.Drawing.Point(0, 0)
        Me.lblPB.Name = "lblPB"
        Me.lblPB.Size = New System.Drawing.Size(200, 16)
        Me.lblPB.TabIndex = 0
        '
        'lblResume
        '
        Me.lblResume.BackColor = System.Drawing.Color.Transparent
        Me.lblResume.Image = CType(resources.GetObject("lblResume.Image"), System.Drawing.Image)
        Me.lblResume.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblResume.Location = New System.Drawing.Point(395, 341)
        Me.lblResume.Name = "lblResume"
        Me.lblResume.Size = New System.Drawing.Size(16, 20)
        Me.lblResume.TabIndex = 16
        Me.lblResume.Visible = False
        '
        'lblPause
        '
        Me.lblPause.BackColor = System.Drawing.Color.Transparent
        Me.lblPause.Image = CType(resources.GetObject("lblPause.Image"), System.Drawing.Image)
        Me.lblPause.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPause.Location = New System.Drawing.Point(395, 341)
        Me.lblPause.Name = "lblPause"
        Me.lblPause.Size = New System.Drawing.Size(16, 20)
        Me.lblPause.TabIndex = 17
        Me.lblPause.Visible = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 350
        '
        'frmKanaMatch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(428, 368)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.lblResume)
        Me.Controls.Add(Me.lblPause)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmKanaMatch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "1"
        Me.Text = "Kana Match"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
