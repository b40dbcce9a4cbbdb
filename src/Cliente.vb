' Queries an electronic-invoice web service through the wsfev1 proxy, either for the full data of
' one authorized voucher or for the last number authorized for a point of sale and voucher type.
' Each company is a .pfx file in C:\FE\ and has an access ticket in C:\FE\<company>.xml. CargarTA
' reads the ticket into text boxes and the shared FEAuthRequest. Before each service call the
' ticket is loaded, regenerated through Autenticador.GenerarTA if it has expired, and loaded
' again. Results go to text boxes and two grids, and the service's errors and events appear in
' message boxes.
Imports FEConsultaCAE.wsfev1
Imports System.IO
Imports System.Xml
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Web.Services.Protocols

Public Class Cliente

    ''' <summary>
    ''' Shared proxy for every service call; CargarTA sets its Url from the "wsfev1" app setting
    ''' each time it runs.
    ''' </summary>
    Dim objWSFEV1 As New Service
    ''' <summary>
    ''' Credentials passed to every service call; CargarTA fills them, and callers fill them again
    ''' after a possible reload.
    ''' </summary>
    Dim FEAuthRequest As New FEAuthRequest


    Private Sub Cliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Expiry dates are shown as text and later converted back to Date, and amounts appear as
        ' text, so the thread culture must stay es-AR for those conversions to agree.
        If System.Threading.Thread.CurrentThread.CurrentCulture.ToString = "es-AR" Then
        Else
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("es-AR")
            ' The separators are set explicitly so amounts read as, for example, 1.234,56 with a
            ' comma for decimals.
            System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator = ","
            System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyGroupSeparator = "."
            System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = ","
            System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberGroupSeparator = "."
        End If

        'Busco todos los certificados pfx en el directorio c:\fe
        Dim Archivos() As String = IO.Directory.GetFiles("C:\FE\", "*.pfx")
        ' GetFiles returns paths that begin with the "C:\FE\" given above.
        For Each archivo As String In Archivos
            ' Mid is 1-based and the six-character prefix "C:\FE\" is skipped by starting at 7;
            ' for "C:\FE\Demo.pfx", InStr finds ".pfx" at 11, so the length is 4 and "Demo" is
            ' added.
            cboEmpresa.Items.Add(Mid(archivo, 7, InStr(archivo, ".pfx") - 7))
        Next

    End Sub

    ''' <summary>
    ''' Resets only the result fields, with amounts set to "0"; the inputs and the ticket fields are
    ''' left as they are.
    ''' </summary>
    Private Sub LimpiarCampos()

        txtCbteFch.Text = ""
        txtDocNro.Text = ""
        txtImpTotal.Text = "0"
        txtImpTotConc.Text = "0"
        txtImpNeto.Text = "0"
        txtImpOpEx.Text = "0"
        txtImpTrib.Text = "0"
        txtImpIVA.Text = "0"
        gridIVA.Rows.Clear()
        gridTributos.Rows.Clear()
        txtCAE.Text = ""
        txtCAEFchVto.Text = ""
        txtResultado.Text = ""

    End Sub
    ''' <summary>
    ''' Loads the selected company's ticket and fills the expiry, token, sign and CUIT boxes and
    ''' FEAuthRequest; it does not check the expiry itself, which callers do.
    ''' </summary>
    Private Sub CargarTA()

        'Controlo que el XML.TA exista
        'Path donde se generan los archivos xml y pfx con cert/key
        Dim archXMLTA As String

        objWSFEV1.Url = Configuration.ConfigurationManager.AppSettings("wsfev1")

        ' The path comes from the combo text, so it matches the .pfx names listed at load.
        archXMLTA = "C:\FE\" & cboEmpresa.Text & ".xml"

        ' The ticket is then read from this same path, so ReadAllText below throws if no file
        ' exists there after generation.
        If Not FileIO.FileSystem.FileExists(archXMLTA) Then
            Call Autenticador.GenerarTA("C:\FE\" & cboEmpresa.Text & ".pfx")
        End If

        ' Me fijo si el TA es válido.
        Dim objXMLDoc As XmlDocument
        objXMLDoc = New XmlDocument
        objXMLDoc.LoadXml(IO.File.ReadAllText(archXMLTA))

        ' The text is converted to Date with the current culture because the assignment is
        ' implicit.
        Dim expirationTime As Date = objXMLDoc.SelectSingleNode("/loginTicketResponse/header/expirationTime").InnerText
        ' The "g" format keeps only minutes, so the later comparisons against Now use an expiry
        ' without its seconds.
        txtExpiracionTA.Text = expirationTime.ToString("g")

        'Obtengo las credenciales
        Dim thisNode As XmlNode
        Dim NodoLista As XmlNodeList = objXMLDoc.SelectNodes("/loginTicketResponse/credentials")
        For Each thisNode In NodoLista

            ' Token and sign are taken by position, so they depend on the child order inside
            ' credentials; if there are several credentials nodes, the last one wins.
            txtTokenTA.Text = thisNode.ChildNodes.Item(0).InnerText 'Token
            txtSignTA.Text = thisNode.ChildNodes.Item(1).InnerText 'Sign

            'Obtengo el CUIT
            Dim byteTokenAutorizacion As Byte()
            ' The token is Base64 of an XML document; it is decoded as UTF-8, and the CUIT comes
            ' from the key attribute of the first relation.
            byteTokenAutorizacion = Convert.FromBase64String(thisNode.ChildNodes.Item(0).InnerText)
            Dim xmlTokenAutorizacion As String = Encoding.UTF8.GetString(byteTokenAutorizacion)
            Dim docTokenAutorizacion As New XmlDocument
            docTokenAutorizacion.LoadXml(xmlTokenAutorizacion)
            Dim nodos As XmlNodeList = docTokenAutorizacion.SelectNodes("/sso/operation/login/relations/relation")
            txtCUITTA.Text = nodos(0).Attributes("key").InnerText

        Next

        FEAuthRequest.Token = txtTokenTA.Text
        FEAuthRequest.Sign = txtSignTA.Text
        FEAuthRequest.Cuit = txtCUITTA.Text

    End Sub
    ''' <summary>
    ''' Returns the last authorized number. Returns 0 when validation stops early and -1 when the
    ''' point of sale or the type can't be read or the call throws.
    ''' </summary>
    Private Function CompUltimoAutorizado(ByVal Empresa As String) As Long
        ' Starting at 0 lets any path that sets no result return 0.
        Dim result As Long = 0
        Dim CbteTipo As Long
        Dim dFechaHoraActual As Date
        Dim dFechaHoraVTA As Date

        If cboCbteTipo.Text = "" Then
            MessageBox.Show("Debe seleccionar un tipo de comprobante")
            Exit Function
        End If

        If txtPtoVta.Text = "" Then
            MessageBox.Show("Debe ingresar un punto de venta")
            Exit Function
        End If

        ' As in cmdConsultar_Click, the chosen company's ticket is loaded first, so the expiry, token
        ' and sign below are its own and not those of the company shown before.
        Call CargarTA()

        dFechaHoraActual = Now

        If txtExpiracionTA.Text <> "" Then
            ' This converts the "g" text from CargarTA back to a Date; if the box is empty, the
            ' variable keeps Date's default value.
            dFechaHoraVTA = txtExpiracionTA.Text
        End If

        ' This uses the Empresa argument, while CargarTA uses cboEmpresa.Text; the only caller
        ' passes cboEmpresa.Text, so both point to the same files.
        If txtExpiracionTA.Text = "" Or dFechaHoraVTA < dFechaHoraActual Then
            Call Autenticador.GenerarTA("C:\FE\" & Empresa & ".pfx")
            Call CargarTA()
        End If

        FEAuthRequest.Token = txtTokenTA.Text
        FEAuthRequest.Sign = txtSignTA.Text
        FEAuthRequest.Cuit = txtCUITTA.Text

        'LLAMO AL METODO
        '*************** Informacion general para los metodos ********************
        Dim objFeCompUlt As wsfev1.FERecuperaLastCbteResponse
        Try
            ' A parse failure here or below goes to Catch and gives -1.
            Dim nPtoVta As Long = Long.Parse(txtPtoVta.Text)
            ' Longer combo entries start with a two-digit code, so "01 - Factura A" gives 1;
            ' shorter text such as "6" is parsed whole.
            If Len(cboCbteTipo.Text) > 2 Then
                CbteTipo = Long.Parse(cboCbteTipo.Text.Substring(0, 2))
            Else
                CbteTipo = Long.Parse(cboCbteTipo.Text)
            End If

            Dim nError As Integer
            Dim nEvento As Integer
            '------------------ Voy a obtener el último comprobante autorizado del punto de venta----
            objFeCompUlt = objWSFEV1.FECompUltimoAutorizado(FEAuthRequest, nPtoVta, CbteTipo)
            '------------------------------------------------------------
            If Not objFeCompUlt Is Nothing Then
                ' The number is kept even when errors follow; errors and events are only shown,
                ' one message box each.
                result = objFeCompUlt.CbteNro
            End If

            If Not objFeCompUlt.Errors Is Nothing Then
                For nError = 0 To objFeCompUlt.Errors.Length - 1
                    MessageBox.Show("Código: " & objFeCompUlt.Errors(nError).Code.ToString & vbNewLine & "Mensaje: " & objFeCompUlt.Errors(nError).Msg)
                Next
            End If
            If Not objFeCompUlt.Events Is Nothing Then
                For nEvento = 0 To objFeCompUlt.Events.Length - 1
                    MessageBox.Show("Código: " & objFeCompUlt.Events(nEvento).Code.ToString & vbNewLine & "Mensaje: " & objFeCompUlt.Events(nEvento).Msg)
                Next
            End If
        Catch ex As Exception
            result = -1
            MessageBox.Show(ex.Message)
        End Try
        Return result


    End Function

    ''' <summary>
    ''' End stops the whole process at once, without closing the form normally.
    ''' </summary>
    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        End
    End Sub

    Private Sub cmdConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsultar.Click

        Dim nError As Integer
        Dim nEvento As Integer

        ' Clearing first means that earlier results do not stay on screen when validation below
        ' stops the query.
        Call LimpiarCampos()

        'Debo tener cargados los 4 campos para buscar
        If cboCbteTipo.Text = "" Then
            cboCbteTipo.Focus()
            Exit Sub
        End If
        If txtPtoVta.Text = "" Then
            txtPtoVta.Focus()
            Exit Sub
        End If
        If txtCbteNro.Text = "" Then
            txtCbteNro.Focus()
            Exit Sub
        End If
        If cboEmpresa.Text = "" Then
            cboEmpresa.Focus()
            Exit Sub
        End If

        ' The ticket is loaded before the expiry check because the check reads txtExpiracionTA,
        ' which CargarTA fills.
        Call CargarTA()

        Dim ultimaFecha As Date
        Dim fechaActual As Date
        fechaActual = Now
        ' This is an implicit conversion of the "g" text from CargarTA, under the es-AR culture
        ' set at load.
        ultimaFecha = txtExpiracionTA.Text
        If ultimaFecha < fechaActual Then
            Call Autenticador.GenerarTA("C:\FE\" & cboEmpresa.Text & ".pfx")
            Call CargarTA()
        End If

        ' The values are copied again because the ticket may have been reloaded just above.
        FEAuthRequest.Token = txtTokenTA.Text
        FEAuthRequest.Sign = txtSignTA.Text
        FEAuthRequest.Cuit = txtCUITTA.Text

        'Completo el request para consultar si el comprobante fue informado a AFIP con anterioridad
        Dim objFCConsulta As New FECompConsultaReq
        Dim objFCConsultaResponse As FECompConsultaResponse

        Try
            objFCConsulta.PtoVta = Long.Parse(txtPtoVta.Text)
            If Len(cboCbteTipo.Text) > 2 Then
                objFCConsulta.CbteTipo = Long.Parse(cboCbteTipo.Text.Substring(0, 2))
            Else
                objFCConsulta.CbteTipo = Long.Parse(cboCbteTipo.Text)
            End If

            ' The voucher number is converted implicitly, so text that is not numeric throws
            ' inside the Try and is shown as a message.
            objFCConsulta.CbteNro = txtCbteNro.Text
            '--------------------------------------------------------------------------
            objFCConsultaResponse = objWSFEV1.FECompConsultar(FEAuthRequest, objFCConsulta)

            '-----------------------------------------------------------------------
            'Comprobante informado anteriormente?

            If Not objFCConsultaResponse Is Nothing Then

                ' A non-null ResultGet means the service knows this voucher, and every field below
                ' is then taken from it.
                If Not objFCConsultaResponse.ResultGet Is Nothing Then
                    ' El comprobante ya fué autorizado anteriormente.
                    txtCbteFch.Text = objFCConsultaResponse.ResultGet.CbteFch
                    txtDocNro.Text = objFCConsultaResponse.ResultGet.DocNro
                    txtResultado.Text = objFCConsultaResponse.ResultGet.Resultado
                    txtCAE.Text = objFCConsultaResponse.ResultGet.CodAutorizacion
                    txtCAEFchVto.Text = objFCConsultaResponse.ResultGet.FchVto

                    txtImpIVA.Text = objFCConsultaResponse.ResultGet.ImpIVA
                    txtImpTrib.Text = objFCConsultaResponse.ResultGet.ImpTrib
                    txtImpNeto.Text = objFCConsultaResponse.ResultGet.ImpNeto
                    txtImpOpEx.Text = objFCConsultaResponse.ResultGet.ImpOpEx
                    txtImpTotConc.Text = objFCConsultaResponse.ResultGet.ImpTotConc
                    txtImpTotal.Text = objFCConsultaResponse.ResultGet.ImpTotal

                    If Not IsNothing(objFCConsultaResponse.ResultGet.Iva) Then
                        ' The loop runs from 1 to Length and reads index fila - 1; each pass adds
                        ' a row and fills the grid's last row in the column order Id, BaseImp,
                        ' Importe.
                        For fila As Integer = 1 To objFCConsultaResponse.ResultGet.Iva.Length
                            gridIVA.Rows.Add()
                            gridIVA.Item(0, gridIVA.RowCount - 1).Value = (objFCConsultaResponse.ResultGet.Iva(fila - 1).Id)
                            gridIVA.Item(1, gridIVA.RowCount - 1).Value = (objFCConsultaResponse.ResultGet.Iva(fila - 1).BaseImp)
                            gridIVA.Item(2, gridIVA.RowCount - 1).Value = (objFCConsultaResponse.ResultGet.Iva(fila - 1).Importe)
                        Next
                    End If

                    If Not IsNothing(objFCConsultaResponse.ResultGet.Tributos) Then
                        ' Each tax fills five columns in the order Id, Desc, BaseImp, Alic,
                        ' Importe.
                        For fila As Integer = 1 To objFCConsultaResponse.ResultGet.Tributos.Length
                            gridTributos.Rows.Add()
                            gridTributos.Item(0, gridTributos.RowCount - 1).Value = (objFCConsultaResponse.ResultGet.Tributos(fila - 1).Id)
                            gridTributos.Item(1, gridTributos.RowCount - 1).Value = (objFCConsultaResponse.ResultGet.Tributos(fila - 1).Desc)
                            gridTributos.Item(2, gridTributos.RowCount - 1).Value = (objFCConsultaResponse.ResultGet.Tributos(fila - 1).BaseImp)
                            gridTributos.Item(3, gridTributos.RowCount - 1).Value = (objFCConsultaResponse.ResultGet.Tributos(fila - 1).Alic)
                            gridTributos.Item(4, gridTributos.RowCount - 1).Value = (objFCConsultaResponse.ResultGet.Tributos(fila - 1).Importe)
                        Next
                    End If

                End If

            End If
            ' Errors and events are shown even when ResultGet was filled, each as "code: message"
            ' in its own box.
            If Not objFCConsultaResponse.Errors Is Nothing Then
                For nError = 0 To objFCConsultaResponse.Errors.Length - 1
                    MessageBox.Show(objFCConsultaResponse.Errors(nError).Code.ToString & ": " & objFCConsultaResponse.Errors(nError).Msg.ToString)
                Next
            End If
            If Not objFCConsultaResponse.Events Is Nothing Then
                For nEvento = 0 To objFCConsultaResponse.Events.Length - 1
                    MessageBox.Show(objFCConsultaResponse.Events(nEvento).Code.ToString & ": " & objFCConsultaResponse.Events(nEvento).Msg.ToString)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmdUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUltimo.Click

        If cboEmpresa.Text = "" Then
            cboEmpresa.Focus()
            Exit Sub
        End If

        ' 0 and -1 mean that CompUltimoAutorizado stopped or failed, and it has already said so.
        Dim nUltimo As Long = CompUltimoAutorizado(cboEmpresa.Text)
        ' Only a positive result is written, so a following Consultar queries that voucher number.
        If nUltimo > 0 Then
            txtCbteNro.Text = nUltimo
        End If

    End Sub

    Private Sub cboEmpresa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmpresa.SelectedIndexChanged
        ' Changing company clears the shown results; the ticket boxes keep the previous company's
        ' data until the next CargarTA.
        LimpiarCampos()
    End Sub
End Class
