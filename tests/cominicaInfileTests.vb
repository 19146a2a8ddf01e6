''' <summary>Starts the stand-in service (stubs/listener) on a free loopback port and points the library's address setting at it.</summary>
Public Class ServicioFixture
    ''' <summary>
    ''' Apuntar runs before New Servicio because Servicio takes the path of its listening prefix
    ''' from New ingface().Url, so the listener sits at the path the setting names.
    ''' </summary>
    Public Sub New()
        Dim puerto = PuertoLibre()
        Apuntar(puerto)
        ' Atender never returns, so it runs on a background thread, which lets the test process
        ' end without stopping it.
        Call New Threading.Thread(AddressOf New Servicio(puerto, "usuario", "clave").Atender) With {.IsBackground = True}.Start()
    End Sub

    Public Shared Sub Apuntar(ByVal puerto As Integer)
        Global.data.My.MySettings.Default("data_ingface") = "http://127.0.0.1:" & puerto & "/listener/ingface"
    End Sub

    Public Shared Function PuertoLibre() As Integer
        ' Binding to port 0 makes the system choose a free port, and the listener is stopped again
        ' before returning so that Servicio can bind the same port.
        Dim libre As New Sockets.TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        PuertoLibre = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()
    End Function
End Class

''' <summary>
''' xUnit builds one ServicioFixture for the whole class, so every test talks to the same service
''' and its registered documents stay there between tests. That is why each test uses its own
''' numeroDocumento: a repeated seller, serie and number is rejected.
''' </summary>
Public Class cominicaInfileTests
    Implements IClassFixture(Of ServicioFixture)

    ' 38 header fields: {0} is numeroDocumento (index 11), {1} codigoEstablecimiento (index 34).
    Const CABECERA As String = "001,ACTIVO,GTQ,FACE,1234567,7654321,False,FACE-63-A,112,2026-12-16,2026-12-16,{0},22223333,0,0,100,12,1,Ciudad,A,0,2026-1," &
        "Guatemala,Cliente,Guatemala,Tienda,Tienda SA,Guatemala,Guatemala,Zona 1,2026-01-01,RET,112,1111111,{1},cliente@example.com,N/A,Ninguna"

    Private Shared Function Factura(ByVal numeroDocumento As String, Optional ByVal establecimiento As String = "E1") As cominicaInfile
        Dim com As New cominicaInfile
        com.setDte(String.Format(CABECERA, numeroDocumento, establecimiento), "a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t")
        ' The last argument is the line's index, 0 then 1. The amounts add up: 44.64 + 5.36 = 50
        ' and 55.36 + 6.64 = 62, so the two lines total 112, the figure CABECERA carries twice.
        com.setDetalle("1", "P1", "Producto uno", "50", "50", "0", "44.64", "50", "0", "UNI", "5.36", "B", "0", "", "", "", "", "", "", 0)
        com.setDetalle("2", "P2", "Producto dos", "62", "31", "0", "55.36", "62", "0", "UNI", "6.64", "B", "0", "", "", "", "", "", "", 1)
        Return com
    End Function

    ''' <summary>
    ''' Returns the split reply of enviaData. Callers use element 1 as the numeroDte and element 2
    ''' as the cae.
    ''' </summary>
    Private Shared Function Registrar(ByVal numeroDocumento As String, Optional ByVal establecimiento As String = "E1") As String()
        Dim respuesta = Factura(numeroDocumento, establecimiento).enviaData("usuario", "clave").Split(","c)
        ' A first field of "1" marks success, so a rejected invoice fails the calling test here
        ' instead of later.
        Assert.Equal("1", respuesta(0))
        Return respuesta
    End Function

    <Fact>
    Public Sub setDte_con_menos_de_38_campos_lanza()
        Dim corta = String.Format(CABECERA, "1", "E1")
        ' Cutting at the last comma drops ",Ninguna" and leaves 37 fields, one short of what
        ' setDte indexes.
        corta = corta.Substring(0, corta.LastIndexOf(","c))
        Assert.Throws(Of IndexOutOfRangeException)(Function() New cominicaInfile().setDte(corta, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""))
    End Sub

    <Fact>
    Public Sub enviaData_sin_servicio_devuelve_el_mensaje_de_red()
        Dim com As cominicaInfile, puerto = New Uri(New ingface().Url).Port
        ' Nothing listens on a port that was free a moment ago, so an invoice built while the
        ' setting points there cannot reach the service.
        ServicioFixture.Apuntar(ServicioFixture.PuertoLibre())
        Try
            com = Factura("900")
        Finally
            ' The address is restored in Finally so that later tests sharing the fixture reach the
            ' service even if Factura throws.
            ServicioFixture.Apuntar(puerto)
        End Try
        ' The address points back at the service by now, so the expected failure shows that the
        ' invoice keeps the address it saw when it was built.
        Assert.StartsWith("0,     Error de comunicación", com.enviaData("usuario", "clave"))
    End Sub

    <Fact>
    Public Sub comunicaWs_devuelve_el_saludo()
        Assert.Contains("Ana", New cominicaInfile().comunicaWs("Ana"))
    End Sub

    <Fact>
    Public Sub enviaData_registra_la_factura_con_sus_lineas()
        Dim respuesta = Registrar("100")
        Assert.Equal(3, respuesta.Length)
        Dim validacion = New ingface().validacionDte(New requestValidacion With {.usuario = "usuario", .clave = "clave", .numeroDte = respuesta(1),
                                                                                  .nitVendedor = "7654321", .nitComprador = "1234567", .codigoEstablecimiento = "E1"})
        Assert.True(validacion.valido)
        Assert.Equal(respuesta(2), validacion.dte.cae)
        Assert.Equal({"100", "A", "Ninguna", "a", "t"}, {validacion.dte.numeroDocumento, validacion.dte.serieDocumento, validacion.dte.observaciones,
                                                        validacion.dte.personalizado_01, validacion.dte.personalizado_20})
        Assert.Equal({"P1", "P2"}, validacion.dte.detalleDte.Select(Function(d) d.codigoProducto))
        Assert.Equal({2.0, 62.0}, {validacion.dte.detalleDte(1).cantidad, validacion.dte.detalleDte(1).montoBruto})
    End Sub

    <Fact>
    Public Sub enviaData_con_clave_incorrecta_devuelve_el_rechazo()
        ' With a wrong clave the reply starts with "0," and ends with five spaces and False.
        Assert.Matches("^0,.+     False$", Factura("101").enviaData("usuario", "otra"))
    End Sub

    <Fact>
    Public Sub anulacionDte_anula_una_vez()
        Dim anulacion As New requestAnulacionDte With {.usuario = "usuario", .clave = "clave", .numeroDte = Registrar("200")(1), .concepto = "Error"}
        Dim ws As New ingface
        Assert.True(ws.anulacionDte(anulacion).valido)
        ' The first call marks the document ANULADO. The second call finds it already annulled and
        ' is rejected.
        Assert.False(ws.anulacionDte(anulacion).valido)
    End Sub

    <Fact>
    Public Sub cierre_cambia_con_otro_documento_del_mes()
        Dim ws As New ingface
        ' E3 is used only in this test, so the cierre counts just these documents and none of the
        ' E1 ones registered by other tests.
        Registrar("300", "E3")
        Dim antes = ws.cierre("usuario", "clave", "E3", 12, 2026)
        Registrar("301", "E3")
        Dim despues = ws.cierre("usuario", "clave", "E3", 12, 2026)
        Assert.True(antes.valido)
        ' After 301 is added, the checksum sums one more invoice and both hashes cover one more
        ' document, so all three values change.
        Assert.NotEqual(antes.checkSum, despues.checkSum)
        Assert.NotEqual(antes.codigoCae, despues.codigoCae)
        Assert.NotEqual(antes.codigoCrfm, despues.codigoCrfm)
    End Sub

    Private Shared Function Peticion(ByVal numeroDocumento As String) As requestDte
        ' One detail line is enough, since Servicio rejects a document with an empty detalleDte.
        ' Serie C keeps these numbers apart from the invoices of Factura, which use serie A.
        Dim documento As New dte With {.nitVendedor = "7654321", .serieDocumento = "C", .numeroDocumento = numeroDocumento, .detalleDte = {New detalleDte With {.codigoProducto = "P1"}}}
        Return New requestDte With {.usuario = "usuario", .clave = "clave", .dte = documento}
    End Function

    <Fact>
    Public Sub cargarDte_registra_el_documento()
        Dim respuesta = New ingface().cargarDte(Peticion("400"), "anexo")
        Assert.True(respuesta.valido)
        ' Servicio fills numeroDocumento of the reply by parsing the text "400" with
        ' Long.TryParse.
        Assert.Equal(400L, respuesta.numeroDocumento)
    End Sub

    <Fact>
    Public Sub cada_llamada_Async_lanza_su_evento_Completed_con_el_resultado()
        Dim ws As New ingface
        ' Completed handlers may run on another thread, so each event goes into a
        ' BlockingCollection and the test takes the events from it in order.
        Dim llegados As New Concurrent.BlockingCollection(Of ComponentModel.AsyncCompletedEventArgs)
        AddHandler ws.helloCompleted, Sub(s, e) llegados.Add(e)
        AddHandler ws.registrarDteCompleted, Sub(s, e) llegados.Add(e)
        AddHandler ws.cargarDteCompleted, Sub(s, e) llegados.Add(e)
        AddHandler ws.validacionDteCompleted, Sub(s, e) llegados.Add(e)
        AddHandler ws.anulacionDteCompleted, Sub(s, e) llegados.Add(e)
        AddHandler ws.cierreCompleted, Sub(s, e) llegados.Add(e)
        Dim siguiente = Function()
                            Dim e As ComponentModel.AsyncCompletedEventArgs = Nothing
                            ' TryTake waits at most 10000 ms, so a missing event fails the test
                            ' instead of hanging it.
                            Assert.True(llegados.TryTake(e, 10000))
                            Return e
                        End Function
        ' Each call waits for its own event before the next call starts, so only one event is
        ' pending at a time and the cast below matches it.
        ws.helloAsync("Ana")
        Assert.Contains("Ana", CType(siguiente(), helloCompletedEventArgs).Result)
        ws.registrarDteAsync(Peticion("500"))
        Dim registrado = CType(siguiente(), registrarDteCompletedEventArgs).Result
        Assert.True(registrado.valido)
        ws.cargarDteAsync(Peticion("501"), "anexo")
        Assert.True(CType(siguiente(), cargarDteCompletedEventArgs).Result.valido)
        ' Servicio also compares nitComprador and codigoEstablecimiento. Both are unset here and
        ' in Peticion, so they still match.
        ws.validacionDteAsync(New requestValidacion With {.usuario = "usuario", .clave = "clave", .numeroDte = registrado.numeroDte, .nitVendedor = "7654321"})
        Assert.Equal("500", CType(siguiente(), validacionDteCompletedEventArgs).Result.dte.numeroDocumento)
        ws.anulacionDteAsync(New requestAnulacionDte With {.usuario = "usuario", .clave = "clave", .numeroDte = registrado.numeroDte})
        Assert.True(CType(siguiente(), anulacionDteCompletedEventArgs).Result.valido)
        ws.cierreAsync("usuario", "clave", "E1", 12, 2026)
        Assert.True(CType(siguiente(), cierreCompletedEventArgs).Result.valido)
    End Sub

    <Fact>
    Public Sub cada_llamada_Begin_End_devuelve_el_resultado()
        Dim ws As New ingface
        ' Passing Nothing for the callback and the state leaves each End call to block until its
        ' reply arrives.
        Assert.Contains("Ana", ws.Endhello(ws.Beginhello("Ana", Nothing, Nothing)))
        Dim registrado = ws.EndregistrarDte(ws.BeginregistrarDte(Peticion("600"), Nothing, Nothing))
        Assert.True(registrado.valido)
        Assert.True(ws.EndcargarDte(ws.BegincargarDte(Peticion("601"), "anexo", Nothing, Nothing)).valido)
        Dim validacion As New requestValidacion With {.usuario = "usuario", .clave = "clave", .numeroDte = registrado.numeroDte, .nitVendedor = "7654321"}
        Assert.Equal("600", ws.EndvalidacionDte(ws.BeginvalidacionDte(validacion, Nothing, Nothing)).dte.numeroDocumento)
        Dim anulacion As New requestAnulacionDte With {.usuario = "usuario", .clave = "clave", .numeroDte = registrado.numeroDte}
        Assert.True(ws.EndanulacionDte(ws.BeginanulacionDte(anulacion, Nothing, Nothing)).valido)
        Assert.True(ws.Endcierre(ws.Begincierre("usuario", "clave", "E1", 12, 2026, Nothing, Nothing)).valido)
    End Sub
End Class
