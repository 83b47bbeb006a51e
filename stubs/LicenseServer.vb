' Stand-in for the licensing web service that LicenseDNAWebService.Service1 calls, which can't
' be reached here. It listens on the address its caller gives (a 127.0.0.1 prefix such as
' "http://127.0.0.1:8731/") and refuses every operation: each SOAP request is answered with a
' SOAP fault naming the operation and the parameter values it received.

Namespace LicenseDNAWebService

    Public Class LicenseServer
        Implements IDisposable

        Private ReadOnly m_listener As New HttpListener()

        Public Sub New(ByVal prefix As String)
            m_listener.Prefixes.Add(prefix)
            m_listener.Start()
            m_listener.BeginGetContext(AddressOf Answer, Nothing)
        End Sub

        Private Sub Answer(ByVal result As IAsyncResult)
            Dim context As HttpListenerContext
            Try
                context = m_listener.EndGetContext(result)
            Catch ex As Exception
                ' The listener was stopped.
                Return
            End Try
            m_listener.BeginGetContext(AddressOf Answer, Nothing)

            Dim soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
            Dim operation As XElement = XDocument.Load(context.Request.InputStream).Root.Element(soap + "Body").Elements().First()
            Dim values = operation.Elements().Select(Function(p) p.Name.LocalName & "=" & p.Value)
            Dim reply As New XElement(soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", soap.NamespaceName),
                New XElement(soap + "Body", New XElement(soap + "Fault",
                    New XElement("faultcode", "soap:Server"),
                    New XElement("faultstring", "Licence server refused " & operation.Name.LocalName & "(" & String.Join(", ", values) & ")"))))

            Dim bytes() As Byte = Encoding.UTF8.GetBytes(reply.ToString())
            context.Response.StatusCode = 500
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_listener.Close()
        End Sub
    End Class

End Namespace
