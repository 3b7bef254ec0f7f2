''' <summary>
''' Serializes a one-order DL_Orders for a plate, sends it through the program's generated
''' web-service proxy to the local service that StartServices runs, and parses the reply. The proxy
''' and its Authorization header are created from their type names and set through Object variables:
''' an account ID, a user ID and the service URL, all before sendOrders receives the XML text. The
''' reply must have its first Response element at a fixed depth, hold exactly one Valid element, and
''' carry the owner name and VIN of the plate on record.
''' </summary>
Public Class ServicesTests

    <Fact>
    Public Sub DmvOrderForAPlateOnRecordBringsBackItsOwnerWhereCaDmvReadsIt()
        StartServices()
        Dim order As New TowAdmin.DL_Orders.DL_OrdersDL_Order With {.Quoteback = "1001",
            .VROrder = New TowAdmin.DL_Orders.DL_OrdersDL_OrderVROrder With {.Plate = "7ABC123", .VIN = "", .PlateType = ""}}
        Dim orders As New TowAdmin.DL_Orders With {.DL_Order = {order}}
        ' Serialized as CA_DMV.ToXml does it.
        Dim mem As New IO.MemoryStream
        Dim ser As New Xml.Serialization.XmlSerializer(GetType(TowAdmin.DL_Orders))
        ser.Serialize(New Xml.XmlTextWriter(mem, Text.Encoding.UTF8), orders)
        Dim xml As String = New Text.UTF8Encoding().GetString(mem.ToArray()).Trim()

        ' The proxy is reached late-bound: this project does not reference System.Web.Services.
        Dim program As Reflection.Assembly = GetType(TowAdmin.DL_Orders).Assembly
        Dim svc As Object = Activator.CreateInstance(program.GetType("TowAdmin.com.ellatro.AlletixOrderService.AlletixOrderServices"))
        Dim auth As Object = Activator.CreateInstance(program.GetType("TowAdmin.com.ellatro.AlletixOrderService.Authorization"))
        auth.AcctID = "A1"
        auth.UserID = "U1"
        svc.Url = "http://127.0.0.1:51972/DLOrderService/AlletixOrderService.asmx"
        svc.AuthorizationValue = auth
        Dim doc As New Xml.XmlDocument
        doc.LoadXml(svc.sendOrders(xml))

        ' CA_DMV takes the Response elements from this node (SetProcessResponseOrder).
        Dim responses As Xml.XmlNode = doc.FirstChild.ChildNodes(2).FirstChild.FirstChild
        Assert.Equal("Response", responses.FirstChild.Name)
        Assert.Equal(1, doc.GetElementsByTagName("Valid").Count)
        Assert.Equal("DOE JOHN Q", doc.GetElementsByTagName("RegOwnerName")(0).InnerText)
        Assert.Equal("1FTFW1ET9DFA12345", doc.GetElementsByTagName("VIN")(0).InnerText)
    End Sub

End Class
