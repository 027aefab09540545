' Client for a SOAP upload service, built on System.Web.Services. DataUploadProxy turns each
' operation into a SOAP request to a Url read from application settings and returns the
' deserialized reply. The four synchronous operations other than HelloWorld are marked to send the
' WSCraHeader held in WSCraHeaderValue, so that property is shared state a caller sets beforehand.
' WSTransmittal, WSInitData, WSDataChunk and WSResponse are the XML request and reply bodies. Each
' operation also has Async overloads that report through a Completed event whose args class
' unpacks the single result.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CRASubmitService

    ''' <summary>
    ''' Derives from SoapHttpClientProtocol, which does the XML serialization and HTTP transport;
    ''' the binding attribute names the DataUploadProxySoap binding and the XML namespace the
    ''' operations below use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DataUploadProxySoap", [Namespace]:="http://www.ffiec.gov/")>  _
    Public Class DataUploadProxy
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion callbacks like this one start as Nothing and are created on the first Async
        ''' call of their operation, then reused; each sends the base class's completion to the
        ''' matching On...OperationCompleted method.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Backing store for WSCraHeaderValue; one value serves every header-marked call on this
        ''' instance, so changing it changes the header for all later calls.
        ''' </summary>
        Private wSCraHeaderValueField As WSCraHeader

        Private ValidateTransmittalOperationCompleted As System.Threading.SendOrPostCallback

        Private InitializeDataUploadOperationCompleted As System.Threading.SendOrPostCallback

        Private SendDataChunkOperationCompleted As System.Threading.SendOrPostCallback

        Private CancelDataUploadOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the caller has chosen UseDefaultCredentials through this class; the Url setter
        ''' reads it so that it never overrides that choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' The constructor reads the starting Url from settings. For a localhost Url on port 1024
        ''' or above, default credentials are switched on but the flag stays False, which lets a
        ''' later move to a remote Url switch them off again; any other Url marks the choice as
        ''' explicit from the start.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.CRA_CRASubmitService_DataUploadProxy
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' The SoapHeader attributes on ValidateTransmittal, InitializeDataUpload, SendDataChunk
        ''' and CancelDataUpload find this property by its name as a string, so renaming it breaks
        ''' those calls.
        ''' </summary>
        Public Property WSCraHeaderValue() As WSCraHeader
            Get
                Return Me.wSCraHeaderValueField
            End Get
            Set
                Me.wSCraHeaderValueField = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base Url so that leaving a local endpoint also drops the default credentials
        ''' that were switched on automatically.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three must hold: the current Url is local, credentials were not set by the
                ' caller, and the new Url is not local. Example: built with a localhost port 8080
                ' Url and then pointed at a remote host, the proxy turns UseDefaultCredentials
                ' off; if the caller had set UseDefaultCredentials first, it stays as set.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so that useDefaultCredentialsSetExplicitly
                    ' stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment here, even of the value already in place, marks the choice as explicit
        ''' and stops the Url setter from changing it. Because this property Shadows rather than
        ''' overrides, code holding the object as a base-class reference sets the base property and
        ''' does not set the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Each Completed event fires once for each finished Async call of its operation; the
        ''' handler's args carry the userState that was passed in, and Result throws if the call
        ''' failed or was cancelled.
        ''' </summary>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler

        Public Event ValidateTransmittalCompleted As ValidateTransmittalCompletedEventHandler

        Public Event InitializeDataUploadCompleted As InitializeDataUploadCompletedEventHandler

        Public Event SendDataChunkCompleted As SendDataChunkCompletedEventHandler

        Public Event CancelDataUploadCompleted As CancelDataUploadCompletedEventHandler

        ''' <summary>
        ''' Sends no header and no parameters; Invoke returns the reply values as an object array,
        ''' and element 0 is the string result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.ffiec.gov/HelloWorld", RequestNamespace:="http://www.ffiec.gov/", ResponseNamespace:="http://www.ffiec.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' An upper bound of -1 makes a zero-length argument array, matching an operation with
            ' no parameters.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Returns at once. The base class runs the call and later invokes the cached callback with
        ''' InvokeCompletedEventArgs; userState comes back unchanged in the event args and is the
        ''' key CancelAsync matches.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Does nothing when no handler is attached, so an unobserved result is dropped; otherwise
        ''' it copies results, error, cancelled flag and state into the typed args.
        ''' </summary>
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' HelloWorldCompletedEvent is the hidden delegate field Visual Basic declares for the
            ' HelloWorldCompleted event; it is Nothing when no handler is attached.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends the transmittal under the WSCraHeaderValue header and returns the service's
        ''' WSResponse; a SOAP fault comes back as an exception thrown by Invoke, not as a response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("WSCraHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.ffiec.gov/ValidateTransmittal", RequestNamespace:="http://www.ffiec.gov/", ResponseNamespace:="http://www.ffiec.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateTransmittal(ByVal transmittalSheet As WSTransmittal) As WSResponse
            Dim results() As Object = Me.Invoke("ValidateTransmittal", New Object() {transmittalSheet})
            Return CType(results(0),WSResponse)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub ValidateTransmittalAsync(ByVal transmittalSheet As WSTransmittal)
            Me.ValidateTransmittalAsync(transmittalSheet, Nothing)
        End Sub

        ''' <summary>
        ''' Same pattern as HelloWorldAsync, with the transmittal as the single argument.
        ''' </summary>
        Public Overloads Sub ValidateTransmittalAsync(ByVal transmittalSheet As WSTransmittal, ByVal userState As Object)
            If (Me.ValidateTransmittalOperationCompleted Is Nothing) Then
                Me.ValidateTransmittalOperationCompleted = AddressOf Me.OnValidateTransmittalOperationCompleted
            End If
            Me.InvokeAsync("ValidateTransmittal", New Object() {transmittalSheet}, Me.ValidateTransmittalOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises ValidateTransmittalCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnValidateTransmittalOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidateTransmittalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidateTransmittalCompleted(Me, New ValidateTransmittalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends one WSInitData, with its name, size, hash bytes, chunk size and chunk bytes, under
        ''' the same header; returns the service's WSResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("WSCraHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.ffiec.gov/InitializeDataUpload", RequestNamespace:="http://www.ffiec.gov/", ResponseNamespace:="http://www.ffiec.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InitializeDataUpload(ByVal initData As WSInitData) As WSResponse
            Dim results() As Object = Me.Invoke("InitializeDataUpload", New Object() {initData})
            Return CType(results(0),WSResponse)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub InitializeDataUploadAsync(ByVal initData As WSInitData)
            Me.InitializeDataUploadAsync(initData, Nothing)
        End Sub

        ''' <summary>
        ''' Same pattern as the other Async overloads, with initData as the only argument.
        ''' </summary>
        Public Overloads Sub InitializeDataUploadAsync(ByVal initData As WSInitData, ByVal userState As Object)
            If (Me.InitializeDataUploadOperationCompleted Is Nothing) Then
                Me.InitializeDataUploadOperationCompleted = AddressOf Me.OnInitializeDataUploadOperationCompleted
            End If
            Me.InvokeAsync("InitializeDataUpload", New Object() {initData}, Me.InitializeDataUploadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises InitializeDataUploadCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnInitializeDataUploadOperationCompleted(ByVal arg As Object)
            If (Not (Me.InitializeDataUploadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InitializeDataUploadCompleted(Me, New InitializeDataUploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Each call carries one WSDataChunk. Its bytes go as base64 text inside the XML, so the
        ''' request grows by about a third: 3,000 bytes of ChunkData become 4,000 characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("WSCraHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.ffiec.gov/SendDataChunk", RequestNamespace:="http://www.ffiec.gov/", ResponseNamespace:="http://www.ffiec.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendDataChunk(ByVal dataChunk As WSDataChunk) As WSResponse
            Dim results() As Object = Me.Invoke("SendDataChunk", New Object() {dataChunk})
            Return CType(results(0),WSResponse)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub SendDataChunkAsync(ByVal dataChunk As WSDataChunk)
            Me.SendDataChunkAsync(dataChunk, Nothing)
        End Sub

        ''' <summary>
        ''' Same pattern as the other Async overloads, with dataChunk as the only argument.
        ''' </summary>
        Public Overloads Sub SendDataChunkAsync(ByVal dataChunk As WSDataChunk, ByVal userState As Object)
            If (Me.SendDataChunkOperationCompleted Is Nothing) Then
                Me.SendDataChunkOperationCompleted = AddressOf Me.OnSendDataChunkOperationCompleted
            End If
            Me.InvokeAsync("SendDataChunk", New Object() {dataChunk}, Me.SendDataChunkOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises SendDataChunkCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnSendDataChunkOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendDataChunkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendDataChunkCompleted(Me, New SendDataChunkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The upload is named only by the fileName string; nothing else about it is sent besides
        ''' the header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("WSCraHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.ffiec.gov/CancelDataUpload", RequestNamespace:="http://www.ffiec.gov/", ResponseNamespace:="http://www.ffiec.gov/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelDataUpload(ByVal fileName As String) As WSResponse
            Dim results() As Object = Me.Invoke("CancelDataUpload", New Object() {fileName})
            Return CType(results(0),WSResponse)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub CancelDataUploadAsync(ByVal fileName As String)
            Me.CancelDataUploadAsync(fileName, Nothing)
        End Sub

        ''' <summary>
        ''' Same pattern as the other Async overloads, with fileName as the only argument.
        ''' </summary>
        Public Overloads Sub CancelDataUploadAsync(ByVal fileName As String, ByVal userState As Object)
            If (Me.CancelDataUploadOperationCompleted Is Nothing) Then
                Me.CancelDataUploadOperationCompleted = AddressOf Me.OnCancelDataUploadOperationCompleted
            End If
            Me.InvokeAsync("CancelDataUpload", New Object() {fileName}, Me.CancelDataUploadOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises CancelDataUploadCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnCancelDataUploadOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancelDataUploadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelDataUploadCompleted(Me, New CancelDataUploadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Hands off to the base class, which finds the pending Async call by the same userState
        ''' object given when it began.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL counts as not local, so no credentials change is made for it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed string, so
            ' a bad setting fails in the constructor or in the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' With no explicit port, Uri.Port gives the scheme's default, 80 or 443, so such a URL
            ' never counts as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' SOAP header type, written as a root element in the service namespace; ClientKey and
    ''' IPAddress are its elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ffiec.gov/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ffiec.gov/", IsNullable:=false)>  _
    Public Class WSCraHeader
        Inherits System.Web.Services.Protocols.SoapHeader

        Private clientKeyField As String

        Private iPAddressField As String

        ''' <summary>
        ''' Receives any attributes on the header element that match no declared member, so they are
        ''' kept through deserialization instead of being dropped.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute

        Public Property ClientKey() As String
            Get
                Return Me.clientKeyField
            End Get
            Set
                Me.clientKeyField = value
            End Set
        End Property

        Public Property IPAddress() As String
            Get
                Return Me.iPAddressField
            End Get
            Set
                Me.iPAddressField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body for one SendDataChunk call. FileOffset and ChunkSize are Integer, so an offset cannot
    ''' pass 2,147,483,647. The class does not check that ChunkSize equals the length of ChunkData;
    ''' both go out as set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ffiec.gov/")>  _
    Public Class WSDataChunk

        Private fileNameField As String

        Private chunkSizeField As Integer

        Private chunkDataField() As Byte

        Private fileOffsetField As Integer

        Private lastChunkField As Boolean

        Public Property FileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set
                Me.fileNameField = value
            End Set
        End Property

        Public Property ChunkSize() As Integer
            Get
                Return Me.chunkSizeField
            End Get
            Set
                Me.chunkSizeField = value
            End Set
        End Property

        ''' <summary>
        ''' The base64Binary data type makes the serializer write the byte array as base64 text and
        ''' read it back the same way.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property ChunkData() As Byte()
            Get
                Return Me.chunkDataField
            End Get
            Set
                Me.chunkDataField = value
            End Set
        End Property

        Public Property FileOffset() As Integer
            Get
                Return Me.fileOffsetField
            End Get
            Set
                Me.fileOffsetField = value
            End Set
        End Property

        Public Property LastChunk() As Boolean
            Get
                Return Me.lastChunkField
            End Get
            Set
                Me.lastChunkField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body for InitializeDataUpload. FileSize is Integer, so the largest size it can state is
    ''' 2,147,483,647 bytes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ffiec.gov/")>  _
    Public Class WSInitData

        Private fileNameField As String

        Private fileSizeField As Integer

        Private fileHashField() As Byte

        Private chunkSizeField As Integer

        Private chunkDataField() As Byte

        Public Property FileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set
                Me.fileNameField = value
            End Set
        End Property

        Public Property FileSize() As Integer
            Get
                Return Me.fileSizeField
            End Get
            Set
                Me.fileSizeField = value
            End Set
        End Property

        ''' <summary>
        ''' Hash bytes are sent exactly as given; nothing in this class computes or checks them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property FileHash() As Byte()
            Get
                Return Me.fileHashField
            End Get
            Set
                Me.fileHashField = value
            End Set
        End Property

        Public Property ChunkSize() As Integer
            Get
                Return Me.chunkSizeField
            End Get
            Set
                Me.chunkSizeField = value
            End Set
        End Property

        ''' <summary>
        ''' Written as base64 text, like the chunk bytes in WSDataChunk.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property ChunkData() As Byte()
            Get
                Return Me.chunkDataField
            End Get
            Set
                Me.chunkDataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply type for ValidateTransmittal, InitializeDataUpload, SendDataChunk and
    ''' CancelDataUpload. Success, StatusCode and StatusMessage report the outcome, and ChunkSize
    ''' carries whatever integer the service returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ffiec.gov/")>  _
    Public Class WSResponse

        Private successField As Boolean

        Private fileNameField As String

        Private statusCodeField As String

        Private statusMessageField As String

        Private chunkSizeField As Integer

        Public Property Success() As Boolean
            Get
                Return Me.successField
            End Get
            Set
                Me.successField = value
            End Set
        End Property

        Public Property FileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set
                Me.fileNameField = value
            End Set
        End Property

        Public Property StatusCode() As String
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
            End Set
        End Property

        Public Property StatusMessage() As String
            Get
                Return Me.statusMessageField
            End Get
            Set
                Me.statusMessageField = value
            End Set
        End Property

        Public Property ChunkSize() As Integer
            Get
                Return Me.chunkSizeField
            End Get
            Set
                Me.chunkSizeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body for ValidateTransmittal. All five members, ActivityYear among them, are strings, so the
    ''' client checks no format or range and sends the values as set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ffiec.gov/")>  _
    Public Class WSTransmittal

        Private respondentIDField As String

        Private agencyCodeField As String

        Private activityYearField As String

        Private nameField As String

        Private fedTaxIDField As String

        Public Property RespondentID() As String
            Get
                Return Me.respondentIDField
            End Get
            Set
                Me.respondentIDField = value
            End Set
        End Property

        Public Property AgencyCode() As String
            Get
                Return Me.agencyCodeField
            End Get
            Set
                Me.agencyCodeField = value
            End Set
        End Property

        Public Property ActivityYear() As String
            Get
                Return Me.activityYearField
            End Get
            Set
                Me.activityYearField = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property

        Public Property FedTaxID() As String
            Get
                Return Me.fedTaxIDField
            End Get
            Set
                Me.fedTaxIDField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Completion args for HelloWorldAsync; Result gives the first reply value as a string once no
    ''' error or cancellation is recorded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly, such as the proxy's completion handler, builds
        ''' these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws TargetInvocationException wrapping Error when
                ' the call failed, and InvalidOperationException when it was cancelled. It must
                ' run before results is read, because results may be Nothing after a failure.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion args for ValidateTransmittalAsync; Result casts element 0 to WSResponse after the
    ''' same error and cancellation check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidateTransmittalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Keeps the reply array; the base constructor stores error, cancelled flag and userState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As WSResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),WSResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion args for InitializeDataUploadAsync, following the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InitializeDataUploadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws on error or cancellation, otherwise returns the WSResponse.
        ''' </summary>
        Public ReadOnly Property Result() As WSResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),WSResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion args for SendDataChunkAsync, following the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SendDataChunkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws on error or cancellation, otherwise returns the WSResponse.
        ''' </summary>
        Public ReadOnly Property Result() As WSResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),WSResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion args for CancelDataUploadAsync, following the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CancelDataUploadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws on error or cancellation, otherwise returns the WSResponse.
        ''' </summary>
        Public ReadOnly Property Result() As WSResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),WSResponse)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signatures for the Completed events; sender is the proxy instance that raised the
    ''' event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub CancelDataUploadCompletedEventHandler(ByVal sender As Object, ByVal e As CancelDataUploadCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub InitializeDataUploadCompletedEventHandler(ByVal sender As Object, ByVal e As InitializeDataUploadCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SendDataChunkCompletedEventHandler(ByVal sender As Object, ByVal e As SendDataChunkCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub ValidateTransmittalCompletedEventHandler(ByVal sender As Object, ByVal e As ValidateTransmittalCompletedEventArgs)
End Namespace
