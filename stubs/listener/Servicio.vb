' Stand-in for the certification service, which can't be had here: not the real service. It answers
' the SOAP calls of data.ingface on a loopback port, for one account, and keeps what it registers in
' memory while it runs. Start: listener.exe <puerto> <usuario> <clave>

Public Class Servicio
    Const SOAP As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const NS As String = "http://listener.ingface.com/"
    Const CUENTA_INCORRECTA As String = "Usuario o clave incorrectos"
    Private ReadOnly usuario, clave As String
    Private ReadOnly documentos As New Dictionary(Of String, dte)
    Private ReadOnly anexos As New Dictionary(Of String, String)
    Private ReadOnly http As New HttpListener
    Private Shared ReadOnly serializadores As New Concurrent.ConcurrentDictionary(Of String, XmlSerializer)

    Public Shared Sub Main(ByVal args() As String)
        Dim servicio As New Servicio(CInt(args(0)), args(1), args(2))
        Console.WriteLine("Escuchando en el puerto " & args(0))
        servicio.Atender()
    End Sub

    ''' <summary>Listens at the path of the library's address setting on the given loopback port.</summary>
    Public Sub New(ByVal puerto As Integer, ByVal usuario As String, ByVal clave As String)
        Me.usuario = usuario
        Me.clave = clave
        http.Prefixes.Add("http://127.0.0.1:" & puerto & New Uri(New ingface().Url).AbsolutePath & "/")
        http.Start()
    End Sub

    ''' <summary>Answers one request after another, for as long as the process runs.</summary>
    Public Sub Atender()
        Do
            Dim ctx = http.GetContext()
            Dim op As XmlElement = Nothing, respuesta As Object = Nothing, falla As String = Nothing
            Try
                Dim doc As New XmlDocument
                doc.Load(ctx.Request.InputStream)
                op = CType(doc.GetElementsByTagName("Body", SOAP)(0).FirstChild, XmlElement)
                respuesta = Responder(op)
            Catch ex As Exception
                falla = ex.Message
            End Try
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            If falla IsNot Nothing Then ctx.Response.StatusCode = 500
            Using w = XmlWriter.Create(ctx.Response.OutputStream, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
                w.WriteStartElement("soap", "Envelope", SOAP)
                w.WriteStartElement("soap", "Body", SOAP)
                If falla Is Nothing Then
                    w.WriteStartElement("ns", op.LocalName & "Response", NS)
                    Serializador(respuesta.GetType(), "return").Serialize(w, respuesta)
                Else
                    w.WriteStartElement("soap", "Fault", SOAP)
                    w.WriteElementString("faultcode", "soap:Client")
                    w.WriteElementString("faultstring", falla)
                End If
                w.WriteEndDocument()
            End Using
            ctx.Response.Close()
        Loop
    End Sub

    Private Function Responder(ByVal op As XmlElement) As Object
        If op.NamespaceURI <> NS Then Throw New NotSupportedException("Espacio de nombres desconocido: " & op.NamespaceURI)
        Select Case op.LocalName
            Case "hello"
                Return "Hola " & Leer(Of String)(op, "name")
            Case "registrarDte"
                Return Registrar(Leer(Of requestDte)(op, "dte"), Nothing)
            Case "cargarDte"
                Return Registrar(Leer(Of requestDte)(op, "dte"), Leer(Of String)(op, "anexo"))
            Case "anulacionDte"
                Return Anular(Leer(Of requestAnulacionDte)(op, "dte"))
            Case "validacionDte"
                Return Validar(Leer(Of requestValidacion)(op, "validacion"))
            Case "cierre"
                Return Cerrar(Leer(Of String)(op, "usuario"), Leer(Of String)(op, "clave"), Leer(Of String)(op, "codigoEstablecimiento"), Leer(Of Integer)(op, "mes"), Leer(Of Integer)(op, "anio"))
        End Select
        Throw New NotSupportedException("Operación desconocida: " & op.LocalName)
    End Function

    Private Function Registrar(ByVal peticion As requestDte, ByVal anexo As String) As responseDte
        Dim d = peticion.dte
        If Not CuentaValida(peticion.usuario, peticion.clave) Then Return Rechazo(Of responseDte)(CUENTA_INCORRECTA)
        If d.detalleDte Is Nothing OrElse d.detalleDte.Length = 0 Then Return Rechazo(Of responseDte)("El documento no tiene detalle")
        If documentos.Values.Any(Function(x) x.nitVendedor = d.nitVendedor AndAlso x.serieDocumento = d.serieDocumento AndAlso x.numeroDocumento = d.numeroDocumento) Then
            Return Rechazo(Of responseDte)("El documento ya fue registrado")
        End If
        d.numeroDte = CStr(documentos.Count + 1)
        d.cae = Huella(Texto(d))
        documentos(d.numeroDte) = d
        If anexo IsNot Nothing Then anexos(d.numeroDte) = anexo
        Dim respuesta As New responseDte With {.valido = True, .numeroDte = d.numeroDte, .cae = d.cae, .estado = d.estadoDocumento}
        Long.TryParse(d.numeroDocumento, respuesta.numeroDocumento)
        Return respuesta
    End Function

    Private Function Anular(ByVal peticion As requestAnulacionDte) As responseAnulacionDte
        Dim d As dte = Nothing
        If Not CuentaValida(peticion.usuario, peticion.clave) Then Return Rechazo(Of responseAnulacionDte)(CUENTA_INCORRECTA)
        If Not documentos.TryGetValue(If(peticion.numeroDte, ""), d) Then Return Rechazo(Of responseAnulacionDte)("numeroDte desconocido")
        If d.estadoDocumento = "ANULADO" Then Return Rechazo(Of responseAnulacionDte)("El documento ya fue anulado")
        d.estadoDocumento = "ANULADO"
        d.fechaAnulacion = If(peticion.fechaAnulacionSpecified, peticion.fechaAnulacion, Date.Now)
        d.fechaAnulacionSpecified = True
        Return New responseAnulacionDte With {.valido = True, .dte = d}
    End Function

    Private Function Validar(ByVal peticion As requestValidacion) As responseValidacion
        Dim d As dte = Nothing
        If Not CuentaValida(peticion.usuario, peticion.clave) Then Return Rechazo(Of responseValidacion)(CUENTA_INCORRECTA)
        If Not documentos.TryGetValue(If(peticion.numeroDte, ""), d) OrElse d.nitVendedor <> peticion.nitVendedor OrElse
           d.nitComprador <> peticion.nitComprador OrElse d.codigoEstablecimiento <> peticion.codigoEstablecimiento Then
            Return Rechazo(Of responseValidacion)("Documento no encontrado")
        End If
        Return New responseValidacion With {.valido = True, .dte = d}
    End Function

    Private Function Cerrar(ByVal usuario As String, ByVal clave As String, ByVal codigoEstablecimiento As String, ByVal mes As Integer, ByVal anio As Integer) As responseCierre
        If Not CuentaValida(usuario, clave) Then Return Rechazo(Of responseCierre)(CUENTA_INCORRECTA)
        Dim delMes = documentos.Values.Where(Function(d) d.codigoEstablecimiento = codigoEstablecimiento AndAlso
                                                       d.fechaDocumento.Month = mes AndAlso d.fechaDocumento.Year = anio).ToList()
        Return New responseCierre With {.valido = True,
            .checkSum = delMes.Sum(Function(d) d.montoTotalOperacion).ToString(Globalization.CultureInfo.InvariantCulture),
            .codigoCae = Huella(String.Join(",", delMes.Select(Function(d) d.cae))),
            .codigoCrfm = Huella(String.Join(",", delMes.Select(Function(d) d.numeroDte & d.estadoDocumento)))}
    End Function

    Private Function CuentaValida(ByVal usuario As String, ByVal clave As String) As Boolean
        Return usuario = Me.usuario AndAlso clave = Me.clave
    End Function

    Private Shared Function Rechazo(Of T As {resultado, New})(ByVal descripcion As String) As T
        Dim r As New T
        r.descripcion = descripcion
        Return r
    End Function

    ''' <summary>Reads the unqualified child element of an operation as the type that ingface sends.</summary>
    Private Shared Function Leer(Of T)(ByVal op As XmlElement, ByVal nombre As String) As T
        Dim elemento = op(nombre, "")
        If elemento Is Nothing Then Return Nothing
        Return CType(Serializador(GetType(T), nombre).Deserialize(New XmlNodeReader(elemento)), T)
    End Function

    ''' <summary>One serializer for each type and element name, built once: every one built with a root stays in memory.</summary>
    Private Shared Function Serializador(ByVal tipo As Type, ByVal elemento As String) As XmlSerializer
        Return serializadores.GetOrAdd(tipo.FullName & "/" & elemento, Function(llave) New XmlSerializer(tipo, New XmlRootAttribute(elemento) With {.Namespace = ""}))
    End Function

    Private Shared Function Texto(ByVal d As dte) As String
        Dim escritor As New IO.StringWriter
        Serializador(GetType(dte), "dte").Serialize(escritor, d)
        Return escritor.ToString()
    End Function

    Private Shared Function Huella(ByVal texto As String) As String
        Using sha = SHA1.Create()
            Return BitConverter.ToString(sha.ComputeHash(Text.Encoding.UTF8.GetBytes(texto))).Replace("-", "")
        End Using
    End Function
End Class
