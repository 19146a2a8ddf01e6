Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Acts as a SOAP client proxy on top of SoapHttpClientProtocol for a service bound as
''' ingfacePortBinding, exposing six operations: hello, registrarDte, anulacionDte, cierre,
''' validacionDte and cargarDte. Each operation can be called three ways: as a blocking call through
''' Invoke, as a Begin/End pair through BeginInvoke and EndInvoke, or through an Async method. An
''' Async call completes through a lazily bound SendOrPostCallback field and a private
''' On...OperationCompleted handler, which raises the matching ...Completed event. All three paths
''' send the arguments as a positional object array and read the reply from element 0 of the
''' returned array. requestDte, defined below, is the request type that registrarDte and cargarDte
''' send.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(resultado)),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ingfacePortBinding", [Namespace]:="http://listener.ingface.com/")>  _
Public Class ingface
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' There is one completion delegate per operation. Each starts as Nothing, is bound on the
    ''' first Async call of that operation, and is reused for every later call on the same instance.
    ''' </summary>
    Private helloOperationCompleted As System.Threading.SendOrPostCallback
    
    Private registrarDteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private anulacionDteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private cierreOperationCompleted As System.Threading.SendOrPostCallback
    
    Private validacionDteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private cargarDteOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The endpoint is read from the application setting data_ingface when the proxy is built.
    ''' Assigning Url afterwards redirects later calls from this instance.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Reading the setting here means each new proxy picks up the currently configured value.
        ' Nothing else in this class changes Url.
        Me.Url = Global.data.My.MySettings.Default.data_ingface
    End Sub
    
    ''' <summary>
    ''' These events are raised only for calls started through the ...Async methods. Blocking and
    ''' Begin/End calls report through their return value or callback instead.
    ''' </summary>
    Public Event helloCompleted As helloCompletedEventHandler
    
    Public Event registrarDteCompleted As registrarDteCompletedEventHandler
    
    Public Event anulacionDteCompleted As anulacionDteCompletedEventHandler
    
    Public Event cierreCompleted As cierreCompletedEventHandler
    
    Public Event validacionDteCompleted As validacionDteCompletedEventHandler
    
    Public Event cargarDteCompleted As cargarDteCompletedEventHandler
    
    ''' <summary>
    ''' The SOAP action is empty, and the parameters are wrapped in a literal element named after
    ''' the operation, with unqualified argument and return elements. The element names here must
    ''' therefore match the service contract exactly.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://listener.ingface.com/", ResponseNamespace:="http://listener.ingface.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function hello(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal name As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> String
        ' Invoke finds this method by the name string and serializes the array against its
        ' parameters by position. The string must equal the method name, and the array order must
        ' match the parameter list. A SOAP fault surfaces here as an exception, not as a result.
        Dim results() As Object = Me.Invoke("hello", New Object() {name})
        ' The return value sits at index 0. A missing return element gives Nothing, and a value of
        ' any other type makes CType throw.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking. The IAsyncResult must later be passed to Endhello,
    ''' and the callback, if one is given, runs when the response arrives.
    ''' </summary>
    Public Function Beginhello(ByVal name As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("hello", New Object() {name}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' EndInvoke waits for the call if it has not finished yet, and it rethrows here any transport
    ''' or SOAP fault from the request.
    ''' </summary>
    Public Function Endhello(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' This overload forwards Nothing as userState, which leaves no distinct token that CancelAsync
    ''' can use to single out this call.
    ''' </summary>
    Public Overloads Sub helloAsync(ByVal name As String)
        Me.helloAsync(name, Nothing)
    End Sub
    
    Public Overloads Sub helloAsync(ByVal name As String, ByVal userState As Object)
        ' Binding the delegate once avoids creating one per call. The same delegate serves all
        ' concurrent hello calls, and they are told apart only by their userState.
        If (Me.helloOperationCompleted Is Nothing) Then
            Me.helloOperationCompleted = AddressOf Me.OnhelloOperationCompleted
        End If
        ' The base class posts the completion back through the synchronization context captured at
        ' this call. When started on a UI thread, the handler and the event therefore run on that
        ' thread.
        Me.InvokeAsync("hello", New Object() {name}, Me.helloOperationCompleted, userState)
    End Sub
    
    Private Sub OnhelloOperationCompleted(ByVal arg As Object)
        ' helloCompletedEvent is the backing delegate of the helloCompleted event. Checking it
        ' skips the cast and the argument allocation when nobody has subscribed.
        If (Not (Me.helloCompletedEvent) Is Nothing) Then
            ' arg is the InvokeCompletedEventArgs that the base class passes to the delegate
            ' registered in helloAsync. Its Results array carries the reply, which the typed event
            ' args expose to subscribers.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent helloCompleted(Me, New helloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' registrarDte and cargarDte both send a requestDte and both return a responseDte. cargarDte
    ''' differs only by the extra anexo string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://listener.ingface.com/", ResponseNamespace:="http://listener.ingface.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function registrarDte(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal dte As requestDte) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> responseDte
        Dim results() As Object = Me.Invoke("registrarDte", New Object() {dte})
        Return CType(results(0),responseDte)
    End Function
    
    Public Function BeginregistrarDte(ByVal dte As requestDte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("registrarDte", New Object() {dte}, callback, asyncState)
    End Function
    
    Public Function EndregistrarDte(ByVal asyncResult As System.IAsyncResult) As responseDte
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),responseDte)
    End Function
    
    Public Overloads Sub registrarDteAsync(ByVal dte As requestDte)
        Me.registrarDteAsync(dte, Nothing)
    End Sub
    
    Public Overloads Sub registrarDteAsync(ByVal dte As requestDte, ByVal userState As Object)
        If (Me.registrarDteOperationCompleted Is Nothing) Then
            Me.registrarDteOperationCompleted = AddressOf Me.OnregistrarDteOperationCompleted
        End If
        Me.InvokeAsync("registrarDte", New Object() {dte}, Me.registrarDteOperationCompleted, userState)
    End Sub
    
    Private Sub OnregistrarDteOperationCompleted(ByVal arg As Object)
        If (Not (Me.registrarDteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent registrarDteCompleted(Me, New registrarDteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://listener.ingface.com/", ResponseNamespace:="http://listener.ingface.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function anulacionDte(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal dte As requestAnulacionDte) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> responseAnulacionDte
        Dim results() As Object = Me.Invoke("anulacionDte", New Object() {dte})
        ' anulacionDte uses its own request and response pair. The cast fails if the reply
        ' deserializes to any type other than responseAnulacionDte.
        Return CType(results(0),responseAnulacionDte)
    End Function
    
    Public Function BeginanulacionDte(ByVal dte As requestAnulacionDte, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("anulacionDte", New Object() {dte}, callback, asyncState)
    End Function
    
    Public Function EndanulacionDte(ByVal asyncResult As System.IAsyncResult) As responseAnulacionDte
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),responseAnulacionDte)
    End Function
    
    Public Overloads Sub anulacionDteAsync(ByVal dte As requestAnulacionDte)
        Me.anulacionDteAsync(dte, Nothing)
    End Sub
    
    Public Overloads Sub anulacionDteAsync(ByVal dte As requestAnulacionDte, ByVal userState As Object)
        If (Me.anulacionDteOperationCompleted Is Nothing) Then
            Me.anulacionDteOperationCompleted = AddressOf Me.OnanulacionDteOperationCompleted
        End If
        Me.InvokeAsync("anulacionDte", New Object() {dte}, Me.anulacionDteOperationCompleted, userState)
    End Sub
    
    Private Sub OnanulacionDteOperationCompleted(ByVal arg As Object)
        If (Not (Me.anulacionDteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent anulacionDteCompleted(Me, New anulacionDteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://listener.ingface.com/", ResponseNamespace:="http://listener.ingface.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function cierre(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal usuario As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal clave As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal codigoEstablecimiento As String, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal mes As Integer, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal anio As Integer) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> responseCierre
        ' The five values are packed in the order usuario, clave, codigoEstablecimiento, mes,
        ' anio, with mes and anio boxed as Integers. This side applies no range check, so mes =
        ' 13, for example, reaches the service unchanged.
        Dim results() As Object = Me.Invoke("cierre", New Object() {usuario, clave, codigoEstablecimiento, mes, anio})
        Return CType(results(0),responseCierre)
    End Function
    
    ''' <summary>
    ''' The blocking cierre, Begincierre and cierreAsync each build this same array. A change to
    ''' cierre's parameters must be mirrored in all three places.
    ''' </summary>
    Public Function Begincierre(ByVal usuario As String, ByVal clave As String, ByVal codigoEstablecimiento As String, ByVal mes As Integer, ByVal anio As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("cierre", New Object() {usuario, clave, codigoEstablecimiento, mes, anio}, callback, asyncState)
    End Function
    
    Public Function Endcierre(ByVal asyncResult As System.IAsyncResult) As responseCierre
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),responseCierre)
    End Function
    
    Public Overloads Sub cierreAsync(ByVal usuario As String, ByVal clave As String, ByVal codigoEstablecimiento As String, ByVal mes As Integer, ByVal anio As Integer)
        Me.cierreAsync(usuario, clave, codigoEstablecimiento, mes, anio, Nothing)
    End Sub
    
    Public Overloads Sub cierreAsync(ByVal usuario As String, ByVal clave As String, ByVal codigoEstablecimiento As String, ByVal mes As Integer, ByVal anio As Integer, ByVal userState As Object)
        If (Me.cierreOperationCompleted Is Nothing) Then
            Me.cierreOperationCompleted = AddressOf Me.OncierreOperationCompleted
        End If
        Me.InvokeAsync("cierre", New Object() {usuario, clave, codigoEstablecimiento, mes, anio}, Me.cierreOperationCompleted, userState)
    End Sub
    
    Private Sub OncierreOperationCompleted(ByVal arg As Object)
        If (Not (Me.cierreCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent cierreCompleted(Me, New cierreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://listener.ingface.com/", ResponseNamespace:="http://listener.ingface.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function validacionDte(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal validacion As requestValidacion) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> responseValidacion
        ' validacionDte takes a requestValidacion rather than a requestDte. Its reply is read from
        ' index 0 exactly as for the other operations.
        Dim results() As Object = Me.Invoke("validacionDte", New Object() {validacion})
        Return CType(results(0),responseValidacion)
    End Function
    
    Public Function BeginvalidacionDte(ByVal validacion As requestValidacion, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("validacionDte", New Object() {validacion}, callback, asyncState)
    End Function
    
    Public Function EndvalidacionDte(ByVal asyncResult As System.IAsyncResult) As responseValidacion
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),responseValidacion)
    End Function
    
    Public Overloads Sub validacionDteAsync(ByVal validacion As requestValidacion)
        Me.validacionDteAsync(validacion, Nothing)
    End Sub
    
    Public Overloads Sub validacionDteAsync(ByVal validacion As requestValidacion, ByVal userState As Object)
        If (Me.validacionDteOperationCompleted Is Nothing) Then
            Me.validacionDteOperationCompleted = AddressOf Me.OnvalidacionDteOperationCompleted
        End If
        Me.InvokeAsync("validacionDte", New Object() {validacion}, Me.validacionDteOperationCompleted, userState)
    End Sub
    
    Private Sub OnvalidacionDteOperationCompleted(ByVal arg As Object)
        If (Not (Me.validacionDteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent validacionDteCompleted(Me, New validacionDteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://listener.ingface.com/", ResponseNamespace:="http://listener.ingface.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function cargarDte(<System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal dte As requestDte, <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> ByVal anexo As String) As <System.Xml.Serialization.XmlElementAttribute("return", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> responseDte
        ' dte is placed before anexo, matching the parameter order that Invoke serializes against.
        Dim results() As Object = Me.Invoke("cargarDte", New Object() {dte, anexo})
        Return CType(results(0),responseDte)
    End Function
    
    Public Function BegincargarDte(ByVal dte As requestDte, ByVal anexo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' BegincargarDte and cargarDteAsync must keep the same dte, anexo order as the blocking
        ' call.
        Return Me.BeginInvoke("cargarDte", New Object() {dte, anexo}, callback, asyncState)
    End Function
    
    Public Function EndcargarDte(ByVal asyncResult As System.IAsyncResult) As responseDte
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),responseDte)
    End Function
    
    Public Overloads Sub cargarDteAsync(ByVal dte As requestDte, ByVal anexo As String)
        Me.cargarDteAsync(dte, anexo, Nothing)
    End Sub
    
    Public Overloads Sub cargarDteAsync(ByVal dte As requestDte, ByVal anexo As String, ByVal userState As Object)
        If (Me.cargarDteOperationCompleted Is Nothing) Then
            Me.cargarDteOperationCompleted = AddressOf Me.OncargarDteOperationCompleted
        End If
        Me.InvokeAsync("cargarDte", New Object() {dte, anexo}, Me.cargarDteOperationCompleted, userState)
    End Sub
    
    Private Sub OncargarDteOperationCompleted(ByVal arg As Object)
        If (Not (Me.cargarDteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent cargarDteCompleted(Me, New cargarDteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The base CancelAsync is protected, and Shadows republishes it as public on this type. It
    ''' cancels the pending Async call registered under the same userState, and that call's
    ''' Completed event then reports Cancelled.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
End Class

''' <summary>
''' Request payload for registrarDte and cargarDte. Each property serializes as an unqualified child
''' element in the listener namespace, and a property left as Nothing is omitted from the XML rather
''' than sent empty. Serializable also lets an instance be copied by binary serialization through
''' its private fields.
''' </summary>
<System.Serializable(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://listener.ingface.com/"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.1432"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Diagnostics.DebuggerStepThroughAttribute()>  _
Public Class requestDte
    
    ''' <summary>
    ''' The backing fields hold values exactly as set, because the properties below do no validation
    ''' or trimming.
    ''' </summary>
    Private claveField As String
    
    ''' <summary>
    ''' The dte object is stored by reference. Changes made to it after assignment therefore show up
    ''' in the next serialization of this request.
    ''' </summary>
    Private dteField As dte
    
    Private usuarioField As String
    
    ''' <summary>
    ''' The element name defaults to the property name. Renaming clave, dte or usuario changes the
    ''' XML that the service receives.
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
    
    ''' <summary>
    ''' This element nests the whole dte object, whose own shape comes from the serialization
    ''' attributes on the dte type.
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
