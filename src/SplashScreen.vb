<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True only on the shutdown update path and False on a normal start.
    ''' </summary>
    Private InitUpdateInProgress As Boolean

    Private components As System.ComponentModel.IContainer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lnkTowAdminCom As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkSupport As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The connection string set in InitializeComponent is replaced in SplashScreen_Load by
    ''' SetConnectionString before any code in this file uses the connection.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Update and delete find their row by the original VERSION_ID, while the insert sends only the
    ''' build, database and major columns. The "Table" mapping makes a Fill name its table
    ''' tbl_VERSIONS.
    ''' </summary>
    Friend WithEvents DA_tbl_VERSIONS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' It runs as a stored procedure on the same connection, and no parameters are set on it here.
    ''' </summary>
    Friend WithEvents aq_AGENT_PROPERTY As System.Data.OleDb.OleDbCommand

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashScreen))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lnkTowAdminCom = New System.Windows.Forms.LinkLabel()
        Me.lnkSupport = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_VERSIONS = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.aq_AGENT_PROPERTY = New System.Data.OleDb.OleDbCommand()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtStatus)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(8, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(576, 144)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "The Tow Administrator is Loading, One Moment Please..."
        '
        'txtStatus
        '
        Me.txtStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(16, 24)
        Me.txtStatus.Multiline = True
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(544, 88)
        Me.txtStatus.TabIndex = 1
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Blue
        Me.ProgressBar1.Location = New System.Drawing.Point(16, 112)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(544, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(160, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 152)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TALVETIA Tow Administrator"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 48)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Built using cutting edge programming software, and utilizing Microsoft's .Net Framework, the Tow Administrator is one of the most advanced software applications available."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 64)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.lnkTowAdminCom)
        Me.GroupBox3.Controls.Add(Me.lnkSupport)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(8, 304)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(576, 88)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Online Support"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(552, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "MELROTIA is a Registered Trademark of the TALVETIA Corporation."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(552, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Microsoft and .Net Framework are Trademarks and Registered Trademarks of the Microsoft Corporation."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lnkTowAdminCom
        '
        Me.lnkTowAdminCom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkTowAdminCom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkTowAdminCom.LinkColor = System.Drawing.Color.Navy
        Me.lnkTowAdminCom.Location = New System.Drawing.Point(370, 24)
        Me.lnkTowAdminCom.Name = "lnkTowAdminCom"
        Me.lnkTowAdminCom.Size = New System.Drawing.Size(136, 23)
        Me.lnkTowAdminCom.TabIndex = 4
        Me.lnkTowAdminCom.TabStop = True
        Me.lnkTowAdminCom.Text = "www.vendor-site.example"
        '
        'lnkSupport
        '
        Me.lnkSupport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkSupport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSupport.LinkColor = System.Drawing.Color.Navy
        Me.lnkSupport.Location = New System.Drawing.Point(126, 24)
        Me.lnkSupport.Name = "lnkSupport"
        Me.lnkSupport.Size = New System.Drawing.Size(160, 23)
        Me.lnkSupport.TabIndex = 2
        Me.lnkSupport.TabStop = True
        Me.lnkSupport.Text = "support@vendor-site.example"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(306, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Internet:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(70, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "E-mail:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(144, 152)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DA_tbl_VERSIONS
        '
        Me.DA_tbl_VERSIONS.DeleteCommand = Me.OleDbDeleteCommand1
        Me.DA_tbl_VERSIONS.InsertCommand = Me.OleDbInsertCommand1
        Me.DA_tbl_VERSIONS.SelectCommand = Me.OleDbSelectCommand1
        Me.DA_tbl_VERSIONS.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tbl_VERSIONS", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("VERSION_BUILD", "VERSION_BUILD"), New System.Data.Common.DataColumnMapping("VERSION_DB", "VERSION_DB"), New System.Data.Common.DataColumnMapping("VERSION_ID", "VERSION_ID"), New System.Data.Common.DataColumnMapping("VERSION_MAJOR", "VERSION_MAJOR")})})
        Me.DA_tbl_VERSIONS.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tbl_VERSIONS WHERE (VERSION_ID = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_VERSION_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VERSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tbl_VERSIONS(VERSION_BUILD, VERSION_DB, VERSION_MAJOR) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("VERSION_BUILD", System.Data.OleDb.OleDbType.Integer, 0, "VERSION_BUILD"), New System.Data.OleDb.OleDbParameter("VERSION_DB", System.Data.OleDb.OleDbType.Integer, 0, "VERSION_DB"), New System.Data.OleDb.OleDbParameter("VERSION_MAJOR", System.Data.OleDb.OleDbType.Integer, 0, "VERSION_MAJOR")})
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT VERSION_BUILD, VERSION_DB, VERSION_ID, VERSION_MAJOR FROM tbl_VERSIONS"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = ?, VERSION_DB = ?, VERSION_MAJOR = ? WHERE (VERSION_ID = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("VERSION_BUILD", System.Data.OleDb.OleDbType.Integer, 0, "VERSION_BUILD"), New System.Data.OleDb.OleDbParameter("VERSION_DB", System.Data.OleDb.OleDbType.Integer, 0, "VERSION_DB"), New System.Data.OleDb.OleDbParameter("VERSION_MAJOR", System.Data.OleDb.OleDbType.Integer, 0, "VERSION_MAJOR"), New System.Data.OleDb.OleDbParameter("Original_VERSION_ID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "VERSION_ID", System.Data.DataRowVersion.Original, Nothing)})
        '
        'aq_AGENT_PROPERTY
        '
        Me.aq_AGENT_PROPERTY.CommandText = "[aq_AGENT_PROPERTY]"
        Me.aq_AGENT_PROPERTY.CommandType = System.Data.CommandType.StoredProcedure
        Me.aq_AGENT_PROPERTY.Connection = Me.OleDbConnection1
        '
        'SplashScreen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 397)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Loading TALVETIA Tow Administrator"
        Me.TopMost = True
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Startup takes one of two paths, chosen by the global TAClosing. One path runs the update and
    ''' then closes. The other logs system details, makes a local copy of the database and starts
    ''' Timer1.
    ''' </summary>
    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'called on Form Load
        OleDbConnection1.ConnectionString = SetConnectionString("MDE", "USELOCAL", "USELOCAL", False)
        ' When TAClosing is set, the form runs the pending database updates and closes itself
        ' instead of starting the timer.
        If TAClosing = True Then 'exit if coninuing from shutdown
            'do this only before logging in
            InitUpdateInProgress = True 'for Gui App
            'remember globals
            Dim CVH1 As Integer = V1A
            Dim CVH2 As Integer = V2A
            Dim CVH3 As Integer = V3A
            'do DB Start Admin qUpdate if needed
            V1A = 1
            V2A = 1
            V3A = 1

            Dim CVL1 As Integer = V1
            Dim CVL2 As Integer = V2
            Dim CVL3 As Integer = V3
            'do DB Start Update if needed
            V1 = 1
            V2 = 1
            V3 = 1

            ' The bar's range is 200 only while the update runs, and goes back to 100 before the
            ' form closes.
            ProgressBar1.Maximum = 200
            ' V1A to V3 stay at 1 only for this call; their saved values are put back right after
            ' it, so later code sees them unchanged.
            ExecuteDBUpdate()
            ProgressBar1.Maximum = 100

            'restore globals
            V1A = CVH1
            V2A = CVH2
            V3A = CVH3

            V1 = CVL1
            V2 = CVL2
            V3 = CVL3
            ' Close is called inside Load, so on this path the form closes as soon as the update
            ' and restore finish, and Timer1 is never started.
            Me.Close()
        Else
            InitUpdateInProgress = False 'for Gui App

            ' Both values are kept in globals and also written to the status log, one line each.
            LocalProcSpeed = CheckReg_ProcSpeed()
            LocalMemory = CheckWMI_PhysMemory()
            AppendSB("Processor Speed: " & LocalProcSpeed.ToString)
            AppendSB("Physical Memory: " & LocalMemory.ToString)
            Try
                ' An existing copy is never refreshed; the check also keeps File.Copy from failing
                ' on a file that already exists.
                If System.IO.File.Exists("C:/XTemp/TowAdmin.mde") Then
                    'do nothing
                Else
                    If Not System.IO.Directory.Exists("C:/XTemp/") Then
                        System.IO.Directory.CreateDirectory("C:/XTemp/")
                    End If
                    ' The source path comes from the current directory at this moment, so a
                    ' different working directory or a missing file makes Copy throw into the
                    ' Catch below.
                    System.IO.File.Copy(CurDir() & "\TowAdmin.mde", "C:/XTemp/TowAdmin.mde")
                End If
            Catch ex As Exception
                ' A failed copy is only logged; startup goes on and the timer still starts.
                AppendSB(Me.Name.ToString & ": Set C:\XTemp\")
                ' A failure logs three lines (where it happened, the message and the stack trace)
                ' before LogGSB is called.
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
            ' Minimum, Maximum and Value are set together so Value stays within the range.
            ProgressBar1.Minimum = 1
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = 1
            ' At 500 ms, Timer1 ticks about twice a second.
            Timer1.Interval = 500
            Timer1.Start()
        End If

    End Sub

    ''' <summary>
    ''' The whole of GlobalSB is copied into txtStatus and scrolled to its end; an empty buffer
    ''' leaves the box as it was. For example, 120 characters of text give Select(119, 1), which
    ''' selects the last character.
    ''' </summary>
    Private Sub LocalLogGSB()
        If GlobalSB.Length > 0 Then
            txtStatus.Text = GlobalSB.ToString
            ' The Length check above keeps this start index from being -1; selecting the last
            ' character lets ScrollToCaret show the end.
            txtStatus.Select(txtStatus.TextLength - 1, 1)
            txtStatus.ScrollToCaret()
        End If

    End Sub

End Class
