Imports System.Text
Imports System.Xml


''' <summary>
''' Error builder for SOAP exceptions from web services.
''' </summary>
Public Class ClassSoapErrorBuilder

    ''' <summary>
    ''' Local variables for storing error information
    ''' </summary>
    Private mErrorNum As String
    Private mErrorMessage As String
    Private mErrorSource As String

    ''' <summary>
    ''' Get the error number
    ''' </summary>
    Public ReadOnly Property ErrorNum() As Integer
        Get
            Dim outVal As Integer

            ' Attempt to convert to an integer
            If Integer.TryParse(mErrorNum, outVal) Then
                Return outVal
            Else
                ' Also returned before buildError sets a number, since TryParse fails on Nothing.
                ' Example: "42" gives 42, "E42" gives -1000.
                Return -1000
            End If

        End Get

    End Property

    ''' <summary>
    ''' Get the error message
    ''' </summary>
    Public ReadOnly Property ErrorMessage() As String
        Get
            ' Get the error message
            Return mErrorMessage
        End Get

    End Property

    ''' <summary>
    ''' Get the source of the error
    ''' </summary>
    Public ReadOnly Property ErrorSource() As String
        Get
            ' Get the source of the error
            Return Me.mErrorSource
        End Get

    End Property
    ''' <summary>
    ''' Default constructor 
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Build an error string and return to the calling program
    ''' </summary>
    ''' <param name="inXml">An Xml string with an error</param>
    ''' <param name="parError">A string that contains the error number</param>
    ''' <returns></returns>
    Public Function buildError(ByVal inXml As String, ByRef parError As String) As String

        Dim errorString As New StringBuilder
        Dim resDoc As New XmlDocument
        ' With no resolver, external DTDs and entities named in the reply are not fetched.
        resDoc.XmlResolver = Nothing
        ' Malformed XML throws XmlException here; it is not caught in this method.
        resDoc.LoadXml(inXml)
        ' Set up the namespace manager for the Xml document
        Dim nsman As New XmlNamespaceManager(resDoc.NameTable)
        ' Error must be a direct child of the root, with ErrorNumber, ErrorMessage and ErrorSource
        ' under it, all in this namespace URI; the prefix is only local. A missing child makes
        ' InnerText throw.
        nsman.AddNamespace("errorNS", "http://mvrservices.org/OrderService")
        ' Make a node for the Error element in the Xml
        Dim errorNode As XmlNode = resDoc.DocumentElement.SelectSingleNode("errorNS:Error", nsman)

        ' Make sure the XML node is not nothing
        If Not (errorNode Is Nothing) Then

            ' Get some properties for this exception
            mErrorNum = errorNode.SelectSingleNode("errorNS:ErrorNumber", nsman).InnerText
            mErrorMessage = errorNode.SelectSingleNode("errorNS:ErrorMessage", nsman).InnerText
            mErrorSource = errorNode.SelectSingleNode("errorNS:ErrorSource", nsman).InnerText
            ' Create the error string to send back
            errorString.Append("You have encountered an Error!" & (ControlChars.Lf & ControlChars.Lf))
            errorString.Append("Error Number is: " & mErrorNum & "." & ControlChars.Lf)
            errorString.Append("Error Message is: " & mErrorMessage & "." & ControlChars.Lf)

        Else

            ' If the XML did not contain the error element build a default error
            errorString.Append("iBridge has encountered an Unknown Error!" & (ControlChars.Lf & ControlChars.Lf))
            ' mErrorNum and mErrorSource are reset on this path so no earlier values remain.
            Me.mErrorNum = "-1000"
            Me.mErrorSource = String.Empty
            errorString.Append("Error Number is: -1000." & ControlChars.Lf)
            Me.mErrorMessage = "iBridge has encountered an Unknown Error!"

        End If

        ' Assign error number
        parError = Me.mErrorNum

        ' Return the error message to the calling program
        Return errorString.ToString()

    End Function
End Class
