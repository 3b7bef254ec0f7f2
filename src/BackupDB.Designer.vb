<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupDB
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BAKlblBackupLoc = New System.Windows.Forms.Label()
        Me.BAKtxtBackupLoc = New System.Windows.Forms.TextBox()
        Me.BAKbtnLocate = New System.Windows.Forms.Button()
        Me.BAKlblLastBackup = New System.Windows.Forms.Label()
        Me.BAKbtnStart = New System.Windows.Forms.Button()
        Me.BAKbtnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BAKlblBackupLoc
        '
        Me.BAKlblBackupLoc.Location = New System.Drawing.Point(12, 15)
        Me.BAKlblBackupLoc.Name = "BAKlblBackupLoc"
        Me.BAKlblBackupLoc.Size = New System.Drawing.Size(100, 20)
        Me.BAKlblBackupLoc.Text = "Backup Folder"
        '
        'BAKtxtBackupLoc
        '
        Me.BAKtxtBackupLoc.Location = New System.Drawing.Point(115, 12)
        Me.BAKtxtBackupLoc.Name = "BAKtxtBackupLoc"
        Me.BAKtxtBackupLoc.ReadOnly = True
        Me.BAKtxtBackupLoc.Size = New System.Drawing.Size(330, 20)
        Me.BAKtxtBackupLoc.TabIndex = 0
        '
        'BAKbtnLocate
        '
        Me.BAKbtnLocate.Location = New System.Drawing.Point(455, 10)
        Me.BAKbtnLocate.Name = "BAKbtnLocate"
        Me.BAKbtnLocate.Size = New System.Drawing.Size(80, 24)
        Me.BAKbtnLocate.TabIndex = 1
        Me.BAKbtnLocate.Text = "Locate..."
        '
        'BAKlblLastBackup
        '
        Me.BAKlblLastBackup.Location = New System.Drawing.Point(12, 45)
        Me.BAKlblLastBackup.Name = "BAKlblLastBackup"
        Me.BAKlblLastBackup.Size = New System.Drawing.Size(523, 20)
        '
        'BAKbtnStart
        '
        Me.BAKbtnStart.Location = New System.Drawing.Point(335, 75)
        Me.BAKbtnStart.Name = "BAKbtnStart"
        Me.BAKbtnStart.Size = New System.Drawing.Size(110, 26)
        Me.BAKbtnStart.TabIndex = 2
        Me.BAKbtnStart.Text = "Start Backup"
        '
        'BAKbtnClose
        '
        Me.BAKbtnClose.Location = New System.Drawing.Point(455, 75)
        Me.BAKbtnClose.Name = "BAKbtnClose"
        Me.BAKbtnClose.Size = New System.Drawing.Size(80, 26)
        Me.BAKbtnClose.TabIndex = 3
        Me.BAKbtnClose.Text = "Close"
        '
        'BackupDB
        '
        Me.ClientSize = New System.Drawing.Size(550, 112)
        Me.Controls.Add(Me.BAKlblBackupLoc)
        Me.Controls.Add(Me.BAKtxtBackupLoc)
        Me.Controls.Add(Me.BAKbtnLocate)
        Me.Controls.Add(Me.BAKlblLastBackup)
        Me.Controls.Add(Me.BAKbtnStart)
        Me.Controls.Add(Me.BAKbtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BackupDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Backup Database"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents BAKlblBackupLoc As System.Windows.Forms.Label
    Friend WithEvents BAKtxtBackupLoc As System.Windows.Forms.TextBox
    Friend WithEvents BAKbtnLocate As System.Windows.Forms.Button
    Friend WithEvents BAKlblLastBackup As System.Windows.Forms.Label
    Friend WithEvents BAKbtnStart As System.Windows.Forms.Button
    Friend WithEvents BAKbtnClose As System.Windows.Forms.Button
End Class
