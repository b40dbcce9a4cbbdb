'------------------------------------------------------------------------------
' Web reference wsfev1: client of the WSFEv1 web service (SOAP 1.1, document/literal,
' wrapped) in the shape of a generated proxy, with the methods and members that the
' program uses.
'------------------------------------------------------------------------------

Namespace wsfev1

    <System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The attribute sets the SOAPAction header and, because the style is Wrapped, puts the
        ''' arguments inside one request element named after the operation in the FEV1 namespace.
        ''' Each argument becomes a child element named after its parameter, in the order of the
        ''' object array passed to Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FECompUltimoAutorizado", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FECompUltimoAutorizado(ByVal Auth As FEAuthRequest, ByVal PtoVta As Integer, ByVal CbteTipo As Integer) As FERecuperaLastCbteResponse
            ' Invoke posts the request synchronously to the proxy's Url and returns the
            ' deserialized return values. Element 0 is the operation's Result element. A SOAP
            ' fault reaches the caller as a SoapException, not as a value.
            Dim results() As Object = Me.Invoke("FECompUltimoAutorizado", New Object() {Auth, PtoVta, CbteTipo})
            Return CType(results(0), FERecuperaLastCbteResponse)
        End Function

        ''' <summary>
        ''' Same shape as FECompUltimoAutorizado. Here the point of sale, type and number travel
        ''' together inside the FeCompConsReq element instead of as separate parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ar.gov.afip.dif.FEV1/FECompConsultar", RequestNamespace:="http://ar.gov.afip.dif.FEV1/", ResponseNamespace:="http://ar.gov.afip.dif.FEV1/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function FECompConsultar(ByVal Auth As FEAuthRequest, ByVal FeCompConsReq As FECompConsultaReq) As FECompConsultaResponse
            Dim results() As Object = Me.Invoke("FECompConsultar", New Object() {Auth, FeCompConsReq})
            Return CType(results(0), FECompConsultaResponse)
        End Function
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Partial Public Class FEAuthRequest
        ''' <summary>
        ''' Token and Sign are copied from the credentials of an access ticket.
        ''' </summary>
        Public Token As String
        Public Sign As String
        ''' <summary>
        ''' Long because a CUIT has 11 digits: 20123456786 is far above Integer's limit of
        ''' 2,147,483,647.
        ''' </summary>
        Public Cuit As Long
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Partial Public Class FECompConsultaReq
        Public CbteTipo As Integer
        Public CbteNro As Long
        Public PtoVta As Integer
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Partial Public Class FERecuperaLastCbteResponse
        Public CbteNro As Integer
        ''' <summary>
        ''' XmlSerializer leaves an array Nothing when the response has no such element, so a
        ''' success normally gives Errors = Nothing and callers must test for Nothing before reading
        ''' it.
        ''' </summary>
        Public Errors() As Err
        Public Events() As Evt
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Partial Public Class FECompConsultaResponse
        ''' <summary>
        ''' Nothing when the response carries only Errors, for example when the requested voucher
        ''' does not exist.
        ''' </summary>
        Public ResultGet As FECompConsResponse
        Public Errors() As Err
        Public Events() As Evt
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Partial Public Class FECompConsResponse
        ''' <summary>
        ''' Dates stay as the strings the service sends, so nothing here parses or checks them.
        ''' </summary>
        Public CbteFch As String
        Public DocNro As Long
        Public ImpTotal As Double
        Public ImpTotConc As Double
        Public ImpNeto As Double
        Public ImpOpEx As Double
        Public ImpTrib As Double
        Public ImpIVA As Double
        Public Resultado As String
        Public CodAutorizacion As String
        Public FchVto As String
        ''' <summary>
        ''' Iva and Tributos are Nothing, not empty, when the voucher has no such lines.
        ''' </summary>
        Public Iva() As AlicIva
        Public Tributos() As Tributo
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Partial Public Class AlicIva
        Public Id As Integer
        Public BaseImp As Double
        Public Importe As Double
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Partial Public Class Tributo
        Public Id As Short
        Public Desc As String
        Public BaseImp As Double
        Public Alic As Double
        Public Importe As Double
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Partial Public Class Err
        ''' <summary>
        ''' Err and Evt have the same two fields: Errors lists failures of the call and Events lists
        ''' notices that come with a normal answer.
        ''' </summary>
        Public Code As Integer
        Public Msg As String
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ar.gov.afip.dif.FEV1/")> _
    Partial Public Class Evt
        Public Code As Integer
        Public Msg As String
    End Class

End Namespace
