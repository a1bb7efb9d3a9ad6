' Wraps a remote SOAP web service as a client class whose fourteen operations each come in a
' blocking form and an event-based form. The blocking form passes the operation name and an
' argument array to the base Invoke, then casts the returned object array, with the return value
' at index 0 and any ByRef value at index 1. The event form starts InvokeAsync with a
' per-operation callback that is cached in a field on first use; when the call finishes, that
' callback rewraps the base completion arguments into a typed args object and raises the matching
' Completed event. The endpoint comes from application settings in the constructor. The Url and
' UseDefaultCredentials properties share one flag that decides whether leaving a localhost
' endpoint clears default credentials.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Sync_Server
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members. DesignerCategory
    ''' "code" makes the IDE open the file as code rather than in a component designer.
    ''' WebServiceBinding names the SOAP binding and namespace that the operations below belong to,
    ''' and each SoapDocumentMethod attribute repeats that namespace for its request and response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WS_DataSoap", [Namespace]:="http://wbs.sync.example:7070/")>  _
    Public Class WS_Data
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Delegates handed to InvokeAsync. Each is created only the first time its operation is
        ''' started asynchronously and is reused after that, so every pending call of one operation
        ''' completes through the same callback instance.
        ''' </summary>
        Private _Get_DateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Check_VersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Get_Update_NewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Get_UpdateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Get_TransferOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Send_DataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Send_AtachOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Check_Sync_ClassOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Get_Maly_CheckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Send_SarfaslOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Send_SanadOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Send_FaktorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Send_KhazaneOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _Send_DasteCheckOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once UseDefaultCredentials has been assigned through this class's property, or when
        ''' the constructor's endpoint is not localhost. Only while it is False does the Url setter
        ''' clear default credentials on leaving a localhost endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint is read from the application settings entry, so it can be changed in
            ' configuration without touching this code. The assignment runs through the shadowing
            ' Url setter below, not straight into the base property.
            Me.Url = My.MySettings.Default.Renbeno_Sync_Server_WS_Data
            ' A localhost endpoint on port 1024 or higher turns on default credentials, so
            ' requests carry the credentials of the process's security context. Any other endpoint
            ' leaves the base default alone.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Order matters here. The assignment above runs the shadowing
                ' UseDefaultCredentials setter, which sets the flag to True. The flag must be
                ' reset to False afterwards, or a later Url change away from localhost would leave
                ' default credentials on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the flag is set as if the caller had chosen credentials,
                ' so later Url changes never touch UseDefaultCredentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than Overrides, so the credential check runs only when Url is set through
        ''' a reference typed as this class. A reference typed as the base class sets the base Url
        ''' directly and skips the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when all three conditions hold: the current
                ' URL is localhost on port 1024 or more, the caller never set
                ' UseDefaultCredentials, and the new URL is not such a localhost URL. For example,
                ' moving from localhost port 8080 to a remote host on port 80 clears them, while
                ' moving from localhost 8080 to localhost 9090 leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written on MyBase rather than through the shadowing property, so the
                    ' explicit-set flag stays False. Switching back to localhost later does not
                    ' turn the credentials on again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the check, because the check compares the old
                ' base value with the incoming one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment here, even of the current value, marks the credentials as chosen by the
        ''' caller. From then on the Url setter never changes them.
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
        ''' Each of these events is raised only by its operation's completion handler after an
        ''' asynchronous call finishes; the blocking methods never raise them. InvokeAsync posts the
        ''' completion through the synchronization context that was current when the call started,
        ''' so a call started on a UI thread reports back on that thread.
        ''' </summary>
        Public Event _Get_DateCompleted As _Get_DateCompletedEventHandler
        
        Public Event _Check_VersionCompleted As _Check_VersionCompletedEventHandler
        
        Public Event _Get_Update_NewCompleted As _Get_Update_NewCompletedEventHandler
        
        Public Event _Get_UpdateCompleted As _Get_UpdateCompletedEventHandler
        
        Public Event _Get_TransferCompleted As _Get_TransferCompletedEventHandler
        
        Public Event _Send_DataCompleted As _Send_DataCompletedEventHandler
        
        Public Event _Send_AtachCompleted As _Send_AtachCompletedEventHandler
        
        Public Event Check_Sync_ClassCompleted As Check_Sync_ClassCompletedEventHandler
        
        Public Event _Get_Maly_CheckCompleted As _Get_Maly_CheckCompletedEventHandler
        
        Public Event _Send_SarfaslCompleted As _Send_SarfaslCompletedEventHandler
        
        Public Event _Send_SanadCompleted As _Send_SanadCompletedEventHandler
        
        Public Event _Send_FaktorCompleted As _Send_FaktorCompletedEventHandler
        
        Public Event _Send_KhazaneCompleted As _Send_KhazaneCompletedEventHandler
        
        Public Event _Send_DasteCheckCompleted As _Send_DasteCheckCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped style sends the request as one element named after the
        ''' operation, with one child per parameter named like the parameter. Renaming a parameter
        ''' here therefore changes the message on the wire. The first attribute argument is the
        ''' SOAPAction header value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Get_Date", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Get_Date() As String
            ' Invoke finds the serialization details by the name of this very method, so the
            ' string must change if the method is renamed. New Object(-1) {} is an empty array,
            ' because the operation has no parameters.
            Dim results() As Object = Me.Invoke("_Get_Date", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so the call cannot be told apart from other Nothing-state
        ''' calls in the completion event or in CancelAsync.
        ''' </summary>
        Public Overloads Sub _Get_DateAsync()
            Me._Get_DateAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is carried unchanged into the completion args and is also the key CancelAsync
        ''' uses to find this call. Passing distinct objects lets overlapping calls be told apart
        ''' and cancelled separately.
        ''' </summary>
        Public Overloads Sub _Get_DateAsync(ByVal userState As Object)
            If (Me._Get_DateOperationCompleted Is Nothing) Then
                Me._Get_DateOperationCompleted = AddressOf Me.On_Get_DateOperationCompleted
            End If
            Me.InvokeAsync("_Get_Date", New Object(-1) {}, Me._Get_DateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs built by the base class. When no handler is
        ''' attached, the result, including any error, is dropped without being examined.
        ''' </summary>
        Private Sub On_Get_DateOperationCompleted(ByVal arg As Object)
            ' _Get_DateCompletedEvent is the hidden backing field Visual Basic declares for the
            ' event, and it is Nothing while no handler is subscribed. Testing it avoids building
            ' an args object that nobody would read.
            If (Not (Me._Get_DateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values copied across are the raw result array with the return value at
                ' index 0, the exception if the call failed, the cancellation flag, and the
                ' caller's userState.
                RaiseEvent _Get_DateCompleted(Me, New _Get_DateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Check_Version", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Check_Version(ByVal MyVersion As String) As Boolean
            ' MyVersion is the only argument, and the Boolean reply is cast from results(0). A
            ' SOAP fault from the server surfaces as an exception from Invoke, not as a False
            ' return.
            Dim results() As Object = Me.Invoke("_Check_Version", New Object() {MyVersion})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub _Check_VersionAsync(ByVal MyVersion As String)
            Me._Check_VersionAsync(MyVersion, Nothing)
        End Sub
        
        Public Overloads Sub _Check_VersionAsync(ByVal MyVersion As String, ByVal userState As Object)
            If (Me._Check_VersionOperationCompleted Is Nothing) Then
                Me._Check_VersionOperationCompleted = AddressOf Me.On_Check_VersionOperationCompleted
            End If
            ' The argument array is built at the moment of the call, and its order must match the
            ' parameter order of _Check_Version. InvokeAsync serializes the values against that
            ' method's parameters by position.
            Me.InvokeAsync("_Check_Version", New Object() {MyVersion}, Me._Check_VersionOperationCompleted, userState)
        End Sub
        
        Private Sub On_Check_VersionOperationCompleted(ByVal arg As Object)
            If (Not (Me._Check_VersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Check_VersionCompleted(Me, New _Check_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Get_Update_New", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Get_Update_New(ByVal Software As String, ByVal UserName As String, ByVal Password As String, ByVal LastDate As String, ByVal MaxMadad As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("_Get_Update_New", New Object() {Software, UserName, Password, LastDate, MaxMadad})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub _Get_Update_NewAsync(ByVal Software As String, ByVal UserName As String, ByVal Password As String, ByVal LastDate As String, ByVal MaxMadad As String)
            Me._Get_Update_NewAsync(Software, UserName, Password, LastDate, MaxMadad, Nothing)
        End Sub
        
        Public Overloads Sub _Get_Update_NewAsync(ByVal Software As String, ByVal UserName As String, ByVal Password As String, ByVal LastDate As String, ByVal MaxMadad As String, ByVal userState As Object)
            If (Me._Get_Update_NewOperationCompleted Is Nothing) Then
                Me._Get_Update_NewOperationCompleted = AddressOf Me.On_Get_Update_NewOperationCompleted
            End If
            ' The operation name string must equal the blocking method's name, _Get_Update_New.
            ' InvokeAsync looks that method up by name to learn its parameters and return type.
            Me.InvokeAsync("_Get_Update_New", New Object() {Software, UserName, Password, LastDate, MaxMadad}, Me._Get_Update_NewOperationCompleted, userState)
        End Sub
        
        Private Sub On_Get_Update_NewOperationCompleted(ByVal arg As Object)
            If (Not (Me._Get_Update_NewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Get_Update_NewCompleted(Me, New _Get_Update_NewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Get_Update", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Get_Update(ByVal Software As String, ByVal UserName As String, ByVal Password As String, ByVal LastDate As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("_Get_Update", New Object() {Software, UserName, Password, LastDate})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub _Get_UpdateAsync(ByVal Software As String, ByVal UserName As String, ByVal Password As String, ByVal LastDate As String)
            Me._Get_UpdateAsync(Software, UserName, Password, LastDate, Nothing)
        End Sub
        
        Public Overloads Sub _Get_UpdateAsync(ByVal Software As String, ByVal UserName As String, ByVal Password As String, ByVal LastDate As String, ByVal userState As Object)
            If (Me._Get_UpdateOperationCompleted Is Nothing) Then
                Me._Get_UpdateOperationCompleted = AddressOf Me.On_Get_UpdateOperationCompleted
            End If
            Me.InvokeAsync("_Get_Update", New Object() {Software, UserName, Password, LastDate}, Me._Get_UpdateOperationCompleted, userState)
        End Sub
        
        Private Sub On_Get_UpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me._Get_UpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Get_UpdateCompleted(Me, New _Get_UpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Get_Transfer", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Get_Transfer(ByVal Software As String, ByVal UserName As String, ByVal Password As String, ByVal MaxMadad As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("_Get_Transfer", New Object() {Software, UserName, Password, MaxMadad})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub _Get_TransferAsync(ByVal Software As String, ByVal UserName As String, ByVal Password As String, ByVal MaxMadad As String)
            Me._Get_TransferAsync(Software, UserName, Password, MaxMadad, Nothing)
        End Sub
        
        Public Overloads Sub _Get_TransferAsync(ByVal Software As String, ByVal UserName As String, ByVal Password As String, ByVal MaxMadad As String, ByVal userState As Object)
            If (Me._Get_TransferOperationCompleted Is Nothing) Then
                Me._Get_TransferOperationCompleted = AddressOf Me.On_Get_TransferOperationCompleted
            End If
            Me.InvokeAsync("_Get_Transfer", New Object() {Software, UserName, Password, MaxMadad}, Me._Get_TransferOperationCompleted, userState)
        End Sub
        
        Private Sub On_Get_TransferOperationCompleted(ByVal arg As Object)
            If (Not (Me._Get_TransferCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Get_TransferCompleted(Me, New _Get_TransferCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Send_Data", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Send_Data(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByRef Error_Back As String) As Boolean
            Dim results() As Object = Me.Invoke("_Send_Data", New Object() {xByte, UserName, Password, Error_Back})
            ' Assigned before returning, so the caller sees the server's Error_Back even when the
            ' method returns False. If Invoke throws, the caller's variable keeps its old value.
            Error_Back = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The async forms take Error_Back ByVal. The server's returned value reaches the caller
        ''' only through the completion event's result array, at index 1, never through this
        ''' argument.
        ''' </summary>
        Public Overloads Sub _Send_DataAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String)
            Me._Send_DataAsync(xByte, UserName, Password, Error_Back, Nothing)
        End Sub
        
        Public Overloads Sub _Send_DataAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String, ByVal userState As Object)
            If (Me._Send_DataOperationCompleted Is Nothing) Then
                Me._Send_DataOperationCompleted = AddressOf Me.On_Send_DataOperationCompleted
            End If
            Me.InvokeAsync("_Send_Data", New Object() {xByte, UserName, Password, Error_Back}, Me._Send_DataOperationCompleted, userState)
        End Sub
        
        Private Sub On_Send_DataOperationCompleted(ByVal arg As Object)
            If (Not (Me._Send_DataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Send_DataCompleted(Me, New _Send_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Send_Atach", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Send_Atach(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByRef Error_Back As String) As Boolean
            Dim results() As Object = Me.Invoke("_Send_Atach", New Object() {xByte, UserName, Password, Error_Back})
            Error_Back = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub _Send_AtachAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String)
            Me._Send_AtachAsync(xByte, UserName, Password, Error_Back, Nothing)
        End Sub
        
        Public Overloads Sub _Send_AtachAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String, ByVal userState As Object)
            If (Me._Send_AtachOperationCompleted Is Nothing) Then
                Me._Send_AtachOperationCompleted = AddressOf Me.On_Send_AtachOperationCompleted
            End If
            Me.InvokeAsync("_Send_Atach", New Object() {xByte, UserName, Password, Error_Back}, Me._Send_AtachOperationCompleted, userState)
        End Sub
        
        Private Sub On_Send_AtachOperationCompleted(ByVal arg As Object)
            If (Not (Me._Send_AtachCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Send_AtachCompleted(Me, New _Send_AtachCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/Check_Sync_Class", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Check_Sync_Class(<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal Sync_Class_Data() As Sync_Class, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal Sync_Atach() As Sync_Atach) As Object
            Dim results() As Object = Me.Invoke("Check_Sync_Class", New Object() {Sync_Class_Data, Sync_Atach})
            ' CType to Object changes nothing; the deserialized value is returned as it is.
            Return CType(results(0),Object)
        End Function
        
        Public Overloads Sub Check_Sync_ClassAsync(ByVal Sync_Class_Data() As Sync_Class, ByVal Sync_Atach() As Sync_Atach)
            Me.Check_Sync_ClassAsync(Sync_Class_Data, Sync_Atach, Nothing)
        End Sub
        
        Public Overloads Sub Check_Sync_ClassAsync(ByVal Sync_Class_Data() As Sync_Class, ByVal Sync_Atach() As Sync_Atach, ByVal userState As Object)
            If (Me.Check_Sync_ClassOperationCompleted Is Nothing) Then
                Me.Check_Sync_ClassOperationCompleted = AddressOf Me.OnCheck_Sync_ClassOperationCompleted
            End If
            Me.InvokeAsync("Check_Sync_Class", New Object() {Sync_Class_Data, Sync_Atach}, Me.Check_Sync_ClassOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler's name lacks the underscore after On that the other handlers have. The
        ''' AddressOf in Check_Sync_ClassAsync is its only reference, so a rename must update both
        ''' places.
        ''' </summary>
        Private Sub OnCheck_Sync_ClassOperationCompleted(ByVal arg As Object)
            If (Not (Me.Check_Sync_ClassCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Check_Sync_ClassCompleted(Me, New Check_Sync_ClassCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Get_Maly_Check", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Get_Maly_Check(ByVal IS_Hesab As Boolean, ByVal UserName As String, ByVal Password As String, ByVal List_Hesab As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("_Get_Maly_Check", New Object() {IS_Hesab, UserName, Password, List_Hesab})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub _Get_Maly_CheckAsync(ByVal IS_Hesab As Boolean, ByVal UserName As String, ByVal Password As String, ByVal List_Hesab As String)
            Me._Get_Maly_CheckAsync(IS_Hesab, UserName, Password, List_Hesab, Nothing)
        End Sub
        
        Public Overloads Sub _Get_Maly_CheckAsync(ByVal IS_Hesab As Boolean, ByVal UserName As String, ByVal Password As String, ByVal List_Hesab As String, ByVal userState As Object)
            If (Me._Get_Maly_CheckOperationCompleted Is Nothing) Then
                Me._Get_Maly_CheckOperationCompleted = AddressOf Me.On_Get_Maly_CheckOperationCompleted
            End If
            Me.InvokeAsync("_Get_Maly_Check", New Object() {IS_Hesab, UserName, Password, List_Hesab}, Me._Get_Maly_CheckOperationCompleted, userState)
        End Sub
        
        Private Sub On_Get_Maly_CheckOperationCompleted(ByVal arg As Object)
            If (Not (Me._Get_Maly_CheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Get_Maly_CheckCompleted(Me, New _Get_Maly_CheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Send_Sarfasl", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Send_Sarfasl(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByRef Error_Back As String) As Boolean
            Dim results() As Object = Me.Invoke("_Send_Sarfasl", New Object() {xByte, UserName, Password, Error_Back})
            Error_Back = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub _Send_SarfaslAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String)
            Me._Send_SarfaslAsync(xByte, UserName, Password, Error_Back, Nothing)
        End Sub
        
        Public Overloads Sub _Send_SarfaslAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String, ByVal userState As Object)
            If (Me._Send_SarfaslOperationCompleted Is Nothing) Then
                Me._Send_SarfaslOperationCompleted = AddressOf Me.On_Send_SarfaslOperationCompleted
            End If
            ' Renaming _Send_Sarfasl requires changing this string and the one in the blocking
            ' method to match. Both Invoke and InvokeAsync resolve the method by this name.
            Me.InvokeAsync("_Send_Sarfasl", New Object() {xByte, UserName, Password, Error_Back}, Me._Send_SarfaslOperationCompleted, userState)
        End Sub
        
        Private Sub On_Send_SarfaslOperationCompleted(ByVal arg As Object)
            If (Not (Me._Send_SarfaslCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Send_SarfaslCompleted(Me, New _Send_SarfaslCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Send_Sanad", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Send_Sanad(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByRef Error_Back As String) As Boolean
            Dim results() As Object = Me.Invoke("_Send_Sanad", New Object() {xByte, UserName, Password, Error_Back})
            Error_Back = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub _Send_SanadAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String)
            Me._Send_SanadAsync(xByte, UserName, Password, Error_Back, Nothing)
        End Sub
        
        Public Overloads Sub _Send_SanadAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String, ByVal userState As Object)
            If (Me._Send_SanadOperationCompleted Is Nothing) Then
                Me._Send_SanadOperationCompleted = AddressOf Me.On_Send_SanadOperationCompleted
            End If
            Me.InvokeAsync("_Send_Sanad", New Object() {xByte, UserName, Password, Error_Back}, Me._Send_SanadOperationCompleted, userState)
        End Sub
        
        Private Sub On_Send_SanadOperationCompleted(ByVal arg As Object)
            If (Not (Me._Send_SanadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Send_SanadCompleted(Me, New _Send_SanadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Send_Faktor", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Send_Faktor(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByRef Error_Back As String) As Boolean
            Dim results() As Object = Me.Invoke("_Send_Faktor", New Object() {xByte, UserName, Password, Error_Back})
            Error_Back = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub _Send_FaktorAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String)
            Me._Send_FaktorAsync(xByte, UserName, Password, Error_Back, Nothing)
        End Sub
        
        Public Overloads Sub _Send_FaktorAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String, ByVal userState As Object)
            If (Me._Send_FaktorOperationCompleted Is Nothing) Then
                Me._Send_FaktorOperationCompleted = AddressOf Me.On_Send_FaktorOperationCompleted
            End If
            Me.InvokeAsync("_Send_Faktor", New Object() {xByte, UserName, Password, Error_Back}, Me._Send_FaktorOperationCompleted, userState)
        End Sub
        
        Private Sub On_Send_FaktorOperationCompleted(ByVal arg As Object)
            If (Not (Me._Send_FaktorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Send_FaktorCompleted(Me, New _Send_FaktorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Send_Khazane", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Send_Khazane(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByRef Error_Back As String) As Boolean
            Dim results() As Object = Me.Invoke("_Send_Khazane", New Object() {xByte, UserName, Password, Error_Back})
            Error_Back = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub _Send_KhazaneAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String)
            Me._Send_KhazaneAsync(xByte, UserName, Password, Error_Back, Nothing)
        End Sub
        
        Public Overloads Sub _Send_KhazaneAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String, ByVal userState As Object)
            If (Me._Send_KhazaneOperationCompleted Is Nothing) Then
                Me._Send_KhazaneOperationCompleted = AddressOf Me.On_Send_KhazaneOperationCompleted
            End If
            Me.InvokeAsync("_Send_Khazane", New Object() {xByte, UserName, Password, Error_Back}, Me._Send_KhazaneOperationCompleted, userState)
        End Sub
        
        Private Sub On_Send_KhazaneOperationCompleted(ByVal arg As Object)
            If (Not (Me._Send_KhazaneCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Send_KhazaneCompleted(Me, New _Send_KhazaneCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://wbs.sync.example:7070/_Send_DasteCheck", RequestNamespace:="http://wbs.sync.example:7070/", ResponseNamespace:="http://wbs.sync.example:7070/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function _Send_DasteCheck(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByRef Error_Back As String) As Boolean
            Dim results() As Object = Me.Invoke("_Send_DasteCheck", New Object() {xByte, UserName, Password, Error_Back})
            Error_Back = CType(results(1),String)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub _Send_DasteCheckAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String)
            Me._Send_DasteCheckAsync(xByte, UserName, Password, Error_Back, Nothing)
        End Sub
        
        Public Overloads Sub _Send_DasteCheckAsync(ByVal xByte() As Byte, ByVal UserName As String, ByVal Password As String, ByVal Error_Back As String, ByVal userState As Object)
            If (Me._Send_DasteCheckOperationCompleted Is Nothing) Then
                Me._Send_DasteCheckOperationCompleted = AddressOf Me.On_Send_DasteCheckOperationCompleted
            End If
            Me.InvokeAsync("_Send_DasteCheck", New Object() {xByte, UserName, Password, Error_Back}, Me._Send_DasteCheckOperationCompleted, userState)
        End Sub
        
        Private Sub On_Send_DasteCheckOperationCompleted(ByVal arg As Object)
            ' Like every handler in this class, it raises the event only when at least one handler
            ' is subscribed.
            If (Not (Me._Send_DasteCheckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _Send_DasteCheckCompleted(Me, New _Send_DasteCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call whose userState is this same object. That call's
        ''' completion still flows through its handler, and the event args report it as cancelled.
        ''' The Shadows member simply forwards to the base method, so its behaviour is unchanged.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points to localhost on a port of 1024 or above. Nothing and
        ''' String.Empty return False before any parsing. Any other string is parsed by System.Uri,
        ''' which throws for relative or malformed text, so a bad settings value fails while the
        ''' client is being constructed.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Only the host text is compared, ignoring case, so a loopback address written as an
            ' IP number does not count. For example, localhost on port 8080 gives True, localhost
            ' on port 80 gives False, and any other host gives False whatever the port.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
