' Stand-in for the tax agency's web services, for runs and tests on this machine only; it listens on
' 127.0.0.1 alone, on the port that its command line gives: mono Servicios.exe PORT
' - WSAA (/ws/services/LoginCms), a sign-in service, so a plain stand-in: loginCms checks the signed
'   loginTicketRequest and hands out an access ticket of 12 hours for the CUIT of the signer's certificate.
' - WSFEv1 (/wsfev1/service.asmx), a small working replacement: FECompConsultar and FECompUltimoAutorizado
'   answer from the vouchers of comprobantes.xml, for the CUIT of a valid ticket.
Imports System.Net
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Pkcs
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml

Module Servicios

    ReadOnly FE As XNamespace = "http://ar.gov.afip.dif.FEV1/"
    ReadOnly Comprobantes As XElement = XElement.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "comprobantes.xml"))

    Sub Main(ByVal args() As String)
        Dim oyente As New HttpListener
        oyente.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        oyente.Start()
        Do
            Dim contexto As HttpListenerContext = oyente.GetContext()
            Dim cuerpo As XElement
            Try
                Dim operacion As XElement = XElement.Load(contexto.Request.InputStream).Descendants("{http://schemas.xmlsoap.org/soap/envelope/}Body").Elements.First
                Select Case contexto.Request.Url.AbsolutePath
                    Case "/ws/services/LoginCms" : cuerpo = LoginCms(operacion)
                    Case "/wsfev1/service.asmx" : cuerpo = Wsfev1(operacion)
                    Case Else : Throw New ArgumentException("No existe el servicio " & contexto.Request.Url.AbsolutePath)
                End Select
            Catch ex As Exception
                contexto.Response.StatusCode = 500
                cuerpo = <soap:Fault xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/"><faultcode>soap:Client</faultcode><faultstring><%= ex.Message %></faultstring></soap:Fault>
            End Try
            Dim sobre As XElement = <soap:Envelope xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/"><soap:Body><%= cuerpo %></soap:Body></soap:Envelope>
            Dim datos As Byte() = Encoding.UTF8.GetBytes(sobre.ToString(SaveOptions.DisableFormatting))
            contexto.Response.ContentType = "text/xml; charset=utf-8"
            contexto.Response.OutputStream.Write(datos, 0, datos.Length)
            contexto.Response.Close()
        Loop
    End Sub

    ' loginCms(in0): in0 is the Base64 CMS SignedData of a loginTicketRequest.
    Function LoginCms(ByVal operacion As XElement) As XElement
        Dim cms As New SignedCms
        cms.Decode(Convert.FromBase64String(operacion.Elements.First.Value))
        ' CheckSignature(True) checks only the signature and skips building the signer's
        ' certificate chain, so this stub accepts any certificate, self-signed or not. The real
        ' WSAA only accepts certificates issued by its own authority.
        cms.CheckSignature(True)
        Dim pedido As XElement = XElement.Parse(Encoding.UTF8.GetString(cms.ContentInfo.Content))
        Dim cuit As String = Regex.Match(cms.SignerInfos(0).Certificate.Subject, "SERIALNUMBER=CUIT (\d{11})").Groups(1).Value
        Dim vence As DateTimeOffset = DateTimeOffset.Now.AddHours(12)
        Dim sso As XElement = <sso version="2.0"><id exp_time=<%= vence %>/><operation type="login" value="granted"><login service=<%= pedido.<service>.Value %>><relations><relation key=<%= cuit %> reltype="4"/></relations></login></operation></sso>
        Dim token As String = Convert.ToBase64String(Encoding.UTF8.GetBytes(sso.ToString))
        ' In this stub the sign is just a SHA-256 hash of the token, and TicketValido never reads
        ' it. The real WSAA signs the token with its own key, and WSFEv1 checks that signature.
        Dim firma As String = Convert.ToBase64String(SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(token)))
        Dim ticket As XElement = <loginTicketResponse version="1.0"><header><uniqueId><%= pedido...<uniqueId>.Value %></uniqueId><generationTime><%= DateTimeOffset.Now %></generationTime><expirationTime><%= vence %></expirationTime></header><credentials><token><%= token %></token><sign><%= firma %></sign></credentials></loginTicketResponse>
        Return <loginCmsResponse xmlns="http://wsaa.view.sua.dvadac.desein.afip.gov"><loginCmsReturn><%= ticket.ToString %></loginCmsReturn></loginCmsResponse>
    End Function

    Function Wsfev1(ByVal operacion As XElement) As XElement
        Dim nombre As String = operacion.Name.LocalName
        Dim auth As XElement = operacion.Element(FE + "Auth")
        Dim cuit As String = auth.Element(FE + "Cuit").Value
        Dim resultado As New List(Of XElement)
        If Not TicketValido(auth.Element(FE + "Token").Value, cuit) Then
            resultado.Add(Errores(600, "ValidacionDeToken: No validaron las credenciales del token o la firma."))
        Else
            ' FECompConsultar carries PtoVta, CbteTipo and CbteNro in FeCompConsReq, FECompUltimoAutorizado in itself.
            Dim datos As XElement = If(operacion.Element(FE + "FeCompConsReq"), operacion)
            Dim delPunto = Comprobantes.Elements.Where(Function(c) c.@Cuit = cuit AndAlso
                CInt(c.@PtoVta) = CInt(datos.Element(FE + "PtoVta").Value) AndAlso CInt(c.@CbteTipo) = CInt(datos.Element(FE + "CbteTipo").Value))
            Select Case nombre
                Case "FECompUltimoAutorizado"
                    resultado.Add(New XElement(FE + "CbteNro", delPunto.Select(Function(c) CLng(c.@CbteNro)).DefaultIfEmpty(0).Max))
                Case "FECompConsultar"
                    Dim comprobante As XElement = delPunto.FirstOrDefault(Function(c) CLng(c.@CbteNro) = CLng(datos.Element(FE + "CbteNro").Value))
                    If comprobante Is Nothing Then
                        resultado.Add(Errores(602, "No existen datos en nuestros registros para los parametros ingresados."))
                    Else
                        resultado.Add(New XElement(FE + "ResultGet", comprobante.Elements))
                    End If
                Case Else
                    Throw New ArgumentException("No existe el método " & nombre)
            End Select
        End If
        Return New XElement(FE + (nombre & "Response"), New XElement(FE + (nombre & "Result"), resultado))
    End Function

    ' The token is Base64 of the sso XML that LoginCms made: valid while not expired and for that CUIT.
    Function TicketValido(ByVal token As String, ByVal cuit As String) As Boolean
        Try
            Dim sso As XElement = XElement.Parse(Encoding.UTF8.GetString(Convert.FromBase64String(token)))
            Return XmlConvert.ToDateTimeOffset(sso.<id>.@exp_time) > DateTimeOffset.Now AndAlso sso...<relation>.@key = cuit
        Catch
            Return False
        End Try
    End Function

    Function Errores(ByVal codigo As Integer, ByVal mensaje As String) As XElement
        Return New XElement(FE + "Errors", New XElement(FE + "Err", New XElement(FE + "Code", codigo), New XElement(FE + "Msg", mensaje)))
    End Function

End Module
