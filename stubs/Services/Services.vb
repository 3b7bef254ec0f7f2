' Stand-in for the vendor's REST web service at restUriAddress (AzureServices in the
' TowAdminGlobal_NoObfuscate pieces) and for the CA DMV order service (the SOAP method sendOrders of
' com.ellatro.AlletixOrderService), served on loopback only.
' Usage: Services.exe [port] [data folder]. The data folder holds outbox\ (each relayed e-mail or
' text message as an .eml file), inventory\ and auction\ (one record file each). dmv.txt (vehicle and
' owner records) and forms.txt (the fields of each state form template) sit beside the program.
Module Services

    Private Port As String
    Private DataDir As String
    Private ReadOnly Json As New System.Web.Script.Serialization.JavaScriptSerializer
    Private ReadOnly Forms As New Dictionary(Of String, List(Of String))
    Private ReadOnly DmvRecords As New List(Of Dictionary(Of String, String))
    Private ReadOnly Wmi As New Dictionary(Of String, String)

    ' Model year characters, 1980 onwards (and again 30 years later).
    Private Const YearCodes As String = "ABCDEFGHJKLMNPRSTVWXY123456789"
    ' World manufacturer identifiers of the common makes: code=Make/VehicleStyle.
    Private Const WmiTable As String = "1FA=Ford/Car;1FM=Ford/MPV;1FT=Ford/Truck;1FD=Ford/Truck;2FA=Ford/Car;3FA=Ford/Car;1ZV=Ford/Car;" &
        "1LN=Lincoln/Car;2LM=Lincoln/MPV;1ME=Mercury/Car;1G1=Chevrolet/Car;2G1=Chevrolet/Car;1GC=Chevrolet/Truck;1GB=Chevrolet/Truck;" &
        "1GN=Chevrolet/MPV;3GN=Chevrolet/MPV;1GT=GMC/Truck;1GK=GMC/MPV;1G4=Buick/Car;1G6=Cadillac/Car;1GY=Cadillac/MPV;" &
        "1C3=Chrysler/Car;2C3=Chrysler/Car;1C4=Jeep/MPV;1J4=Jeep/MPV;1J8=Jeep/MPV;1C6=Ram/Truck;1D7=Dodge/Truck;2B3=Dodge/Car;" &
        "1HG=Honda/Car;2HG=Honda/Car;19X=Honda/Car;5FN=Honda/MPV;5J6=Honda/MPV;JHM=Honda/Car;JH2=Honda/Motorcycle;" &
        "4T1=Toyota/Car;2T1=Toyota/Car;5TD=Toyota/MPV;5TF=Toyota/Truck;JT=Toyota/Car;JTH=Lexus/Car;2T2=Lexus/MPV;" &
        "1N4=Nissan/Car;1N6=Nissan/Truck;5N1=Nissan/MPV;JN=Nissan/Car;JF=Subaru/Car;4S3=Subaru/Car;4S4=Subaru/MPV;" &
        "JM=Mazda/Car;1YV=Mazda/Car;JA=Mitsubishi/Car;JS=Suzuki/Car;KM=Hyundai/Car;5NP=Hyundai/Car;KN=Kia/Car;5XY=Kia/MPV;" &
        "WBA=BMW/Car;5UX=BMW/MPV;WDD=Mercedes-Benz/Car;WDB=Mercedes-Benz/Car;4JG=Mercedes-Benz/MPV;WVW=Volkswagen/Car;" &
        "3VW=Volkswagen/Car;WAU=Audi/Car;WP0=Porsche/Car;YV1=Volvo/Car;SAJ=Jaguar/Car;SAL=Land Rover/MPV;5YJ=Tesla/Car;" &
        "1HD=Harley-Davidson/Motorcycle;JYA=Yamaha/Motorcycle;JKA=Kawasaki/Motorcycle;1FU=Freightliner/Truck;" &
        "3AK=Freightliner/Truck;1XK=Kenworth/Truck;1XP=Peterbilt/Truck;1M2=Mack/Truck;1HT=International/Truck;4V4=Volvo/Truck"

    Sub Main(ByVal args As String())
        Port = If(args.Length > 0, args(0), "51972")
        DataDir = If(args.Length > 1, args(1), System.IO.Path.Combine(System.IO.Path.GetTempPath(), "towadmin-services"))
        For Each d As String In {"outbox", "inventory", "auction"}
            System.IO.Directory.CreateDirectory(System.IO.Path.Combine(DataDir, d))
        Next
        For Each w As String In WmiTable.Split(";"c)
            Wmi(w.Split("="c)(0)) = w.Split("="c)(1)
        Next
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        Dim form As String = ""
        For Each line As String In System.IO.File.ReadAllLines(System.IO.Path.Combine(here, "forms.txt"))
            If line.EndsWith(".pdf") Then
                form = line
                Forms(form) = New List(Of String)
            Else
                Forms(form).Add(line)
            End If
        Next
        Dim dmv As String() = System.IO.File.ReadAllLines(System.IO.Path.Combine(here, "dmv.txt"))
        Dim head As String() = dmv(0).Split(ControlChars.Tab)
        For Each line As String In dmv.Skip(1)
            Dim rec As New Dictionary(Of String, String)
            Dim cells As String() = line.Split(ControlChars.Tab)
            For i As Integer = 0 To head.Length - 1
                rec(head(i)) = cells(i)
            Next
            DmvRecords.Add(rec)
        Next

        Dim listener As New System.Net.HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        listener.Start()
        Console.WriteLine("Services on http://127.0.0.1:" & Port & "/, data in " & DataDir)
        Do
            Dim ctx As System.Net.HttpListenerContext = listener.GetContext()
            Try
                Answer(ctx)
            Catch ex As Exception
                Console.WriteLine(ctx.Request.Url.AbsolutePath & ": " & ex.Message)
                Try
                    Reply(ctx, 500, ex.Message)
                Catch ex2 As Exception
                End Try
            End Try
        Loop
    End Sub

    Private Sub Reply(ByVal ctx As System.Net.HttpListenerContext, ByVal status As Integer, ByVal body As Object, Optional ByVal type As String = "text/plain; charset=utf-8")
        Dim bytes As Byte() = If(TypeOf body Is Byte(), CType(body, Byte()), System.Text.Encoding.UTF8.GetBytes(CStr(body)))
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = type
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    Private Sub Answer(ByVal ctx As System.Net.HttpListenerContext)
        Dim path As String = ctx.Request.Url.AbsolutePath
        Dim body As String = New System.IO.StreamReader(ctx.Request.InputStream, System.Text.Encoding.UTF8).ReadToEnd()
        If path.EndsWith(".asmx", StringComparison.OrdinalIgnoreCase) Then
            Reply(ctx, 200, SendOrders(body), "text/xml; charset=utf-8")
            Return
        ElseIf path.StartsWith("/forms/") Then
            Dim name As String = Uri.UnescapeDataString(path.Substring(7))
            If Forms.ContainsKey(name) Then Reply(ctx, 200, FormPdf(name), "application/pdf") Else Reply(ctx, 404, "No such form")
            Return
        ElseIf path = "/portal" Then
            If ctx.Request.HttpMethod = "POST" Then PlaceBid(body)
            Reply(ctx, 200, Portal(), "text/html; charset=utf-8")
            Return
        End If

        ' The REST calls post a JSON array of {"Key":...,"Value":...} pairs.
        Dim p As New Dictionary(Of String, String)
        If body.StartsWith("[") Then
            For Each kv As Dictionary(Of String, String) In Json.Deserialize(Of List(Of Dictionary(Of String, String)))(body)
                p(kv("Key")) = If(kv("Value"), "")
            Next
        End If
        Select Case path.Substring(path.LastIndexOf("/"c) + 1)
            Case "26917d1b-4790-4bb1-8c86-ede141e50dc0" ' GetPortal
                Reply(ctx, 200, "http://127.0.0.1:" & Port & "/portal")
            Case "3f855bbf-282e-4920-a371-0d4e80ae014f" ' DecodeVin
                Reply(ctx, 200, DecodeVin(V(p, "VIN")))
            Case "43368a0e-6254-4e25-8d90-bf791de20d32" ' SendLegacySMTP
                Reply(ctx, 200, Relay(p))
            Case "8b88c328-e234-42e0-be33-673fa8665fb6" ' LegacyVehicleInventoryAdd
                Reply(ctx, 200, Keep("inventory", Guid.NewGuid.ToString, p))
            Case "174924a2-e439-4caf-8a77-de1c6e3e30a0" ' LegacyVehicleInventoryRemove
                Reply(ctx, 200, If(Drop("inventory", V(p, "RecordId")), "Removed", "No matching record found"))
            Case "98453077-25b0-4730-8350-82df63d45fcc" ' GetFormList
                Reply(ctx, 200, FormList(V(p, "Classification")))
            Case "AddVehicle_172_44"
                Dim id As String = V(p, "AuctionId")
                If Load("auction", id) Is Nothing Then id = Guid.NewGuid.ToString
                Reply(ctx, 200, Keep("auction", id, p))
            Case "UpdateAuctionIdLegacy"
                Dim rec As Dictionary(Of String, String) = Load("auction", V(p, "VehicleId"))
                If rec IsNot Nothing Then
                    For Each k As String In p.Keys.Where(Function(x) x.StartsWith("AuctionDate_"))
                        rec(k) = p(k)
                    Next
                    Keep("auction", V(p, "VehicleId"), rec)
                End If
                Reply(ctx, 200, If(rec IsNot Nothing, "true", "false"))
            Case "RemoveVehicleLegacy"
                Reply(ctx, 200, If(Drop("auction", V(p, "AuctionId")), "true", "false"))
            Case "GetVehicleBidderLegacy"
                Reply(ctx, 200, Bidder(V(p, "Id")), "application/json")
            Case "78105fb9-14e4-4148-98ed-ec6bc516b110", "06fa7683-26d7-47b2-b222-92f825d98317", "4638f845-415a-4e98-b9af-2efefc8d3ec6"
                ' PostRegisterTA, GetCurrentXCode, GetCompanyFromXCode: the licence server always refuses.
                Reply(ctx, 403, "Refused")
            Case Else
                Reply(ctx, 404, "Not found")
        End Select
    End Sub

    Private Function V(ByVal p As Dictionary(Of String, String), ByVal key As String) As String
        Return If(p.ContainsKey(key), p(key), "")
    End Function

#Region "Records"

    Private Function RecordPath(ByVal kind As String, ByVal id As String) As String
        Dim g As Guid
        If Not Guid.TryParse(id, g) Then Return Nothing
        Return System.IO.Path.Combine(DataDir, kind, g.ToString & ".json")
    End Function

    Private Function Keep(ByVal kind As String, ByVal id As String, ByVal rec As Dictionary(Of String, String)) As String
        rec("Id") = id
        System.IO.File.WriteAllText(RecordPath(kind, id), Json.Serialize(rec))
        Return id
    End Function

    Private Function Load(ByVal kind As String, ByVal id As String) As Dictionary(Of String, String)
        Dim f As String = RecordPath(kind, id)
        If f Is Nothing OrElse Not System.IO.File.Exists(f) Then Return Nothing
        Return Json.Deserialize(Of Dictionary(Of String, String))(System.IO.File.ReadAllText(f))
    End Function

    Private Function Drop(ByVal kind As String, ByVal id As String) As Boolean
        If Load(kind, id) Is Nothing Then Return False
        System.IO.File.Delete(RecordPath(kind, id))
        Return True
    End Function

    Private Function Records(ByVal kind As String) As IEnumerable(Of Dictionary(Of String, String))
        Return System.IO.Directory.GetFiles(System.IO.Path.Combine(DataDir, kind), "*.json").Select(Function(f) Json.Deserialize(Of Dictionary(Of String, String))(System.IO.File.ReadAllText(f)))
    End Function

    ' The winning bid of an auction vehicle, in the shape of AzureServices.ViewmodelAuctionBidFull;
    ' "{}" (an empty Id) when the vehicle has no bid.
    Private Function Bidder(ByVal id As String) As String
        Dim rec As Dictionary(Of String, String) = Load("auction", id)
        If rec Is Nothing OrElse V(rec, "BidId") = "" Then Return "{}"
        Dim bid As New Dictionary(Of String, Object) From {{"Id", rec("BidId")}, {"AuctionId", id}, {"VehicleId", id}, {"BidderId", rec("BidderId")},
            {"BidAmount", Decimal.Parse(rec("BidAmount"), Globalization.CultureInfo.InvariantCulture)}}
        For Each k As String In rec.Keys.Where(Function(x) x.StartsWith("Bidder") AndAlso x <> "BidderId")
            bid(k) = rec(k)
        Next
        Return Json.Serialize(bid)
    End Function

    ' The portal page: the inventory and auction records, with a bid form for each auction vehicle.
    Private ReadOnly BidFields As String() = {"BidderName", "BidderLine1", "BidderLine2", "BidderCity", "BidderState", "BidderPostalCode", "BidderDLNumber", "BidderDLState", "BidAmount"}

    Private Function Portal() As String
        Dim h As New System.Text.StringBuilder("<html><body><h2>Inventory</h2><table border=1>")
        For Each r In Records("inventory")
            h.Append("<tr><td>" & String.Join("</td><td>", {"VehicleYear", "VehicleMake", "VehicleModel", "VehicleVin", "VehicleLicenseNumber", "ImpoundDateTime", "ImpoundLocationCity", "ImpoundCharges"}.Select(Function(k) Net.WebUtility.HtmlEncode(V(r, k)))) & "</td></tr>")
        Next
        h.Append("</table><h2>Auction</h2>")
        For Each r In Records("auction")
            h.Append("<form method=post><p>" & Net.WebUtility.HtmlEncode(String.Join(" ", {"Year", "Make", "Model", "Vin", "PlateNumber"}.Select(Function(k) V(r, k)))) &
                     ", auction " & V(r, "AuctionDate_Month") & "/" & V(r, "AuctionDate_Day") & "/" & V(r, "AuctionDate_Year") & "<input type=hidden name=Id value=" & r("Id") & ">")
            For Each k As String In BidFields
                h.Append(" " & k & " <input name=" & k & " value=""" & Net.WebUtility.HtmlEncode(V(r, k)) & """>")
            Next
            h.Append(" <input type=submit value=Bid></p></form>")
        Next
        Return h.Append("</body></html>").ToString
    End Function

    Private Sub PlaceBid(ByVal form As String)
        Dim f As New Dictionary(Of String, String)
        For Each pair As String In form.Split("&"c)
            Dim kv As String() = pair.Split("="c)
            If kv.Length = 2 Then f(kv(0)) = Uri.UnescapeDataString(kv(1).Replace("+", " "))
        Next
        Dim rec As Dictionary(Of String, String) = Load("auction", V(f, "Id"))
        Dim amount As Decimal
        If rec Is Nothing OrElse Not Decimal.TryParse(V(f, "BidAmount"), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, amount) Then Return
        For Each k As String In BidFields
            rec(k) = V(f, k)
        Next
        rec("BidId") = Guid.NewGuid.ToString
        rec("BidderId") = Guid.NewGuid.ToString
        Keep("auction", rec("Id"), rec)
    End Sub

#End Region

#Region "VIN, relay, forms"

    ' Decodes the VIN from its structure: the check digit (position 9, required for North American
    ' makers), the world manufacturer identifier (make and kind of vehicle) and the model year
    ' character (position 10; a letter at position 7 means 2010 onwards).
    Private Function DecodeVin(ByVal vin As String) As String
        vin = vin.Trim.ToUpper
        Dim make As String = Nothing
        If vin.Length = 17 AndAlso YearCodes.IndexOf(vin(9)) >= 0 Then
            Dim check As Char = CheckDigit(vin)
            If check <> "?"c AndAlso (check = vin(8) OrElse "12345".IndexOf(vin(0)) < 0) Then
                If Wmi.ContainsKey(vin.Substring(0, 3)) Then make = Wmi(vin.Substring(0, 3)) Else If Wmi.ContainsKey(vin.Substring(0, 2)) Then make = Wmi(vin.Substring(0, 2))
            End If
        End If
        If make Is Nothing Then Return "No matching VIN found"
        Dim year As Integer = 1980 + YearCodes.IndexOf(vin(9))
        If Char.IsLetter(vin(6)) Then year += 30
        If year > Now.Year + 1 Then year -= 30
        Return Json.Serialize(New Dictionary(Of String, String) From {{"Make", make.Split("/"c)(0)}, {"Year", year.ToString}, {"VehicleStyle", make.Split("/"c)(1)}})
    End Function

    ' "?" when the VIN holds a character that VINs do not use (I, O, Q or other).
    Private Function CheckDigit(ByVal vin As String) As Char
        Dim weights As Integer() = {8, 7, 6, 5, 4, 3, 2, 10, 0, 9, 8, 7, 6, 5, 4, 3, 2}
        Dim sum As Integer = 0
        For i As Integer = 0 To 16
            ' Transliteration: A-H = 1-8, J-N = 1-5, P = 7, R = 9, S-Z = 2-9.
            Dim value As Integer = "0123456789.ABCDEFGH..JKLMN.P.R..STUVWXYZ".IndexOf(vin(i))
            If value < 0 OrElse vin(i) = "."c Then Return "?"c
            sum += (value Mod 10) * weights(i)
        Next
        Return If(sum Mod 11 = 10, "X"c, CChar((sum Mod 11).ToString))
    End Function

    ' The e-mail and text relay: each message lands in outbox\ as an .eml file.
    Private Function Relay(ByVal p As Dictionary(Of String, String)) As String
        If V(p, "Destination").Trim = "" Then Return "Invalid destination (empty)"
        Dim file As String = System.IO.Path.Combine(DataDir, "outbox", Now.ToString("yyyyMMdd-HHmmss-") & Guid.NewGuid.ToString("N").Substring(0, 8) & ".eml")
        System.IO.File.WriteAllText(file, "From: " & V(p, "BusinessName") & vbCrLf & "To: " & V(p, "Destination") & vbCrLf & "Date: " & DateTime.UtcNow.ToString("r") & vbCrLf &
                                    "Subject: " & V(p, "Subject") & vbCrLf & vbCrLf & V(p, "Body"))
        Return "Sent"
    End Function

    ' The form templates of one state ("WA"): FileName:...,Location:...|...
    Private Function FormList(ByVal classification As String) As String
        Return String.Join("|", Forms.Keys.Where(Function(f) f.StartsWith("PDF_" & classification & "_")).Select(Function(f) "FileName:" & f & ",Location:127.0.0.1:" & Port & "/forms/" & f))
    End Function

    ' A plain fillable PDF with the fields that the program fills in this form: T text, C check box,
    ' L choice list.
    Private Function FormPdf(ByVal name As String) As Byte()
        Dim ms As New System.IO.MemoryStream
        Dim doc As New iTextSharp.text.Document(iTextSharp.text.PageSize.LETTER)
        Dim writer As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(doc, ms)
        Dim font As New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 7)
        doc.Open()
        doc.Add(New iTextSharp.text.Paragraph(name.Substring(4, name.Length - 8).Replace("_", " ")))
        Dim row As Integer = 0
        For Each field As String In Forms(name)
            Dim x As Single = 36 + (row Mod 2) * 276
            Dim y As Single = 710 - (row \ 2) * 16
            Dim fname As String = field.Substring(2)
            iTextSharp.text.pdf.ColumnText.ShowTextAligned(writer.DirectContent, iTextSharp.text.Element.ALIGN_LEFT, New iTextSharp.text.Phrase(If(fname.Length > 34, fname.Substring(0, 34), fname), font), x, y + 2, 0)
            Select Case field(0)
                Case "T"c
                    writer.AddAnnotation(New iTextSharp.text.pdf.TextField(writer, New iTextSharp.text.Rectangle(x + 140, y, x + 266, y + 12), fname).GetTextField())
                Case "C"c
                    writer.AddAnnotation(New iTextSharp.text.pdf.RadioCheckField(writer, New iTextSharp.text.Rectangle(x + 140, y, x + 152, y + 12), fname, "Yes").CheckField)
                Case "L"c
                    Dim list As New iTextSharp.text.pdf.TextField(writer, New iTextSharp.text.Rectangle(x + 140, y, x + 266, y + 12), fname)
                    list.Choices = {"Private", "Police"}
                    writer.AddAnnotation(list.GetComboField())
            End Select
            row += 1
            If row = 84 Then
                doc.NewPage()
                row = 0
            End If
        Next
        doc.Close()
        Return ms.ToArray()
    End Function

#End Region

#Region "CA DMV order service"

    Private Function Tag(ByVal node As Object, ByVal name As String) As String
        Dim found As System.Xml.XmlNodeList = node.GetElementsByTagName(name)
        Return If(found.Count > 0, found(0).InnerText.Trim, "")
    End Function

    Private Function Esc(ByVal s As String) As String
        Return System.Security.SecurityElement.Escape(s)
    End Function

    ' sendOrders: for each DL_Order, one Response per vehicle record whose plate or VIN matches (owner
    ' and vehicle), or an error Response (ErrorType 1) when none does. The result is laid out as
    ' CA_DMV reads it: DL_Results / Orders / Order / Responses / Response.
    Private Function SendOrders(ByVal envelope As String) As String
        Dim request As New System.Xml.XmlDocument
        request.LoadXml(envelope)
        Dim orders As New System.Xml.XmlDocument
        ' CA_DMV.ToXml leaves the byte order mark of its UTF-8 writer at the start of the order text.
        orders.LoadXml(Tag(request, "inOrder").TrimStart(ChrW(&HFEFF)))
        Dim user As String = Tag(request, "UserID")
        Dim today As String = Now.ToString("MMddyy")
        Dim sb As New System.Text.StringBuilder("<DL_Results><AcctID>" & Esc(Tag(request, "AcctID")) & "</AcctID><UserID>" & Esc(user) & "</UserID><Orders>")
        For Each order As System.Xml.XmlElement In orders.GetElementsByTagName("DL_Order")
            Dim plate As String = Tag(order, "Plate").ToUpper
            Dim vin As String = Tag(order, "VIN").ToUpper
            sb.Append("<Order><Responses>")
            Dim found As Boolean = False
            For Each rec As Dictionary(Of String, String) In DmvRecords
                If (plate <> "" AndAlso rec("LicenseNumber") = plate) OrElse (vin <> "" AndAlso rec("VIN") = vin) Then
                    found = True
                    sb.Append("<Response><Valid>Y</Valid>")
                    For Each kv As KeyValuePair(Of String, String) In rec.Where(Function(x) x.Value <> "")
                        sb.Append("<" & kv.Key & ">" & Esc(kv.Value) & "</" & kv.Key & ">")
                    Next
                    sb.Append("<SearchedOn>" & today & "</SearchedOn><UserInfo>" & Esc(user) & "</UserInfo></Response>")
                End If
            Next
            If Not found Then sb.Append("<Response><ErrorType>1</ErrorType><ErrorCode>NR</ErrorCode><ErrorMessage>No record found</ErrorMessage><CompletedOn>" & today & "</CompletedOn><UserInfo>" & Esc(user) & "</UserInfo></Response>")
            sb.Append("</Responses></Order>")
        Next
        sb.Append("</Orders></DL_Results>")
        Return "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
               "<sendOrdersResponse xmlns=""http://alletixservices.org/""><sendOrdersResult>" & Esc(sb.ToString) & "</sendOrdersResult></sendOrdersResponse></soap:Body></soap:Envelope>"
    End Function

#End Region

End Module
