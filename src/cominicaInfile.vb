' Builds one electronic tax document in the shared dte field over several calls, then submits it
' through the ingface web service, and the class is exposed to COM through the ComClass attribute.
' The expected order is setDte for the header, then setDetalle once for each detail line, then
' enviaData, which wraps dte with the credentials in a requestDte and returns a comma-delimited
' result string. Nothing resets dte, so a second document built on the same instance keeps earlier
' header values and detail lines unless they are overwritten.
Option Strict On
Option Explicit On
Imports System.web.services
<Microsoft.VisualBasic.ComClass()> <System.Serializable()> _
Public Class cominicaInfile : implements inter1
    Private servicio As New ingface
    Dim dte As New dte
    Dim deta As New detalleDte
    Public Function comunicaWs(ByVal nombre As String) As String Implements inter1.comunicaWs
        ' Returns the service's hello reply unchanged; with no Try here, any communication
        ' exception reaches the caller.
        Return servicio.hello(nombre)
    End Function

    Public Function setDte(ByVal cabecera As String, ByVal perso1 As String, ByVal perso2 As String, ByVal perso3 As String, ByVal perso4 As String, ByVal perso5 As String, ByVal perso6 As String,
                           ByVal perso7 As String, ByVal perso8 As String, ByVal perso9 As String, ByVal perso10 As String, ByVal perso11 As String, ByVal perso12 As String, ByVal perso13 As String,
                           ByVal perso14 As String, ByVal perso15 As String, ByVal perso16 As String, ByVal perso17 As String, ByVal perso18 As String, ByVal perso19 As String, ByVal perso20 As String) As Boolean Implements inter1.setDte

        ' cabecera must split into at least 38 fields (indices 0 to 37); fewer raises
        ' IndexOutOfRangeException, and extra fields are ignored. Because the split is on commas,
        ' no header value can itself contain a comma.
        Dim lista() As String = cabecera.Split(","c)
        dte.idDispositivo = lista(0)
        dte.estadoDocumento = lista(1)
        dte.codigoMoneda = lista(2)
        dte.tipoDocumento = lista(3)
        dte.nitComprador = lista(4)
        dte.nitVendedor = lista(5)
        ' CBool accepts "True"/"False" or numeric text, so for example "0" gives False and "1"
        ' gives True.
        dte.regimen2989 = CBool(lista(6))
        dte.serieAutorizada = lista(7)
        dte.montoTotalOperacion = CDbl(lista(8)) ' 'monto_total_operacion
        dte.fechaDocumento = CDate(lista(9))
        ' Under the XmlSerializer convention, a value-type field whose Specified flag is False is
        ' left out of the serialized request, so setting these flags to True makes the dates and
        ' amounts be sent.
        dte.fechaAnulacionSpecified = True
        dte.fechaDocumentoSpecified = True
        dte.fechaResolucionSpecified = True
        dte.tipoCambioSpecified = True
        dte.detalleImpuestosIvaSpecified = True
        dte.importeOtrosImpuestosSpecified = True
        dte.fechaAnulacion = CDate(lista(10))
        dte.numeroDocumento = lista(11)
        dte.telefonoComprador = lista(12)
        dte.importeDescuento = Convert.ToDouble(lista(13))
        dte.importeDescuentoSpecified = True
        dte.importeTotalExento = Convert.ToDouble(lista(14))
        dte.importeTotalExentoSpecified = True
        dte.importeNetoGravado = Convert.ToDouble(lista(15))
        dte.importeNetoGravadoSpecified = True
        dte.detalleImpuestosIva = Convert.ToDouble(lista(16))
        dte.tipoCambio = Convert.ToDouble(lista(17))
        dte.direccionComercialComprador = lista(18)
        dte.serieDocumento = lista(19)
        dte.importeOtrosImpuestos = CDbl(lista(20))
        dte.numeroResolucion = lista(21)
        dte.municipioComprador = lista(22)
        dte.nombreComercialComprador = lista(23)
        dte.departamentoComprador = lista(24)
        dte.nombreComercialRazonSocialVendedor = lista(25)
        dte.nombreCompletoVendedor = lista(26)
        dte.municipioVendedor = lista(27)
        dte.departamentoVendedor = lista(28)
        dte.direccionComercialVendedor = lista(29)
        dte.fechaResolucion = Convert.ToDateTime(lista(30))
        dte.regimenISR = lista(31)
        dte.importeBruto = Convert.ToDouble(lista(32))
        dte.importeBrutoSpecified = True
        dte.nitGFACE = lista(33)
        dte.codigoEstablecimiento = lista(34)
        dte.correoComprador = lista(35)
        dte.descripcionOtroImpuesto = lista(36)
        dte.observaciones = lista(37)
        dte.personalizado_01 = perso1
        dte.personalizado_02 = perso2
        dte.personalizado_03 = perso3
        dte.personalizado_04 = perso4
        dte.personalizado_05 = perso5
        dte.personalizado_06 = perso6
        dte.personalizado_07 = perso7
        dte.personalizado_08 = perso8
        dte.personalizado_09 = perso9
        dte.personalizado_10 = perso10
        dte.personalizado_11 = perso11
        dte.personalizado_12 = perso12
        dte.personalizado_13 = perso13
        dte.personalizado_14 = perso14
        dte.personalizado_15 = perso15
        dte.personalizado_16 = perso16
        dte.personalizado_17 = perso17
        dte.personalizado_18 = perso18
        dte.personalizado_19 = perso19
        dte.personalizado_20 = perso20

        Return True
    End Function

    Public Function setDetalle(ByVal cantidad As String, ByVal codigoProducto As String, ByVal descripcion As String, ByVal montoBruto As String, ByVal precioUnitario As String, ByVal importeExento As String, ByVal importeNetoGravado As String, ByVal importeTotalOperacion As String, ByVal importeDescuento As String, ByVal unidadMedida As String, ByVal detalleImpuestoIva As String, ByVal tipoProducto As String, ByVal importeOtrosImpuestos As String, ByVal perso1 As String, ByVal perso2 As String, ByVal perso3 As String, ByVal perso4 As String, ByVal perso5 As String, ByVal perso6 As String, ByVal indice As Integer) As Boolean Implements inter1.setDetalle
        ' A new object on each call keeps array entries distinct; reusing the previous instance
        ' would make every slot point at the same line.
        deta = New detalleDte
        deta.cantidadSpecified = True
        deta.cantidad = Convert.ToDouble(cantidad)
        deta.codigoProducto = codigoProducto
        deta.detalleImpuestosIvaSpecified = True
        deta.descripcionProducto = descripcion
        deta.montoBruto = Convert.ToDouble(montoBruto)
        deta.precioUnitario = Convert.ToDouble(precioUnitario)
        deta.precioUnitarioSpecified = True
        deta.importeExento = Convert.ToDouble(importeExento)
        deta.importeExentoSpecified = True
        deta.importeNetoGravado = Convert.ToDouble(importeNetoGravado)
        deta.importeNetoGravadoSpecified = True
        deta.importeTotalOperacion = Convert.ToDouble(importeTotalOperacion)
        deta.montoDescuento = Convert.ToDouble(importeDescuento)
        deta.montoBrutoSpecified = True
        deta.montoDescuentoSpecified = True
        deta.importeTotalOperacionSpecified = True
        deta.importeOtrosImpuestosSpecified = True
        deta.unidadMedida = unidadMedida
        deta.detalleImpuestosIva = Convert.ToDouble(detalleImpuestoIva)
        deta.tipoProducto = tipoProducto
        deta.importeOtrosImpuestos = Convert.ToDouble(importeOtrosImpuestos)
        deta.personalizado_01 = perso1
        deta.personalizado_02 = perso2
        deta.personalizado_03 = perso3
        deta.personalizado_04 = perso4
        deta.personalizado_05 = perso5
        deta.personalizado_06 = perso6
        ReDim Preserve dte.detalleDte(indice)
        Me.dte.detalleDte(indice) = deta
        Return True
    End Function

    Public Function enviaData(ByVal usuario As String, ByVal clave As String) As String Implements inter1.enviaData
        ' CStr(False) is "False", so a rejected reply with no exception returns, for example,
        ' "0,<descripcion>     False".
        Dim retorna As String = CStr(False)
        Dim resu As New responseDte
        Dim peticion As New requestDte


        peticion.dte = dte
        peticion.usuario = usuario
        peticion.clave = clave
        Try
            ' The catch only replaces retorna, and resu stays the freshly constructed response.
            ' With Option Strict, valido is Boolean and defaults to False, so control reaches the
            ' Else branch and the network message follows the empty descripcion.
            resu = servicio.registrarDte(peticion)
        Catch ex As Exception
            retorna = "Error de comunicación [red] [internet] ó [Servidor GFACE] no responde"
        End Try

        If resu.valido Then
            ' Success yields "1,<numeroDte>,<cae>", so callers can split on commas to read the
            ' document number and the CAE.
            retorna = "1," & resu.numeroDte & ","
            retorna += resu.cae
        Else
            retorna = "0," & resu.descripcion & "     " + retorna

        End If
        Return retorna

    End Function

End Class
