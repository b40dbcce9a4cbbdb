Imports System.Reflection

''' <summary>
''' The jobs of the form Cliente, run by tests/run.sh in a working folder whose C:\FE\ holds the certificates
''' of Alfa and Beta, against the stand-in services that App.config names.
''' </summary>
Public Class ClienteTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each Fact, so every test gets a fresh form, an
    ''' empty message list and its own timer, and Dispose runs after each test.
    ''' </summary>
    ReadOnly Ventana As New Cliente
    ReadOnly Mensajes As New List(Of String)
    ''' <summary>
    ''' A WinForms timer ticks on the UI thread whenever messages are pumped. That includes the
    ''' modal loop of a message box, so the timer can close boxes while PerformClick is still
    ''' blocked inside the form's handler.
    ''' </summary>
    WithEvents Reloj As New Timer With {.Interval = 100}

    Public Sub New()
        ' Removing every cached ticket makes each test start by asking for a new one.
        ' ConsultarSinNumeroNoPreguntaNada depends on this when it checks that no file appears.
        For Each ticket As String In IO.Directory.GetFiles("C:\FE\", "*.xml")
            IO.File.Delete(ticket)
        Next
        ' Showing the form raises its Load event before any test step runs.
        Ventana.Show()
        Reloj.Start()
    End Sub

    ''' <summary>
    ''' The timer is disposed first so that no tick runs against an already disposed form.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Dispose()
        Ventana.Dispose()
    End Sub

    ' Closes each message box that the form opens, keeping its text.
    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        ' ToList takes a snapshot because Close removes the form from Application.OpenForms while
        ' the loop is still walking it. Every open form other than Ventana is treated as a message
        ' box.
        For Each caja As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot Ventana).ToList
            ' Reads the text through the non-public instance field msgbox_text, so this works only
            ' for forms that have that field.
            Mensajes.Add(CStr(caja.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(caja)))
            caja.Close()
        Next
    End Sub

    Private Function Control(Of T As Control)(ByVal nombre As String) As T
        ' searchAllChildren = True also looks inside nested containers. A name that matches
        ' nothing leaves an empty array, and index 0 then throws.
        Return CType(Ventana.Controls.Find(nombre, True)(0), T)
    End Function

    Private Function Texto(ByVal nombre As String) As String
        Return Control(Of TextBox)(nombre).Text
    End Function

    Private Function Filas(ByVal grilla As String) As IEnumerable(Of String)
        ' One string per row, made of the cell values joined by single spaces. Convert.ToString
        ' turns a Nothing value into "".
        Return Control(Of DataGridView)(grilla).Rows.Cast(Of DataGridViewRow).Select(Function(fila) String.Join(" ", fila.Cells.Cast(Of DataGridViewCell).Select(Function(celda) Convert.ToString(celda.Value))))
    End Function

    Private Function Ticket() As String
        ' The company's ticket file under C:\FE\, named from the combo's current text. Tests use
        ' it to see whether a ticket was written, or to edit one.
        Return "C:\FE\" & Control(Of ComboBox)("cboEmpresa").Text & ".xml"
    End Function

    Private Sub Elegir(ByVal empresa As String, ByVal tipo As String, ByVal ptoVta As String, ByVal numero As String)
        Dim empresas As ComboBox = Control(Of ComboBox)("cboEmpresa")
        ' EndsWith matches items that carry a prefix before the name (the opening test trims a
        ' leading "/"). First throws if no item matches.
        empresas.SelectedItem = empresas.Items.Cast(Of String).First(Function(e) e.EndsWith(empresa))
        ' Passing Nothing as tipo clears the selection, which is how UltimoSinTipoPideElTipo
        ' leaves the type unset.
        Control(Of ComboBox)("cboCbteTipo").SelectedItem = tipo
        Control(Of TextBox)("txtPtoVta").Text = ptoVta
        Control(Of TextBox)("txtCbteNro").Text = numero
    End Sub

    Private Sub Clic(ByVal boton As String)
        ' PerformClick raises Click synchronously, so the handler, and any message box it opens,
        ' has finished before the next assertion.
        Control(Of Button)(boton).PerformClick()
    End Sub

    <Fact>
    Public Sub AlAbrirListaLasEmpresasDeCFE()
        ' Sorted so the assertion does not depend on the order in which the form lists the
        ' companies.
        Dim empresas = Control(Of ComboBox)("cboEmpresa").Items.Cast(Of String).Select(Function(e) e.TrimStart("/"c)).OrderBy(Function(e) e)
        Assert.Equal({"Alfa", "Beta"}, empresas)
    End Sub

    <Fact>
    Public Sub ConsultarMuestraElComprobanteConSuTicket()
        Elegir("Alfa", "01 Factura A", "1", "1")
        Clic("cmdConsultar")
        Assert.True(IO.File.Exists(Ticket))
        Assert.Equal("20123456786", Texto("txtCUITTA"))
        Assert.Equal({"20261201", "30500010912", "A", "76481234567890", "20261211"}, {"txtCbteFch", "txtDocNro", "txtResultado", "txtCAE", "txtCAEFchVto"}.Select(AddressOf Texto))
        ' The expected texts use a decimal comma, so the test needs a culture that formats numbers
        ' that way. The total adds up: 1100 + 0 + 0 + 30 + 231,5 = 1361,5.
        Assert.Equal({"1361,5", "0", "1100", "0", "30", "231,5"}, {"txtImpTotal", "txtImpTotConc", "txtImpNeto", "txtImpOpEx", "txtImpTrib", "txtImpIVA"}.Select(AddressOf Texto))
        ' Each row reads Id, base and amount of one VAT line, in the order the service returned
        ' them.
        Assert.Equal({"5 1000 210", "4 100 10,5"}, Filas("gridIVA"))
        Assert.Equal({"2 Percepción IIBB 1000 3 30"}, Filas("gridTributos"))
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub ConsultarUnNumeroQueNoEstaMuestraElError602()
        Elegir("Alfa", "01 Factura A", "1", "99")
        Clic("cmdConsultar")
        ' The form reports a service error as "code: message" in a message box, and leaves the CAE
        ' empty.
        Assert.Equal({"602: No existen datos en nuestros registros para los parametros ingresados."}, Mensajes)
        Assert.Equal("", Texto("txtCAE"))
    End Sub

    <Fact>
    Public Sub ConsultarSinNumeroNoPreguntaNada()
        Elegir("Alfa", "01 Factura A", "1", "")
        Clic("cmdConsultar")
        ' With no number, the form calls neither service, so no ticket file is written and no
        ' expiry is shown.
        Assert.False(IO.File.Exists(Ticket))
        Assert.Equal("", Texto("txtExpiracionTA"))
    End Sub

    <Fact>
    Public Sub ConsultarConElTicketVencidoPideOtro()
        Elegir("Alfa", "01 Factura A", "1", "1")
        Clic("cmdConsultar")
        Dim vencido As XDocument = XDocument.Parse(IO.File.ReadAllText(Ticket))
        ' Moving the expiry into the past makes the next query find the cached ticket stale. This
        ' relies on the form reading expirationTime from the file.
        vencido...<expirationTime>.First.Value = "2020-01-01T00:00:00-03:00"
        IO.File.WriteAllText(Ticket, vencido.ToString)
        Clic("cmdConsultar")
        ' A later expiry proves that a new ticket replaced the stale one. The CAE check proves the
        ' query still went through with it.
        Assert.True(CDate(Texto("txtExpiracionTA")) > Now)
        Assert.Equal("76481234567890", Texto("txtCAE"))
    End Sub

    <Fact>
    Public Sub CambiarDeEmpresaLimpiaLosResultados()
        Elegir("Alfa", "01 Factura A", "1", "1")
        Clic("cmdConsultar")
        Assert.NotEqual("", Texto("txtCAE"))
        Elegir("Beta", "01 Factura A", "1", "1")
        ' Changing company clears the results. The total shows "0" rather than "", and the grid is
        ' left with no rows.
        Assert.Equal({"", "", "0"}, {"txtCAE", "txtCbteFch", "txtImpTotal"}.Select(AddressOf Texto))
        Assert.Empty(Filas("gridIVA"))
    End Sub

    <Fact>
    Public Sub UnPuntoDeVentaQueNoEsNumeroSeAvisaSinCaerse()
        Elegir("Alfa", "01 Factura A", "uno", "1")
        Clic("cmdConsultar")
        Clic("cmdUltimo")
        ' Each button reports the non-numeric point of sale with one message box, and the number
        ' field keeps its "1".
        Assert.Equal(2, Mensajes.Count)
        Assert.Equal({"", "1"}, {"txtCAE", "txtCbteNro"}.Select(AddressOf Texto))
    End Sub

    <Fact>
    Public Sub UltimoTraeElMayorNumeroQueConsultarEncuentra()
        Elegir("Alfa", "01 Factura A", "1", "")
        Clic("cmdUltimo")
        ' "2" is the highest voucher number the service holds for Alfa, type 01, point 1. The
        ' following query then finds that voucher's CAE.
        Assert.Equal("2", Texto("txtCbteNro"))
        Clic("cmdConsultar")
        Assert.Equal("76491234567891", Texto("txtCAE"))
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub UltimoUsaElTicketDeLaEmpresaElegida()
        Elegir("Alfa", "01 Factura A", "1", "1")
        Clic("cmdConsultar")
        Elegir("Beta", "01 Factura A", "2", "")
        Clic("cmdUltimo")
        ' Beta's CUIT in txtCUITTA shows the query used Beta's ticket, not the one Alfa obtained
        ' just before.
        Assert.Equal({"30714567893", "7"}, {"txtCUITTA", "txtCbteNro"}.Select(AddressOf Texto))
    End Sub

    <Fact>
    Public Sub UltimoSinTipoPideElTipo()
        Elegir("Alfa", Nothing, "1", "5")
        Clic("cmdUltimo")
        ' Without a type, the form asks for one and leaves the number field as it was.
        Assert.Equal({"Debe seleccionar un tipo de comprobante"}, Mensajes)
        Assert.Equal("5", Texto("txtCbteNro"))
    End Sub

End Class
