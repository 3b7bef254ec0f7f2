' Maps the two characters passed as POS5 and POS6 to a model name, returned through ByRef
' parameters, with ModelIsOk reporting whether the pair was recognised, while the body output
' always comes back empty with BodyIsOK False. Option Compare Text makes the Select Case matching
' case-insensitive, so "k2" and "K2" both give "2500".
Option Compare Text

Partial Module TowAdminGlobal_Alt

	Private Sub GetGMC_Primary(ByVal WMI As String,
							   ByVal POS4 As Char, ByVal POS5 As Char, ByVal POS6 As Char, ByVal POS7 As Char, ByVal POS8 As Char,
							   ByRef MyMake As String, ByRef MyModel As String, ByRef MyBody As String,
							   ByRef MyYear As String, ByRef ModelIsOk As Boolean, ByRef BodyIsOK As Boolean)

		ModelIsOk = True
		BodyIsOK = True
		' The characters are joined into a two-character key, and several keys share one model,
		' for example C1, C6, K1 and K6 all give "1500".
		Select Case (POS5 & POS6).ToString
			Case "C1"
				MyModel = "1500"
			Case "C2"
				MyModel = "2500"
			Case "C3"
				MyModel = "3500"
			Case "C5"
				MyModel = "3 TON"
			Case "C6"
				MyModel = "1500"
			Case "C7"
				MyModel = "2500"
			Case "C8"
				MyModel = "3500"
			Case "K1"
				MyModel = "1500"
			Case "K2"
				MyModel = "2500"
			Case "K3"
				MyModel = "3500"
			Case "K5"
				MyModel = "3 TON"
			Case "K6"
				MyModel = "1500"
			Case "K7"
				MyModel = "2500"
			Case "K8"
				MyModel = "3500"
			Case "G1"
				MyModel = "SAVANA 1500"
			Case "G2"
				MyModel = "SAVANA 2500"
			Case "G3"
				MyModel = "SAVANA 3500"
			Case "G6"
				MyModel = "SAVANA 1500"
			Case "G7"
				MyModel = "SAVANA 2500"
			Case "G8"
				MyModel = "SAVANA 3500"
			Case "H1"
				MyModel = "SAVANA 1500"
			Case "H2"
				MyModel = "SAVANA 2500"
			Case "H6"
				MyModel = "SAVANA 1500"
			Case "H7"
				MyModel = "SAVANA 2500"
			Case "M1"
				MyModel = "SAFARI"
			Case "M6"
				MyModel = "SAFARI"
			Case "N1"
				MyModel = "H3"
			Case "N2"
				MyModel = "H2"
			Case "L1"
				MyModel = "SAFARI"
			Case "L6"
				MyModel = "SAFARI"
			Case "S1"
				MyModel = "ENVOY / SONOMA / JIMMY"
			Case "S6"
				MyModel = "ENVOY / SONOMA / JIMMY"
			Case "T1"
				MyModel = "ENVOY / SONOMA / JIMMY"
			Case "T6"
				MyModel = "ENVOY / SONOMA / JIMMY"
			' Any pair not listed above lands here and yields "UNKNOWN" with ModelIsOk False.
			Case Else
				ModelIsOk = False
				MyModel = "UNKNOWN"
		End Select
		' This runs after every branch, so the True set at the start is always overridden and no
		' body is reported for any model.
		BodyIsOK = False
		MyBody = ""

	End Sub


End Module
