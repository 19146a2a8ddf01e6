' Defines the XML data shapes exchanged with a SOAP web service, plus the plumbing that feeds
' results back from asynchronous calls. Requests such as requestAnulacionDte are written by
' XmlSerializer, and replies come back as resultado or one of its four subclasses. Each
' asynchronous operation finishes by handing its raw results array to a matching
' CompletedEventArgs class, which delivers it to a handler of the matching delegate type.
' My.Resources lazily builds one shared ResourceManager. My.Settings exposes one synchronized
' settings instance whose data_ingface value holds the service address. The interface inter1
' declares a separate string-based contract with four operations.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Reply type for validation. It carries the shared outcome fields from resultado plus one dte
''' element. Because resultado lists it in XmlInclude, the serializer can produce this type where a
''' resultado is declared.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://listener.ingface.com/")>  _
Public Class responseValidacion
    Inherits data.resultado
    
    ''' <summary>
    ''' Stays Nothing when the reply has no dte element; the serializer only assigns it when the
    ''' element is present.
    ''' </summary>
    Private dteField As dte
    
    ''' <summary>
    ''' Unqualified form writes and reads the child element without a namespace, even though the
    ''' containing type sits in the service namespace. If this is changed to qualified, elements
    ''' from the service would no longer match and would be dropped silently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property dte() As dte
        Get
            Return Me.dteField
        End Get
        Set
            Me.dteField = value
        End Set
    End Property
End Class

''' <summary>
''' Base of every reply type, holding the outcome that each operation reports. The four XmlInclude
''' entries let XmlSerializer write and read xsi:type for the derived replies. Removing one would
''' make that subclass fail to serialize where a resultado is expected. The fully qualified names
''' show that these types live in the root namespace data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://listener.ingface.com/"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(data.responseAnulacionDte)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(data.responseCierre)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(data.responseValidacion)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(data.responseDte))>  _
Public Class resultado
    
    ''' <summary>
    ''' Free text and description arrive as strings and are Nothing when the element is absent.
    ''' </summary>
    Private anotacionesField As String
    
    Private descripcionField As String
    
    ''' <summary>
    ''' A Boolean defaults to False and has no companion Specified flag, so it is always serialized.
    ''' A reply that omits the element deserializes as not valid.
    ''' </summary>
    Private validoField As Boolean
    
    ''' <summary>
    ''' Every element in these classes uses the unqualified form, so renaming a property changes the
    ''' element name the serializer expects on the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property anotaciones() As String
        Get
            Return Me.anotacionesField
        End Get
        Set
            Me.anotacionesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property descripcion() As String
        Get
            Return Me.descripcionField
        End Get
        Set
            Me.descripcionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property valido() As Boolean
        Get
            Return Me.validoField
        End Get
        Set
            Me.validoField = value
        End Set
    End Property
End Class

''' <summary>
''' Reply to a cancellation request. It has the same shape as responseValidacion, a resultado plus
''' one dte, but is a distinct type so that xsi:type can tell the two apart.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://listener.ingface.com/")>  _
Public Class responseAnulacionDte
    Inherits data.resultado
    
    ''' <summary>
    ''' Nothing unless the service returns a dte element in the cancellation reply.
    ''' </summary>
    Private dteField As dte
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property dte() As dte
        Get
            Return Me.dteField
        End Get
        Set
            Me.dteField = value
        End Set
    End Property
End Class

''' <summary>
''' Reply returned by both registrarDte and cargarDte, as the completed-event-args classes further
''' down show. It adds document identification and range fields on top of resultado.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://listener.ingface.com/")>  _
Public Class responseDte
    Inherits data.resultado
    
    Private caeField As String
    
    Private estadoField As String
    
    ''' <summary>
    ''' This is the only numeric field among the reply additions, and it has no Specified flag. A
    ''' missing element therefore reads as 0, and the value is always written when serializing.
    ''' </summary>
    Private numeroDocumentoField As Long
    
    Private numeroDteField As String
    
    Private rangoFinalAutorizadoField As String
    
    Private rangoInicialAutorizadoField As String
    
    Private regimenField As String
    
    ''' <summary>
    ''' The authorized range bounds and the remaining fields are kept as strings, so the client does
    ''' no numeric parsing or range checking on them.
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
    Public Property estado() As String
        Get
            Return Me.estadoField
        End Get
        Set
            Me.estadoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property numeroDocumento() As Long
        Get
            Return Me.numeroDocumentoField
        End Get
        Set
            Me.numeroDocumentoField = value
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property regimen() As String
        Get
            Return Me.regimenField
        End Get
        Set
            Me.regimenField = value
        End Set
    End Property
End Class

''' <summary>
''' Reply to the cierre operation. It adds three string fields to the shared resultado outcome, and
''' these are Nothing when the service omits them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://listener.ingface.com/")>  _
Public Class responseCierre
    Inherits data.resultado
    
    ''' <summary>
    ''' Stored exactly as received; this class does not compute or verify the checksum.
    ''' </summary>
    Private checkSumField As String
    
    Private codigoCaeField As String
    
    Private codigoCrfmField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property checkSum() As String
        Get
            Return Me.checkSumField
        End Get
        Set
            Me.checkSumField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property codigoCae() As String
        Get
            Return Me.codigoCaeField
        End Get
        Set
            Me.codigoCaeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property codigoCrfm() As String
        Get
            Return Me.codigoCrfmField
        End Get
        Set
            Me.codigoCrfmField = value
        End Set
    End Property
End Class

''' <summary>
''' Result wrapper for the asynchronous hello call. The client's completion callback builds it from
''' the object array holding the call's return values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class helloCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The return values in the order the operation defines them. Only index 0 is read here.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly, normally the client proxy, can create it. The
    ''' exception, cancelled and userState values go to AsyncCompletedEventArgs, which governs how
    ''' Result behaves.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The check runs on every read, so a handler that ignores Error still gets an exception
    ''' instead of a meaningless value.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            ' Throws InvalidOperationException when the call was cancelled, or
            ' TargetInvocationException wrapping Error when it failed. On success it returns
            ' normally.
            Me.RaiseExceptionIfNecessary
            ' With Option Strict Off, CType performs the conversion; a null element simply yields
            ' Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Completed-event args for registrarDte. They follow the same pattern as helloCompletedEventArgs,
''' but Result is typed as responseDte.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class registrarDteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Reading Result after a failed call throws rather than returning Nothing, so handlers should
    ''' test Error or Cancelled first if they must not throw.
    ''' </summary>
    Public ReadOnly Property Result() As responseDte
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),responseDte)
        End Get
    End Property
End Class

''' <summary>
''' Completed-event args for anulacionDte. The first result element is cast to responseAnulacionDte
''' after the usual error and cancellation check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class anulacionDteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As responseAnulacionDte
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),responseAnulacionDte)
        End Get
    End Property
End Class

''' <summary>
''' Completed-event args for cierre, exposing the first result as a responseCierre once the call is
''' known to have succeeded.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class cierreCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As responseCierre
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),responseCierre)
        End Get
    End Property
End Class

''' <summary>
''' Completed-event args for validacionDte. Result casts element 0 to responseValidacion, so a reply
''' of another type raises InvalidCastException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class validacionDteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As responseValidacion
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),responseValidacion)
        End Get
    End Property
End Class

''' <summary>
''' Completed-event args for cargarDte. It shares the responseDte result type with registrarDte but
''' is kept separate so each operation has its own event signature.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class cargarDteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The same guard-then-cast pattern as the other wrappers, so a failed or cancelled call throws
    ''' here instead of returning a reply.
    ''' </summary>
    Public ReadOnly Property Result() As responseDte
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),responseDte)
        End Get
    End Property
End Class

''' <summary>
''' Request sent to the cancellation operation. Every member except the date is a nullable string,
''' and a string left as Nothing is omitted from the XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://listener.ingface.com/")>  _
Public Class requestAnulacionDte
    
    Private claveField As String
    
    Private codigoEstablecimientoField As String
    
    Private conceptoField As String
    
    ''' <summary>
    ''' Date is a value type and cannot be Nothing, so whether it is sent depends on
    ''' fechaAnulacionFieldSpecified rather than on the value itself.
    ''' </summary>
    Private fechaAnulacionField As Date
    
    ''' <summary>
    ''' Defaults to False. Until a caller sets fechaAnulacionSpecified to True, the serializer
    ''' leaves fechaAnulacion out of the request.
    ''' </summary>
    Private fechaAnulacionFieldSpecified As Boolean
    
    Private numeroDteField As String
    
    Private tipoDocumentoField As String
    
    Private usuarioField As String
    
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
    Public Property concepto() As String
        Get
            Return Me.conceptoField
        End Get
        Set
            Me.conceptoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning this property does not set the Specified flag. For example, setting only
    ''' fechaAnulacion sends a request with no date element at all.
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
    
    ''' <summary>
    ''' XmlSerializer reads the propertyNameSpecified pattern to decide whether to emit
    ''' fechaAnulacion, and sets it to True when reading XML that contains the element. XmlIgnore
    ''' keeps the flag itself out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property fechaAnulacionSpecified() As Boolean
        Get
            Return Me.fechaAnulacionFieldSpecified
        End Get
        Set
            Me.fechaAnulacionFieldSpecified = value
        End Set
    End Property
    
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
    Public Property tipoDocumento() As String
        Get
            Return Me.tipoDocumentoField
        End Get
        Set
            Me.tipoDocumentoField = value
        End Set
    End Property
    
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


Namespace My.Resources
    
    ''' <summary>
    ''' Strongly typed access to the assembly's embedded resources. HideModuleName lets callers
    ''' write My.Resources.X without naming the module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module Resources
        
        ''' <summary>
        ''' Nothing until the first read of ResourceManager, then kept for the life of the
        ''' AppDomain.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager
        
        ''' <summary>
        ''' When this is Nothing, resource lookups that pass it fall back to the current thread's
        ''' CurrentUICulture.
        ''' </summary>
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' Lazy creation: the manager is built on first use, and later reads return the
                ' cached instance.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' The base name data.Resources must match the root namespace plus the resource
                    ' file name. If the assembly is renamed without updating it, every lookup
                    ' fails with MissingManifestResourceException.
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("data.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Remplaza la propiedad CurrentUICulture del subproceso actual para todas las
        '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                ' Only stores and returns the override; nothing here reacts to a change.
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
    End Module
End Namespace

Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' Created once when the type initializes. Synchronized wraps it so that concurrent reads
        ''' and writes of settings from several threads are serialized.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
        ''' <summary>
        ''' Every caller, including My.Settings, shares this single instance.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        ''' <summary>
        ''' Application-scoped, so the value comes from the application configuration file and is
        ''' read-only at runtime. The WebServiceUrl marker identifies it as the service endpoint.
        ''' The DefaultSettingValue applies only when the configuration has no entry.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://50.97.221.2:8089/listener/ingface")>  _
        Public ReadOnly Property data_ingface() As String
            Get
                ' The base indexer returns Object, so the value is cast back to String; the key
                ' must match the property name exactly.
                Return CType(Me("data_ingface"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    ''' <summary>
    ''' Supplies the My.Settings shortcut. HideModuleName lets callers write My.Settings without the
    ''' module name.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.data.My.MySettings
            Get
                ' Returns the shared synchronized instance, so My.Settings and MySettings.Default
                ' are the same object.
                Return Global.data.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace


''' <summary>
''' Handler type for the hello completion event. The sender is the client that raised it, and e
''' carries the String result or the error.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub helloCompletedEventHandler(ByVal sender As Object, ByVal e As helloCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub registrarDteCompletedEventHandler(ByVal sender As Object, ByVal e As registrarDteCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub anulacionDteCompletedEventHandler(ByVal sender As Object, ByVal e As anulacionDteCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub cierreCompletedEventHandler(ByVal sender As Object, ByVal e As cierreCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub validacionDteCompletedEventHandler(ByVal sender As Object, ByVal e As validacionDteCompletedEventArgs)

''' <summary>
''' The six handler delegates each pair one operation with its own CompletedEventArgs type, so a
''' handler written for one operation cannot be attached to another operation's event.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432")>  _
Public Delegate Sub cargarDteCompletedEventHandler(ByVal sender As Object, ByVal e As cargarDteCompletedEventArgs)

''' <summary>
''' A contract whose implementers are not shown. Every business value passes as a String, so
''' formatting and parsing of amounts and quantities is decided by the implementation, not by the
''' types.
''' </summary>
Public Interface inter1
    Function comunicaWs(ByVal nombre As String) As String
    ''' <summary>
    ''' Takes cabeceraT plus twenty positional strings, perso1 through perso20, and reports its
    ''' outcome as a Boolean. Callers must keep the argument order exactly.
    ''' </summary>
    Function setDte(ByVal cabeceraT As String, ByVal perso1 As String, ByVal perso2 As String, ByVal perso3 As String, ByVal perso4 As String, ByVal perso5 As String, ByVal perso6 As String, ByVal perso7 As String, ByVal perso8 As String, ByVal perso9 As String, ByVal perso10 As String, ByVal perso11 As String, ByVal perso12 As String, ByVal perso13 As String, ByVal perso14 As String, ByVal perso15 As String, ByVal perso16 As String, ByVal perso17 As String, ByVal perso18 As String, ByVal perso19 As String, ByVal perso20 As String) As Boolean
    ''' <summary>
    ''' Takes thirteen named line fields, six perso strings and an Integer indice, twenty parameters
    ''' in all, and returns a Boolean. indice is the only non-string parameter.
    ''' </summary>
    Function setDetalle(ByVal cantidad As String, ByVal codigoProducto As String, ByVal descripcion As String, ByVal montoBruto As String, ByVal precioUnitario As String, ByVal importeExento As String, ByVal importeNetoGravado As String, ByVal importeTotalOperacion As String, ByVal importeDescuento As String, ByVal unidadMedida As String, ByVal detalleImpuestoIva As String, ByVal tipoProducto As String, ByVal importeOtrosImpuestos As String, ByVal perso1 As String, ByVal perso2 As String, ByVal perso3 As String, ByVal perso4 As String, ByVal perso5 As String, ByVal perso6 As String, ByVal indice As Integer) As Boolean
    ''' <summary>
    ''' Takes a user and key pair and returns a String; the meaning of that string is defined by the
    ''' implementation.
    ''' </summary>
    Function enviaData(ByVal usuario As String, ByVal clave As String) As String
End Interface
