' Defines the data shapes exchanged with an XML web service. dte carries one document's header,
' parties, amounts, dates and twenty free-text slots, and holds its line items as an array of
' detalleDte; requestValidacion carries the six strings sent when asking for validation. None of
' the types computes or checks anything: each property only reads or writes its backing field, and
' XmlSerializer walks the public properties to write or read unqualified child elements in the
' declared namespace. A caller fills a dte and attaches its detalleDte array. For every optional
' number or date it wants sent, the caller must also set the matching Specified flag, because
' XmlSerializer omits the element otherwise; when a reply is read, the same flags report which of
' those elements were present.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Serializable lets the runtime formatters copy the private fields, DebuggerStepThrough makes the
''' debugger step over these accessor bodies, and XmlType puts the type in the service namespace so
''' that serialized names line up. Each element is named after its property, because only detalleDte
''' passes an explicit name. Renaming a property therefore renames its element on the wire.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://listener.ingface.com/")>  _
Public Class dte
    
    ''' <summary>
    ''' Backing field for cae. Like every String field in these classes it starts as Nothing, and
    ''' XmlSerializer leaves a Nothing string out of the output entirely instead of writing an empty
    ''' element.
    ''' </summary>
    Private caeField As String
    
    Private codigoEstablecimientoField As String
    
    Private codigoMonedaField As String
    
    Private correoCompradorField As String
    
    Private departamentoCompradorField As String
    
    Private departamentoVendedorField As String
    
    Private descripcionOtroImpuestoField As String
    
    ''' <summary>
    ''' Holds the line items. When it is Nothing, no detalleDte elements are written. The getter
    ''' hands back this same array reference, so changing an item after assignment changes what this
    ''' dte serializes.
    ''' </summary>
    Private detalleDteField() As detalleDte
    
    ''' <summary>
    ''' Paired with detalleImpuestosIvaFieldSpecified. The Double defaults to 0, so the flag is the
    ''' only way to tell a value that was never sent from a real zero.
    ''' </summary>
    Private detalleImpuestosIvaField As Double
    
    ''' <summary>
    ''' Starts False. XmlSerializer reads the public detalleImpuestosIvaSpecified property and
    ''' writes the element only when it is True. During deserialization it sets the flag True
    ''' whenever the element is present in the input.
    ''' </summary>
    Private detalleImpuestosIvaFieldSpecified As Boolean
    
    Private direccionComercialCompradorField As String
    
    Private direccionComercialVendedorField As String
    
    Private estadoDocumentoField As String
    
    ''' <summary>
    ''' A Date defaults to its minimum value. If fechaAnulacionFieldSpecified is set True without
    ''' assigning a date, that minimum value is what gets serialized.
    ''' </summary>
    Private fechaAnulacionField As Date
    
    Private fechaAnulacionFieldSpecified As Boolean
    
    Private fechaDocumentoField As Date
    
    Private fechaDocumentoFieldSpecified As Boolean
    
    Private fechaResolucionField As Date
    
    Private fechaResolucionFieldSpecified As Boolean
    
    Private idDispositivoField As String
    
    ''' <summary>
    ''' The same value-plus-flag pair as detalleImpuestosIvaField. Assigning importeBruto alone
    ''' changes nothing on the wire until importeBrutoFieldSpecified is True.
    ''' </summary>
    Private importeBrutoField As Double
    
    Private importeBrutoFieldSpecified As Boolean
    
    Private importeDescuentoField As Double
    
    Private importeDescuentoFieldSpecified As Boolean
    
    Private importeNetoGravadoField As Double
    
    Private importeNetoGravadoFieldSpecified As Boolean
    
    Private importeOtrosImpuestosField As Double
    
    Private importeOtrosImpuestosFieldSpecified As Boolean
    
    Private importeTotalExentoField As Double
    
    Private importeTotalExentoFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unlike the other header amounts, this Double has no Specified companion. XmlSerializer
    ''' therefore writes it on every serialization, and an unassigned value goes out as 0.
    ''' </summary>
    Private montoTotalOperacionField As Double
    
    Private municipioCompradorField As String
    
    Private municipioVendedorField As String
    
    Private nitCompradorField As String
    
    Private nitGFACEField As String
    
    Private nitVendedorField As String
    
    Private nombreComercialCompradorField As String
    
    Private nombreComercialRazonSocialVendedorField As String
    
    Private nombreCompletoVendedorField As String
    
    Private numeroDocumentoField As String
    
    Private numeroDteField As String
    
    Private numeroResolucionField As String
    
    Private observacionesField As String
    
    ''' <summary>
    ''' The first of twenty free-text slots on the header. The class gives them no meaning and no
    ''' format; each is omitted from the output while it is Nothing.
    ''' </summary>
    Private personalizado_01Field As String
    
    Private personalizado_02Field As String
    
    Private personalizado_03Field As String
    
    Private personalizado_04Field As String
    
    Private personalizado_05Field As String
    
    Private personalizado_06Field As String
    
    Private personalizado_07Field As String
    
    Private personalizado_08Field As String
    
    Private personalizado_09Field As String
    
    Private personalizado_10Field As String
    
    Private personalizado_11Field As String
    
    Private personalizado_12Field As String
    
    Private personalizado_13Field As String
    
    Private personalizado_14Field As String
    
    Private personalizado_15Field As String
    
    Private personalizado_16Field As String
    
    Private personalizado_17Field As String
    
    Private personalizado_18Field As String
    
    Private personalizado_19Field As String
    
    Private personalizado_20Field As String
    
    Private rangoFinalAutorizadoField As String
    
    Private rangoInicialAutorizadoField As String
    
    ''' <summary>
    ''' A Boolean with no Specified companion. It is written as false whenever the caller never sets
    ''' it, and a reply without this element leaves it False.
    ''' </summary>
    Private regimen2989Field As Boolean
    
    Private regimenISRField As String
    
    Private serieAutorizadaField As String
    
    Private serieDocumentoField As String
    
    Private telefonoCompradorField As String
    
    ''' <summary>
    ''' Follows the same pairing as the other optional Doubles: the value is sent only while
    ''' tipoCambioFieldSpecified is True.
    ''' </summary>
    Private tipoCambioField As Double
    
    Private tipoCambioFieldSpecified As Boolean
    
    Private tipoDocumentoField As String
    
    ''' <summary>
    ''' Form Unqualified writes the element name with no namespace prefix inside the parent element.
    ''' Every property in these classes uses the same form, so all children of a dte share that
    ''' unprefixed style.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property cae() As String
        Get
            Return Me.caeField
        End Get
        Set
            Me.caeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property codigoEstablecimiento() As String
        Get
            Return Me.codigoEstablecimientoField
        End Get
        Set
            Me.codigoEstablecimientoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property codigoMoneda() As String
        Get
            Return Me.codigoMonedaField
        End Get
        Set
            Me.codigoMonedaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property correoComprador() As String
        Get
            Return Me.correoCompradorField
        End Get
        Set
            Me.correoCompradorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property departamentoComprador() As String
        Get
            Return Me.departamentoCompradorField
        End Get
        Set
            Me.departamentoCompradorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property departamentoVendedor() As String
        Get
            Return Me.departamentoVendedorField
        End Get
        Set
            Me.departamentoVendedorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property descripcionOtroImpuesto() As String
        Get
            Return Me.descripcionOtroImpuestoField
        End Get
        Set
            Me.descripcionOtroImpuestoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlElement on an array writes each item as a sibling detalleDte element directly inside dte,
    ''' with no wrapping element. IsNullable True makes a Nothing entry appear as an element marked
    ''' xsi:nil instead of being dropped. For example, a three-item array whose second entry is
    ''' Nothing produces three detalleDte elements, and the middle one is nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("detalleDte", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True)>  _
    Public Property detalleDte() As detalleDte()
        Get
            Return Me.detalleDteField
        End Get
        Set
            Me.detalleDteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property detalleImpuestosIva() As Double
        Get
            Return Me.detalleImpuestosIvaField
        End Get
        Set
            Me.detalleImpuestosIvaField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself off the wire. XmlSerializer links it to detalleImpuestosIva
    ''' only through the name plus the Specified suffix. Renaming either property breaks that link,
    ''' and the value would then be written every time.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property detalleImpuestosIvaSpecified() As Boolean
        Get
            Return Me.detalleImpuestosIvaFieldSpecified
        End Get
        Set
            Me.detalleImpuestosIvaFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property direccionComercialComprador() As String
        Get
            Return Me.direccionComercialCompradorField
        End Get
        Set
            Me.direccionComercialCompradorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property direccionComercialVendedor() As String
        Get
            Return Me.direccionComercialVendedorField
        End Get
        Set
            Me.direccionComercialVendedorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property estadoDocumento() As String
        Get
            Return Me.estadoDocumentoField
        End Get
        Set
            Me.estadoDocumentoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as an xs:dateTime text value, but only while fechaAnulacionSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property fechaAnulacion() As Date
        Get
            Return Me.fechaAnulacionField
        End Get
        Set
            Me.fechaAnulacionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property fechaAnulacionSpecified() As Boolean
        Get
            Return Me.fechaAnulacionFieldSpecified
        End Get
        Set
            Me.fechaAnulacionFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning a Date here does not send it on its own. For instance, setting fechaDocumento and
    ''' leaving fechaDocumentoSpecified False produces a dte with no fechaDocumento element at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property fechaDocumento() As Date
        Get
            Return Me.fechaDocumentoField
        End Get
        Set
            Me.fechaDocumentoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' When a reply is read, this flag turns True only if the fechaDocumento element was present.
    ''' Check it before trusting fechaDocumento, which otherwise still holds the Date default.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property fechaDocumentoSpecified() As Boolean
        Get
            Return Me.fechaDocumentoFieldSpecified
        End Get
        Set
            Me.fechaDocumentoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property fechaResolucion() As Date
        Get
            Return Me.fechaResolucionField
        End Get
        Set
            Me.fechaResolucionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property fechaResolucionSpecified() As Boolean
        Get
            Return Me.fechaResolucionFieldSpecified
        End Get
        Set
            Me.fechaResolucionFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property idDispositivo() As String
        Get
            Return Me.idDispositivoField
        End Get
        Set
            Me.idDispositivoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: setting importeBruto to 150.5 while importeBrutoSpecified stays False writes no
    ''' importeBruto element. Setting the flag True then writes the element with 150.5. A present
    ''' element holding 0 reads back as 0 with the flag True, while an absent one reads back as 0
    ''' with the flag False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property importeBruto() As Double
        Get
            Return Me.importeBrutoField
        End Get
        Set
            Me.importeBrutoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property importeBrutoSpecified() As Boolean
        Get
            Return Me.importeBrutoFieldSpecified
        End Get
        Set
            Me.importeBrutoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing in this class relates importeDescuento to importeBruto or importeNetoGravado. Each
    ''' amount holds exactly what the caller assigned, and any arithmetic between them is left to
    ''' whoever fills the object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property importeDescuento() As Double
        Get
            Return Me.importeDescuentoField
        End Get
        Set
            Me.importeDescuentoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property importeDescuentoSpecified() As Boolean
        Get
            Return Me.importeDescuentoFieldSpecified
        End Get
        Set
            Me.importeDescuentoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property importeNetoGravado() As Double
        Get
            Return Me.importeNetoGravadoField
        End Get
        Set
            Me.importeNetoGravadoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property importeNetoGravadoSpecified() As Boolean
        Get
            Return Me.importeNetoGravadoFieldSpecified
        End Get
        Set
            Me.importeNetoGravadoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property importeOtrosImpuestos() As Double
        Get
            Return Me.importeOtrosImpuestosField
        End Get
        Set
            Me.importeOtrosImpuestosField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property importeOtrosImpuestosSpecified() As Boolean
        Get
            Return Me.importeOtrosImpuestosFieldSpecified
        End Get
        Set
            Me.importeOtrosImpuestosFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Has its own Specified flag, separate from the others. Sending importeNetoGravado does not
    ''' cause importeTotalExento to be sent; each flag is set on its own.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property importeTotalExento() As Double
        Get
            Return Me.importeTotalExentoField
        End Get
        Set
            Me.importeTotalExentoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property importeTotalExentoSpecified() As Boolean
        Get
            Return Me.importeTotalExentoFieldSpecified
        End Get
        Set
            Me.importeTotalExentoFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Because this property is always serialized, a reply that lacks the element leaves the field
    ''' at its default. That cannot be told apart from a reply that carries an explicit 0.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property montoTotalOperacion() As Double
        Get
            Return Me.montoTotalOperacionField
        End Get
        Set
            Me.montoTotalOperacionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property municipioComprador() As String
        Get
            Return Me.municipioCompradorField
        End Get
        Set
            Me.municipioCompradorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property municipioVendedor() As String
        Get
            Return Me.municipioVendedorField
        End Get
        Set
            Me.municipioVendedorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as a String, so leading zeros and letters pass through unchanged. No format or check
    ''' digit is tested here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nitComprador() As String
        Get
            Return Me.nitCompradorField
        End Get
        Set
            Me.nitCompradorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain string element, written only when it is not Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nitGFACE() As String
        Get
            Return Me.nitGFACEField
        End Get
        Set
            Me.nitGFACEField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nitVendedor() As String
        Get
            Return Me.nitVendedorField
        End Get
        Set
            Me.nitVendedorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nombreComercialComprador() As String
        Get
            Return Me.nombreComercialCompradorField
        End Get
        Set
            Me.nombreComercialCompradorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nombreComercialRazonSocialVendedor() As String
        Get
            Return Me.nombreComercialRazonSocialVendedorField
        End Get
        Set
            Me.nombreComercialRazonSocialVendedorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nombreCompletoVendedor() As String
        Get
            Return Me.nombreCompletoVendedorField
        End Get
        Set
            Me.nombreCompletoVendedorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property numeroDocumento() As String
        Get
            Return Me.numeroDocumentoField
        End Get
        Set
            Me.numeroDocumentoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' numeroDte also appears on requestValidacion, but the two are unrelated fields. A validation
    ''' request carries only what the caller copies into it from a dte.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property numeroDte() As String
        Get
            Return Me.numeroDteField
        End Get
        Set
            Me.numeroDteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property numeroResolucion() As String
        Get
            Return Me.numeroResolucionField
        End Get
        Set
            Me.numeroResolucionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property observaciones() As String
        Get
            Return Me.observacionesField
        End Get
        Set
            Me.observacionesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each personalizado property maps to its own element, named after the property. None is
    ''' validated, trimmed or combined with another slot.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_01() As String
        Get
            Return Me.personalizado_01Field
        End Get
        Set
            Me.personalizado_01Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_02() As String
        Get
            Return Me.personalizado_02Field
        End Get
        Set
            Me.personalizado_02Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_03() As String
        Get
            Return Me.personalizado_03Field
        End Get
        Set
            Me.personalizado_03Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_04() As String
        Get
            Return Me.personalizado_04Field
        End Get
        Set
            Me.personalizado_04Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_05() As String
        Get
            Return Me.personalizado_05Field
        End Get
        Set
            Me.personalizado_05Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_06() As String
        Get
            Return Me.personalizado_06Field
        End Get
        Set
            Me.personalizado_06Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_07() As String
        Get
            Return Me.personalizado_07Field
        End Get
        Set
            Me.personalizado_07Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_08() As String
        Get
            Return Me.personalizado_08Field
        End Get
        Set
            Me.personalizado_08Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_09() As String
        Get
            Return Me.personalizado_09Field
        End Get
        Set
            Me.personalizado_09Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_10() As String
        Get
            Return Me.personalizado_10Field
        End Get
        Set
            Me.personalizado_10Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_11() As String
        Get
            Return Me.personalizado_11Field
        End Get
        Set
            Me.personalizado_11Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_12() As String
        Get
            Return Me.personalizado_12Field
        End Get
        Set
            Me.personalizado_12Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_13() As String
        Get
            Return Me.personalizado_13Field
        End Get
        Set
            Me.personalizado_13Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_14() As String
        Get
            Return Me.personalizado_14Field
        End Get
        Set
            Me.personalizado_14Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_15() As String
        Get
            Return Me.personalizado_15Field
        End Get
        Set
            Me.personalizado_15Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_16() As String
        Get
            Return Me.personalizado_16Field
        End Get
        Set
            Me.personalizado_16Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_17() As String
        Get
            Return Me.personalizado_17Field
        End Get
        Set
            Me.personalizado_17Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_18() As String
        Get
            Return Me.personalizado_18Field
        End Get
        Set
            Me.personalizado_18Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_19() As String
        Get
            Return Me.personalizado_19Field
        End Get
        Set
            Me.personalizado_19Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last header slot. Together with the nineteen before it, it gives up to twenty optional
    ''' string elements per dte, each written only when non-Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_20() As String
        Get
            Return Me.personalizado_20Field
        End Get
        Set
            Me.personalizado_20Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' Both range bounds are plain strings sent as given. Nothing here compares them with each
    ''' other or with numeroDocumento.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property rangoFinalAutorizado() As String
        Get
            Return Me.rangoFinalAutorizadoField
        End Get
        Set
            Me.rangoFinalAutorizadoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property rangoInicialAutorizado() As String
        Get
            Return Me.rangoInicialAutorizadoField
        End Get
        Set
            Me.rangoInicialAutorizadoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Has no Specified flag, so false is sent explicitly whenever the caller leaves it unset.
    ''' Receivers cannot tell "not stated" from false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property regimen2989() As Boolean
        Get
            Return Me.regimen2989Field
        End Get
        Set
            Me.regimen2989Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property regimenISR() As String
        Get
            Return Me.regimenISRField
        End Get
        Set
            Me.regimenISRField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property serieAutorizada() As String
        Get
            Return Me.serieAutorizadaField
        End Get
        Set
            Me.serieAutorizadaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property serieDocumento() As String
        Get
            Return Me.serieDocumentoField
        End Get
        Set
            Me.serieDocumentoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property telefonoComprador() As String
        Get
            Return Me.telefonoCompradorField
        End Get
        Set
            Me.telefonoCompradorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Sent only when tipoCambioSpecified is True. Example: a caller that sets tipoCambio to 7.8
    ''' but not the flag sends no tipoCambio element, so the receiver sees it as missing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property tipoCambio() As Double
        Get
            Return Me.tipoCambioField
        End Get
        Set
            Me.tipoCambioField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property tipoCambioSpecified() As Boolean
        Get
            Return Me.tipoCambioFieldSpecified
        End Get
        Set
            Me.tipoCambioFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain string, written when non-Nothing. This class does not restrict it to any set of
    ''' values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property tipoDocumento() As String
        Get
            Return Me.tipoDocumentoField
        End Get
        Set
            Me.tipoDocumentoField = value
        End Set
    End Property
End Class

''' <summary>
''' One line item of a dte. It holds no reference back to its parent, so the same instance placed in
''' two dte arrays is written under both.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://listener.ingface.com/")>  _
Public Class detalleDte
    
    ''' <summary>
    ''' Every Double in this class has a Specified partner. Unlike montoTotalOperacion on the
    ''' header, no line amount is written unless its flag has been set True.
    ''' </summary>
    Private cantidadField As Double
    
    Private cantidadFieldSpecified As Boolean
    
    Private codigoProductoField As String
    
    Private descripcionProductoField As String
    
    ''' <summary>
    ''' Independent of the dte property with the same name. Nothing sums line values into the
    ''' header, so header totals stay whatever the caller sets.
    ''' </summary>
    Private detalleImpuestosIvaField As Double
    
    Private detalleImpuestosIvaFieldSpecified As Boolean
    
    Private importeExentoField As Double
    
    Private importeExentoFieldSpecified As Boolean
    
    Private importeNetoGravadoField As Double
    
    Private importeNetoGravadoFieldSpecified As Boolean
    
    Private importeOtrosImpuestosField As Double
    
    Private importeOtrosImpuestosFieldSpecified As Boolean
    
    ''' <summary>
    ''' Not derived from cantidad, precioUnitario or montoDescuento. For example, cantidad 2 and
    ''' precioUnitario 10 leave this at 0, and unsent, until the caller assigns it and sets
    ''' importeTotalOperacionSpecified.
    ''' </summary>
    Private importeTotalOperacionField As Double
    
    Private importeTotalOperacionFieldSpecified As Boolean
    
    Private montoBrutoField As Double
    
    Private montoBrutoFieldSpecified As Boolean
    
    Private montoDescuentoField As Double
    
    Private montoDescuentoFieldSpecified As Boolean
    
    ''' <summary>
    ''' The first of six free-text slots per line. Each slot is omitted when Nothing and has no
    ''' meaning imposed by this class.
    ''' </summary>
    Private personalizado_01Field As String
    
    Private personalizado_02Field As String
    
    Private personalizado_03Field As String
    
    Private personalizado_04Field As String
    
    Private personalizado_05Field As String
    
    Private personalizado_06Field As String
    
    Private precioUnitarioField As Double
    
    Private precioUnitarioFieldSpecified As Boolean
    
    Private tipoProductoField As String
    
    Private unidadMedidaField As String
    
    ''' <summary>
    ''' A Double, so fractional quantities are allowed. It reaches the wire only together with
    ''' cantidadSpecified True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property cantidad() As Double
        Get
            Return Me.cantidadField
        End Get
        Set
            Me.cantidadField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Read back as True only when the cantidad element was present in the input. A False flag
    ''' means cantidad still holds its 0 default rather than a received value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property cantidadSpecified() As Boolean
        Get
            Return Me.cantidadFieldSpecified
        End Get
        Set
            Me.cantidadFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property codigoProducto() As String
        Get
            Return Me.codigoProductoField
        End Get
        Set
            Me.codigoProductoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property descripcionProducto() As String
        Get
            Return Me.descripcionProductoField
        End Get
        Set
            Me.descripcionProductoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property detalleImpuestosIva() As Double
        Get
            Return Me.detalleImpuestosIvaField
        End Get
        Set
            Me.detalleImpuestosIvaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property detalleImpuestosIvaSpecified() As Boolean
        Get
            Return Me.detalleImpuestosIvaFieldSpecified
        End Get
        Set
            Me.detalleImpuestosIvaFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property importeExento() As Double
        Get
            Return Me.importeExentoField
        End Get
        Set
            Me.importeExentoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property importeExentoSpecified() As Boolean
        Get
            Return Me.importeExentoFieldSpecified
        End Get
        Set
            Me.importeExentoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property importeNetoGravado() As Double
        Get
            Return Me.importeNetoGravadoField
        End Get
        Set
            Me.importeNetoGravadoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property importeNetoGravadoSpecified() As Boolean
        Get
            Return Me.importeNetoGravadoFieldSpecified
        End Get
        Set
            Me.importeNetoGravadoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property importeOtrosImpuestos() As Double
        Get
            Return Me.importeOtrosImpuestosField
        End Get
        Set
            Me.importeOtrosImpuestosField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property importeOtrosImpuestosSpecified() As Boolean
        Get
            Return Me.importeOtrosImpuestosFieldSpecified
        End Get
        Set
            Me.importeOtrosImpuestosFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property importeTotalOperacion() As Double
        Get
            Return Me.importeTotalOperacionField
        End Get
        Set
            Me.importeTotalOperacionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property importeTotalOperacionSpecified() As Boolean
        Get
            Return Me.importeTotalOperacionFieldSpecified
        End Get
        Set
            Me.importeTotalOperacionFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The same pattern as cantidad. Assign the value and set montoBrutoSpecified, or the element
    ''' is left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property montoBruto() As Double
        Get
            Return Me.montoBrutoField
        End Get
        Set
            Me.montoBrutoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property montoBrutoSpecified() As Boolean
        Get
            Return Me.montoBrutoFieldSpecified
        End Get
        Set
            Me.montoBrutoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property montoDescuento() As Double
        Get
            Return Me.montoDescuentoField
        End Get
        Set
            Me.montoDescuentoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property montoDescuentoSpecified() As Boolean
        Get
            Return Me.montoDescuentoFieldSpecified
        End Get
        Set
            Me.montoDescuentoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_01() As String
        Get
            Return Me.personalizado_01Field
        End Get
        Set
            Me.personalizado_01Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_02() As String
        Get
            Return Me.personalizado_02Field
        End Get
        Set
            Me.personalizado_02Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_03() As String
        Get
            Return Me.personalizado_03Field
        End Get
        Set
            Me.personalizado_03Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_04() As String
        Get
            Return Me.personalizado_04Field
        End Get
        Set
            Me.personalizado_04Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_05() As String
        Get
            Return Me.personalizado_05Field
        End Get
        Set
            Me.personalizado_05Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property personalizado_06() As String
        Get
            Return Me.personalizado_06Field
        End Get
        Set
            Me.personalizado_06Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' No relation to montoBruto is enforced. A line may carry a unit price without a gross amount,
    ''' or the reverse, and each is sent only with its own flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property precioUnitario() As Double
        Get
            Return Me.precioUnitarioField
        End Get
        Set
            Me.precioUnitarioField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property precioUnitarioSpecified() As Boolean
        Get
            Return Me.precioUnitarioFieldSpecified
        End Get
        Set
            Me.precioUnitarioFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain string with no allowed values enforced here. Like unidadMedida, it is written only
    ''' when non-Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property tipoProducto() As String
        Get
            Return Me.tipoProductoField
        End Get
        Set
            Me.tipoProductoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property unidadMedida() As String
        Get
            Return Me.unidadMedidaField
        End Get
        Set
            Me.unidadMedidaField = value
        End Set
    End Property
End Class

''' <summary>
''' A request shape with six String fields and no number or date members, so it needs no Specified
''' flags. Each field is written when non-Nothing and left out when Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://listener.ingface.com/")>  _
Public Class requestValidacion
    
    ''' <summary>
    ''' Held and serialized as an ordinary string element, exactly like the other five fields of
    ''' this request.
    ''' </summary>
    Private claveField As String
    
    Private codigoEstablecimientoField As String
    
    ''' <summary>
    ''' Separate from dte.nitComprador. To match an existing document, the caller has to copy the
    ''' value across.
    ''' </summary>
    Private nitCompradorField As String
    
    Private nitVendedorField As String
    
    Private numeroDteField As String
    
    Private usuarioField As String
    
    ''' <summary>
    ''' Unqualified like every other element here, so it appears without a prefix inside the request
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property clave() As String
        Get
            Return Me.claveField
        End Get
        Set
            Me.claveField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property codigoEstablecimiento() As String
        Get
            Return Me.codigoEstablecimientoField
        End Get
        Set
            Me.codigoEstablecimientoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nitComprador() As String
        Get
            Return Me.nitCompradorField
        End Get
        Set
            Me.nitCompradorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property nitVendedor() As String
        Get
            Return Me.nitVendedorField
        End Get
        Set
            Me.nitVendedorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A String, so any leading zeros or separators in the value are sent exactly as assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property numeroDte() As String
        Get
            Return Me.numeroDteField
        End Get
        Set
            Me.numeroDteField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last request field. Like the rest, it is omitted when Nothing, so the request carries
    ''' only the keys the caller filled in.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property usuario() As String
        Get
            Return Me.usuarioField
        End Get
        Set
            Me.usuarioField = value
        End Set
    End Property
End Class
