<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RestoreDB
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RestoreDB))
        Me.RESpnlBase1 = New System.Windows.Forms.Panel()
        Me.RESgbxBase1 = New System.Windows.Forms.GroupBox()
        Me.RESlvwFileList = New System.Windows.Forms.ListView()
        Me.REScolFileName = New System.Windows.Forms.ColumnHeader()
        Me.REScolFileDate = New System.Windows.Forms.ColumnHeader()
        Me.RESbtnKnownBackup = New System.Windows.Forms.Button()
        Me.RESradSpecificFile = New System.Windows.Forms.RadioButton()
        Me.RESlblBackupDate = New System.Windows.Forms.Label()
        Me.REStxtBackupLoc = New System.Windows.Forms.TextBox()
        Me.RESbtnLocate = New System.Windows.Forms.Button()
        Me.RESradLastKnown = New System.Windows.Forms.RadioButton()
        Me.RESpnlBase2 = New System.Windows.Forms.Panel()
        Me.RESchkTerms = New System.Windows.Forms.CheckBox()
        Me.RESlnkTerms = New System.Windows.Forms.LinkLabel()
        Me.RESbtnClose = New System.Windows.Forms.Button()
        Me.RESbtnStart = New System.Windows.Forms.Button()
        Me.RESpnlBase1.SuspendLayout()
        Me.RESgbxBase1.SuspendLayout()
        Me.RESpnlBase2.SuspendLayout()
        Me.SuspendLayout()
        '
        'RESpnlBase1
        '
        Me.RESpnlBase1.Controls.Add(Me.RESgbxBase1)
        Me.RESpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RESpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.RESpnlBase1.Name = "RESpnlBase1"
        Me.RESpnlBase1.Size = New System.Drawing.Size(552, 280)
        Me.RESpnlBase1.TabIndex = 0
        '
        'RESgbxBase1
        '
        Me.RESgbxBase1.Controls.Add(Me.RESlvwFileList)
        Me.RESgbxBase1.Controls.Add(Me.RESbtnKnownBackup)
        Me.RESgbxBase1.Controls.Add(Me.RESradSpecificFile)
        Me.RESgbxBase1.Controls.Add(Me.RESlblBackupDate)
        Me.RESgbxBase1.Controls.Add(Me.REStxtBackupLoc)
        Me.RESgbxBase1.Controls.Add(Me.RESbtnLocate)
        Me.RESgbxBase1.Controls.Add(Me.RESradLastKnown)
        Me.RESgbxBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESgbxBase1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RESgbxBase1.ForeColor = System.Drawing.Color.Navy
        Me.RESgbxBase1.Location = New System.Drawing.Point(0, 0)
        Me.RESgbxBase1.Name = "RESgbxBase1"
        Me.RESgbxBase1.Size = New System.Drawing.Size(552, 280)
        Me.RESgbxBase1.TabIndex = 0
        Me.RESgbxBase1.TabStop = False
        Me.RESgbxBase1.Text = "Restore Database"
        '
        'RESlvwFileList
        '
        Me.RESlvwFileList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.REScolFileName, Me.REScolFileDate})
        Me.RESlvwFileList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESlvwFileList.FullRowSelect = True
        Me.RESlvwFileList.GridLines = True
        Me.RESlvwFileList.Location = New System.Drawing.Point(8, 112)
        Me.RESlvwFileList.MultiSelect = False
        Me.RESlvwFileList.Name = "RESlvwFileList"
        Me.RESlvwFileList.Size = New System.Drawing.Size(536, 165)
        Me.RESlvwFileList.TabIndex = 17
        Me.RESlvwFileList.UseCompatibleStateImageBehavior = False
        Me.RESlvwFileList.View = System.Windows.Forms.View.Details
        '
        'REScolFileName
        '
        Me.REScolFileName.Text = "File Path and Name"
        Me.REScolFileName.Width = 350
        '
        'REScolFileDate
        '
        Me.REScolFileDate.Text = "File Date"
        Me.REScolFileDate.Width = 160
        '
        'RESbtnKnownBackup
        '
        Me.RESbtnKnownBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESbtnKnownBackup.ForeColor = System.Drawing.Color.Navy
        Me.RESbtnKnownBackup.Location = New System.Drawing.Point(12, 81)
        Me.RESbtnKnownBackup.Name = "RESbtnKnownBackup"
        Me.RESbtnKnownBackup.Size = New System.Drawing.Size(104, 26)
        Me.RESbtnKnownBackup.TabIndex = 16
        Me.RESbtnKnownBackup.Text = "Known Backups..."
        '
        'RESradSpecificFile
        '
        Me.RESradSpecificFile.Enabled = False
        Me.RESradSpecificFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESradSpecificFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RESradSpecificFile.Location = New System.Drawing.Point(12, 51)
        Me.RESradSpecificFile.Name = "RESradSpecificFile"
        Me.RESradSpecificFile.Size = New System.Drawing.Size(192, 24)
        Me.RESradSpecificFile.TabIndex = 14
        Me.RESradSpecificFile.Text = "Restore Specific Database:"
        '
        'RESlblBackupDate
        '
        Me.RESlblBackupDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESlblBackupDate.ForeColor = System.Drawing.Color.Maroon
        Me.RESlblBackupDate.Location = New System.Drawing.Point(330, 22)
        Me.RESlblBackupDate.Name = "RESlblBackupDate"
        Me.RESlblBackupDate.Size = New System.Drawing.Size(214, 23)
        Me.RESlblBackupDate.TabIndex = 13
        Me.RESlblBackupDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'REStxtBackupLoc
        '
        Me.REStxtBackupLoc.BackColor = System.Drawing.SystemColors.Control
        Me.REStxtBackupLoc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.REStxtBackupLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REStxtBackupLoc.Location = New System.Drawing.Point(210, 55)
        Me.REStxtBackupLoc.Multiline = True
        Me.REStxtBackupLoc.Name = "REStxtBackupLoc"
        Me.REStxtBackupLoc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.REStxtBackupLoc.Size = New System.Drawing.Size(334, 48)
        Me.REStxtBackupLoc.TabIndex = 11
        '
        'RESbtnLocate
        '
        Me.RESbtnLocate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESbtnLocate.ForeColor = System.Drawing.Color.Navy
        Me.RESbtnLocate.Location = New System.Drawing.Point(122, 81)
        Me.RESbtnLocate.Name = "RESbtnLocate"
        Me.RESbtnLocate.Size = New System.Drawing.Size(80, 26)
        Me.RESbtnLocate.TabIndex = 10
        Me.RESbtnLocate.Text = "Locate File..."
        '
        'RESradLastKnown
        '
        Me.RESradLastKnown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RESradLastKnown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RESradLastKnown.Location = New System.Drawing.Point(12, 21)
        Me.RESradLastKnown.Name = "RESradLastKnown"
        Me.RESradLastKnown.Size = New System.Drawing.Size(312, 24)
        Me.RESradLastKnown.TabIndex = 8
        Me.RESradLastKnown.Text = "Restore from Last Known Backup Performed on:"
        '
        'RESpnlBase2
        '
        Me.RESpnlBase2.Controls.Add(Me.RESchkTerms)
        Me.RESpnlBase2.Controls.Add(Me.RESlnkTerms)
        Me.RESpnlBase2.Controls.Add(Me.RESbtnClose)
        Me.RESpnlBase2.Controls.Add(Me.RESbtnStart)
        Me.RESpnlBase2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RESpnlBase2.Location = New System.Drawing.Point(0, 280)
        Me.RESpnlBase2.Name = "RESpnlBase2"
        Me.RESpnlBase2.Size = New System.Drawing.Size(552, 37)
        Me.RESpnlBase2.TabIndex = 2
        '
        'RESchkTerms
        '
        Me.RESchkTerms.Location = New System.Drawing.Point(130, 8)
        Me.RESchkTerms.Name = "RESchkTerms"
        Me.RESchkTerms.Size = New System.Drawing.Size(16, 24)
        Me.RESchkTerms.TabIndex = 8
        '
        'RESlnkTerms
        '
        Me.RESlnkTerms.Location = New System.Drawing.Point(152, 3)
        Me.RESlnkTerms.Name = "RESlnkTerms"
        Me.RESlnkTerms.Size = New System.Drawing.Size(210, 32)
        Me.RESlnkTerms.TabIndex = 7
        Me.RESlnkTerms.TabStop = True
        Me.RESlnkTerms.Text = "I have read, understand and agree with the terms of responsibility (Click to View)"
        Me.RESlnkTerms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RESbtnClose
        '
        Me.RESbtnClose.ForeColor = System.Drawing.Color.Navy
        Me.RESbtnClose.Image = CType(resources.GetObject("RESbtnClose.Image"), System.Drawing.Image)
        Me.RESbtnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.RESbtnClose.Location = New System.Drawing.Point(465, 6)
        Me.RESbtnClose.Name = "RESbtnClose"
        Me.RESbtnClose.Size = New System.Drawing.Size(75, 26)
        Me.RESbtnClose.TabIndex = 6
        Me.RESbtnClose.Text = " Close"
        Me.RESbtnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RESbtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'RESbtnStart
        '
        Me.RESbtnStart.Enabled = False
        Me.RESbtnStart.ForeColor = System.Drawing.Color.Navy
        Me.RESbtnStart.Image = CType(resources.GetObject("RESbtnStart.Image"), System.Drawing.Image)
        Me.RESbtnStart.Location = New System.Drawing.Point(12, 6)
        Me.RESbtnStart.Name = "RESbtnStart"
        Me.RESbtnStart.Size = New System.Drawing.Size(112, 26)
        Me.RESbtnStart.TabIndex = 5
        Me.RESbtnStart.Text = "Begin Restore"
        Me.RESbtnStart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RESbtnStart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'RestoreDB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(552, 317)
        Me.Controls.Add(Me.RESpnlBase2)
        Me.Controls.Add(Me.RESpnlBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RestoreDB"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tow Administrator Restore"
        Me.ControlBox = False
        Me.RESpnlBase1.ResumeLayout(False)
        Me.RESgbxBase1.ResumeLayout(False)
        Me.RESgbxBase1.PerformLayout()
        Me.RESpnlBase2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RESpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents RESpnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents RESgbxBase1 As System.Windows.Forms.GroupBox
    Friend WithEvents RESlblBackupDate As System.Windows.Forms.Label
    Friend WithEvents REStxtBackupLoc As System.Windows.Forms.TextBox
    Friend WithEvents RESradLastKnown As System.Windows.Forms.RadioButton
    Friend WithEvents RESradSpecificFile As System.Windows.Forms.RadioButton
    Friend WithEvents RESbtnKnownBackup As System.Windows.Forms.Button
    Friend WithEvents RESlvwFileList As System.Windows.Forms.ListView
    Friend WithEvents REScolFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents REScolFileDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents RESchkTerms As System.Windows.Forms.CheckBox
    Friend WithEvents RESlnkTerms As System.Windows.Forms.LinkLabel
    Friend WithEvents RESbtnClose As System.Windows.Forms.Button
    Friend WithEvents RESbtnStart As System.Windows.Forms.Button
    Friend WithEvents RESbtnLocate As System.Windows.Forms.Button
End Class
