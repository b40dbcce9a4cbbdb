Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

''' <summary>
''' Gets the access ticket (TA) of a company from WSAA.
''' </summary>
Module Autenticador

    ''' <summary>
    ''' Signs a loginTicketRequest for the service wsfe with the certificate of the .pfx (no password), sends it
    ''' to WSAA's loginCms and writes the ticket that it returns beside the .pfx, with .xml for .pfx.
    ''' </summary>
    Public Sub GenerarTA(ByVal archivoPfx As String)

        Dim pedido As XElement = _
            <loginTicketRequest version="1.0">
                <header>
                    <uniqueId><%= CUInt(DateTime.UtcNow.Subtract(New Date(1970, 1, 1)).TotalSeconds) %></uniqueId>
                    <generationTime><%= DateTimeOffset.Now.AddMinutes(-10) %></generationTime>
                    <expirationTime><%= DateTimeOffset.Now.AddMinutes(10) %></expirationTime>
                </header>
                <service>wsfe</service>
            </loginTicketRequest>

        Dim cms As New SignedCms(New ContentInfo(Encoding.UTF8.GetBytes(pedido.ToString)))
        cms.ComputeSignature(New CmsSigner(New X509Certificate2(archivoPfx)))

        Dim sobre As XElement = _
            <soapenv:Envelope xmlns:soapenv="http://schemas.xmlsoap.org/soap/envelope/" xmlns:wsaa="http://wsaa.view.sua.dvadac.desein.afip.gov">
                <soapenv:Body>
                    <wsaa:loginCms>
                        <wsaa:in0><%= Convert.ToBase64String(cms.Encode()) %></wsaa:in0>
                    </wsaa:loginCms>
                </soapenv:Body>
            </soapenv:Envelope>

        Using cliente As New Net.WebClient
            cliente.Encoding = Encoding.UTF8
            cliente.Headers.Add("Content-Type", "text/xml; charset=utf-8")
            cliente.Headers.Add("SOAPAction", """""")
            Dim respuesta As String = cliente.UploadString(Configuration.ConfigurationManager.AppSettings("wsaa"), sobre.ToString)
            Dim ticket As String = XDocument.Parse(respuesta).Descendants("{http://wsaa.view.sua.dvadac.desein.afip.gov}loginCmsReturn").First.Value
            IO.File.WriteAllText(IO.Path.ChangeExtension(archivoPfx, ".xml"), ticket)
        End Using

    End Sub

End Module
