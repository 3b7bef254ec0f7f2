Partial Class DSPLegend
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents colDispatchStatus As System.Windows.Forms.ColumnHeader
	Friend WithEvents colBuffer As System.Windows.Forms.ColumnHeader
	Friend WithEvents colDefinition As System.Windows.Forms.ColumnHeader
	Friend WithEvents lvwStatusCodes As System.Windows.Forms.ListView

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DSPLegend))
		Me.lvwStatusCodes = New System.Windows.Forms.ListView()
		Me.colBuffer = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.colDispatchStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.colDefinition = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.SuspendLayout()
		'
		'lvwStatusCodes
		'
		Me.lvwStatusCodes.Columns.AddRange(New System.Windows.Forms.ColumnHeader(){Me.colBuffer, Me.colDispatchStatus, Me.colDefinition})
		Me.lvwStatusCodes.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lvwStatusCodes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lvwStatusCodes.FullRowSelect = True
		Me.lvwStatusCodes.GridLines = True
		Me.lvwStatusCodes.Location = New System.Drawing.Point(0, 0)
		Me.lvwStatusCodes.Name = "lvwStatusCodes"
		Me.lvwStatusCodes.Size = New System.Drawing.Size(656, 173)
		Me.lvwStatusCodes.TabIndex = 0
		Me.lvwStatusCodes.View = System.Windows.Forms.View.Details
		'
		'colBuffer
		'
		Me.colBuffer.Text = "BUFFER"
		Me.colBuffer.Width = 0
		'
		'colDispatchStatus
		'
		Me.colDispatchStatus.Text = "DISPATCH STATUS"
		Me.colDispatchStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.colDispatchStatus.Width = 175
		'
		'colDefinition
		'
		Me.colDefinition.Text = "DEFINITION"
		Me.colDefinition.Width = 470
		'
		'DSPLegend
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(656, 173)
		Me.Controls.Add(Me.lvwStatusCodes)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "DSPLegend"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Dispatch Color Code Legend"
		Me.ResumeLayout(False)

	End Sub
End Class
