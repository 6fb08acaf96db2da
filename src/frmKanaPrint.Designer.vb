<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKanaPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pvcKanaSheet As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents chkKana As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblPage As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKanaPrint))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.pvcKanaSheet = New System.Windows.Forms.PrintPreviewControl
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.chkKana = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.lblPage = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Kana practice sheet"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowCurrentPage = True
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'pvcKanaSheet
        '
        Me.pvcKanaSheet.AutoZoom = False
        Me.pvcKanaSheet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pvcKanaSheet.Document = Me.PrintDocument1
        Me.pvcKanaSheet.Location = New System.Drawing.Point(8, 8)
        Me.pvcKanaSheet.Name = "pvcKanaSheet"
        Me.pvcKanaSheet.Size = New System.Drawing.Size(640, 464)
        Me.pvcKanaSheet.TabIndex = 0
        Me.pvcKanaSheet.UseAntiAlias = True
        Me.pvcKanaSheet.Zoom = 0.6
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(568, 480)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(80, 24)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'chkKana
        '
        Me.chkKana.AutoSize = True
        Me.chkKana.Checked = True
        Me.chkKana.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKana.Location = New System.Drawing.Point(416, 484)
        Me.chkKana.Name = "chkKana"
        Me.chkKana.Size = New System.Drawing.Size(130, 17)
        Me.chkKana.TabIndex = 2
        Me.chkKana.Text = "Print transparent kana"
        Me.chkKana.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(104, 480)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = ">"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(8, 480)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 24)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "<"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblPage
        '
        Me.lblPage.AutoSize = True
        Me.lblPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage.Location = New System.Drawing.Point(48, 483)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(53, 17)
        Me.lblPage.TabIndex = 5
        Me.lblPage.Text = "Page 1"
        '
        'frmKanaPrint
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(659, 513)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.chkKana)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.pvcKanaSheet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmKanaPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kana Practice Sheets"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
