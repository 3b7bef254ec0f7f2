' Fills lvwStatusCodes with eight legend rows when the form loads, one per dispatch status from
' UNASSIGNED through COMPLETE. Each row holds its zero-based index as text, a status name with a
' coloured background, and a plain definition. Each new row is reached as Items(llngCounter),
' which finds that row only if the list starts empty. UseItemStyleForSubItems is set to False on
' every row so the sub-item colours and fonts take effect. Some statuses share a colour:
' DISPATCHED and RESPONDING use Goldenrod, and LOADING, LOADED and OFFLOADING use LimeGreen. The
' closing font loop is hard-coded to eight rows, so adding a status means raising that count too.
Public Partial Class DSPLegend

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub DSPLegend_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim lcolUnassign, lcolNotDispatch, lcolInProgress, lcolResponding, lcolLoading, lcolLoaded, lcolOffloading As System.Drawing.Color, lfntStatus, lfntDefinition As System.Drawing.Font
		Dim llngCounter, llngNumofCodes As Integer

		lcolUnassign = New System.Drawing.Color
		lcolNotDispatch = New System.Drawing.Color
		lcolInProgress = New System.Drawing.Color
		lcolResponding = New System.Drawing.Color
		lcolLoading = New System.Drawing.Color
		lcolLoaded = New System.Drawing.Color
		lcolOffloading = New System.Drawing.Color

		lcolUnassign = System.Drawing.Color.OrangeRed
		lcolNotDispatch = System.Drawing.Color.Violet
		lcolInProgress = System.Drawing.Color.Goldenrod
		lcolResponding = System.Drawing.Color.Goldenrod
		lcolLoading = System.Drawing.Color.LimeGreen
		lcolLoaded = System.Drawing.Color.LimeGreen
		lcolOffloading = System.Drawing.Color.LimeGreen

		lfntStatus = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lfntDefinition = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

		llngCounter = 0

		lvwStatusCodes.Items.Add(llngCounter.ToString()).UseItemStyleForSubItems = False
		lvwStatusCodes.Items(llngCounter).SubItems.Add("UNASSIGNED").BackColor = lcolUnassign
		lvwStatusCodes.Items(llngCounter).SubItems.Add("This call has not yet been assigned to a truck.")

		llngCounter = llngCounter + 1
		lvwStatusCodes.Items.Add(llngCounter.ToString()).UseItemStyleForSubItems = False
		lvwStatusCodes.Items(llngCounter).SubItems.Add("NOT DISPATCHED").BackColor = lcolNotDispatch
		lvwStatusCodes.Items(llngCounter).SubItems.Add("This call has been assigned to a truck, but the driver has not been notified.")

		llngCounter = llngCounter + 1
		lvwStatusCodes.Items.Add(llngCounter.ToString()).UseItemStyleForSubItems = False
		lvwStatusCodes.Items(llngCounter).SubItems.Add("DISPATCHED").BackColor = lcolInProgress
		lvwStatusCodes.Items(llngCounter).SubItems.Add("This call has been assigned and the driver has been notified.")

		llngCounter = llngCounter + 1
		lvwStatusCodes.Items.Add(llngCounter.ToString()).UseItemStyleForSubItems = False
		lvwStatusCodes.Items(llngCounter).SubItems.Add("RESPONDING").BackColor = lcolResponding
		lvwStatusCodes.Items(llngCounter).SubItems.Add("The driver has reported they are responding/heading to the pickup location.")

		llngCounter = llngCounter + 1
		lvwStatusCodes.Items.Add(llngCounter.ToString()).UseItemStyleForSubItems = False
		lvwStatusCodes.Items(llngCounter).SubItems.Add("LOADING").BackColor = lcolLoading
		lvwStatusCodes.Items(llngCounter).SubItems.Add("The truck has arrived and is loading.")

		llngCounter = llngCounter + 1
		lvwStatusCodes.Items.Add(llngCounter.ToString()).UseItemStyleForSubItems = False
		lvwStatusCodes.Items(llngCounter).SubItems.Add("LOADED").BackColor = lcolLoaded
		lvwStatusCodes.Items(llngCounter).SubItems.Add("The truck is loaded and enroute to the destination.")

		llngCounter = llngCounter + 1
		lvwStatusCodes.Items.Add(llngCounter.ToString()).UseItemStyleForSubItems = False
		lvwStatusCodes.Items(llngCounter).SubItems.Add("OFFLOADING").BackColor = lcolOffloading
		lvwStatusCodes.Items(llngCounter).SubItems.Add("The truck has arrived at the drop location and is offloading.")

		llngCounter = llngCounter + 1
		lvwStatusCodes.Items.Add(llngCounter.ToString()).UseItemStyleForSubItems = False
		lvwStatusCodes.Items(llngCounter).SubItems.Add("COMPLETE").BackColor = System.Drawing.Color.CornflowerBlue
		lvwStatusCodes.Items(llngCounter).SubItems.Add("The vehicle has been successfully delivered to the destination location.")

		llngNumofCodes = 8
		For llngCounter = 0 To llngNumofCodes - 1
			lvwStatusCodes.Items(llngCounter).SubItems(1).Font = lfntStatus
			lvwStatusCodes.Items(llngCounter).SubItems(2).Font = lfntDefinition
		Next
	End Sub
End Class
