<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVersionCheck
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
        Me.components = New System.ComponentModel.Container
        Me.lblStatus = New System.Windows.Forms.Label
        Me.pbDL = New System.Windows.Forms.ProgressBar
        Me.lblResult = New System.Windows.Forms.Label
        Me.lnkDownload = New System.Windows.Forms.LinkLabel
        Me.lnkLog = New System.Windows.Forms.LinkLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(32, 16)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(187, 13)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.Text = "Checking latest version number now..."
        '
        'pbDL
        '
        Me.pbDL.Location = New System.Drawing.Point(32, 32)
        Me.pbDL.Name = "pbDL"
        Me.pbDL.Size = New System.Drawing.Size(176, 16)
        Me.pbDL.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbDL.TabIndex = 1
        '
        'lblResult
        '
        Me.lblResult.Location = New System.Drawing.Point(8, 72)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(224, 13)
        Me.lblResult.TabIndex = 2
        Me.lblResult.Text = "Version 3.0.7 is available for download!"
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblResult.Visible = False
        '
        'lnkDownload
        '
        Me.lnkDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDownload.Location = New System.Drawing.Point(12, 116)
        Me.lnkDownload.Name = "lnkDownload"
        Me.lnkDownload.Size = New System.Drawing.Size(224, 24)
        Me.lnkDownload.TabIndex = 8
        Me.lnkDownload.TabStop = True
        Me.lnkDownload.Text = "Download"
        Me.lnkDownload.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lnkDownload.Visible = False
        '
        'lnkLog
        '
        Me.lnkLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkLog.Location = New System.Drawing.Point(12, 92)
        Me.lnkLog.Name = "lnkLog"
        Me.lnkLog.Size = New System.Drawing.Size(224, 24)
        Me.lnkLog.TabIndex = 9
        Me.lnkLog.TabStop = True
        Me.lnkLog.Text = "View change log"
        Me.lnkLog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lnkLog.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(88, 152)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(64, 24)
        Me.cmdClose.TabIndex = 10
        Me.cmdClose.Text = "Close"
        '
        'frmVersionCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(242, 187)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lnkLog)
        Me.Controls.Add(Me.lnkDownload)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.pbDL)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmVersionCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Version Check"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents pbDL As System.Windows.Forms.ProgressBar
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents lnkDownload As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkLog As System.Windows.Forms.LinkLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmdClose As System.Windows.Forms.Button

End Class
