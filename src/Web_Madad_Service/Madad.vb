' A SOAP client over SoapHttpClientProtocol that exposes each remote operation of the MadadSoap
' binding in two forms: a blocking function that calls Invoke and unpacks the returned Object
' array, and a pair of Async overloads that call InvokeAsync and later raise a matching Completed
' event. In every result array, element 0 holds the return value and any later elements hold the
' ByRef outputs in parameter order. The endpoint comes from application settings at construction.
' Url and UseDefaultCredentials shadow the base members and share one flag, so that leaving a
' localhost endpoint for a remote one turns default credentials off unless the caller chose them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Web_Madad_Service
	
	''' <summary>
	''' WebServiceBinding ties the SOAP method attributes below to the MadadSoap binding.
	''' DebuggerStepThrough makes the debugger step over these members. DesignerCategory "code"
	''' opens the class as code rather than on a designer surface.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Web.Services.WebServiceBindingAttribute(Name:="MadadSoap", [Namespace]:="http://service.donations.example/")> _
	Public Class Madad
		Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
		
		''' <summary>
		''' Each SendOrPostCallback field serves one operation. Its Async overload creates the field
		''' on first use and reuses it afterward, so each instance allocates at most one delegate
		''' per operation.
		''' </summary>
		Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Error_DescriptionOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Get_InfoOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Send_ListOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Find_MadadOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Get_MessageOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Get_BlackListOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Get_Renbeno_NameOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Get_Renbeno_InfoOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Get_VersionOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Get_Update_UrlOperationCompleted As System.Threading.SendOrPostCallback
		
		Private Get_Version_SoftOperationCompleted As System.Threading.SendOrPostCallback
		
		''' <summary>
		''' Set to False only when the constructor itself turned on default credentials for a local
		''' URL. Any assignment to UseDefaultCredentials, or a non-local starting URL, sets it to
		''' True, and only the Url setter reads it.
		''' </summary>
		Private useDefaultCredentialsSetExplicitly As Boolean
		
		'''<remarks/>
		Public Sub New()
			MyBase.New
			' Assigning through Me.Url runs the shadowed setter below. That setter resets
			' credentials only if the previous base URL was local, and it reads the flag field,
			' which is still False at this point.
			Me.Url = My.MySettings.Default.Renbeno_Web_Madad_Service_Madad
			' A localhost URL on port 1024 or above counts as local, and default credentials are
			' switched on for it.
			If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
				' This goes through the shadowed property, which sets the flag to True as a side
				' effect.
				Me.UseDefaultCredentials = true
				' This must follow the previous line. It undoes the side effect so that the Url
				' setter still treats the credentials as automatic and can drop them later.
				Me.useDefaultCredentialsSetExplicitly = false
			Else
				' For any other starting URL the flag is True from the outset, so no later Url
				' change ever alters UseDefaultCredentials.
				Me.useDefaultCredentialsSetExplicitly = true
			End If
		End Sub
		
		''' <summary>
		''' Shadows hides the base Url. A call made through a variable typed as the base class skips
		''' this setter and its credential handling. Example: a client built for localhost on port
		''' 8080 starts with default credentials on and the flag False; setting Url to a remote host
		''' then turns default credentials off.
		''' </summary>
		Public Shadows Property Url() As String
			Get
				Return MyBase.Url
			End Get
			Set
				' All three conditions must hold: the old URL is local, the credentials were set
				' automatically, and the new URL is not local. Moving from one local URL to
				' another keeps the credentials unchanged.
				If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
							AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
							AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
					' This writes to the base property directly, so the flag stays False. Nothing
					' turns default credentials back on if Url later returns to a local address.
					MyBase.UseDefaultCredentials = false
				End If
				' The base URL is updated only after the check, because the check needs the old
				' value.
				MyBase.Url = value
			End Set
		End Property
		
		''' <summary>
		''' Any assignment, even of the current value, marks the choice as explicit and permanently
		''' disables the automatic reset in the Url setter. As with Url, code holding a base-typed
		''' reference bypasses this setter.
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
		
		'''<remarks/>
		Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
		
		'''<remarks/>
		Public Event Error_DescriptionCompleted As Error_DescriptionCompletedEventHandler
		
		'''<remarks/>
		Public Event Get_InfoCompleted As Get_InfoCompletedEventHandler
		
		'''<remarks/>
		Public Event Send_ListCompleted As Send_ListCompletedEventHandler
		
		'''<remarks/>
		Public Event Find_MadadCompleted As Find_MadadCompletedEventHandler
		
		'''<remarks/>
		Public Event Get_MessageCompleted As Get_MessageCompletedEventHandler
		
		'''<remarks/>
		Public Event Get_BlackListCompleted As Get_BlackListCompletedEventHandler
		
		'''<remarks/>
		Public Event Get_Renbeno_NameCompleted As Get_Renbeno_NameCompletedEventHandler
		
		'''<remarks/>
		Public Event Get_Renbeno_InfoCompleted As Get_Renbeno_InfoCompletedEventHandler
		
		'''<remarks/>
		Public Event Get_VersionCompleted As Get_VersionCompletedEventHandler
		
		'''<remarks/>
		Public Event Get_Update_UrlCompleted As Get_Update_UrlCompletedEventHandler
		
		'''<remarks/>
		Public Event Get_Version_SoftCompleted As Get_Version_SoftCompletedEventHandler
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/HelloWorld", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function HelloWorld() As String
			' The action name must match the SoapDocumentMethod attribute above. New Object(-1) {}
			' is a zero-length array because its upper bound is -1, so the request carries no
			' parameters. results(0) is the return value.
			Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
			Return CType(results(0),String)
		End Function
		
		'''<remarks/>
		Public Overloads Sub HelloWorldAsync()
			' This overload passes Nothing as userState, so the Completed event will report
			' Nothing as its UserState.
			Me.HelloWorldAsync(Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
			' The callback is created lazily on the first async call and shared by every later
			' call on this instance.
			If (Me.HelloWorldOperationCompleted Is Nothing) Then
				Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
			End If
			' InvokeAsync returns without waiting. When the call finishes, the base class posts
			' the completion through the callback, which reaches the handler below.
			Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
		End Sub
		
		''' <summary>
		''' VB backs each event with a hidden field named after the event with Event appended. If
		''' that field is Nothing, no handler is attached, and the completion, including any error,
		''' is dropped without notice.
		''' </summary>
		Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
			If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
				' The base class always passes InvokeCompletedEventArgs here. The cast unwraps
				' Results, Error, Cancelled and UserState, which are forwarded unchanged to the
				' typed event args.
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Error_Description", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Error_Description(ByVal Erro_Code As Long) As String
			' The single Long argument is serialized as a 64-bit integer element in the wrapped
			' request. The reply's first element is cast to String.
			Dim results() As Object = Me.Invoke("Error_Description", New Object() {Erro_Code})
			Return CType(results(0),String)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Error_DescriptionAsync(ByVal Erro_Code As Long)
			' This overload forwards with no user state, so the caller cannot tell overlapping
			' calls apart in the Completed event.
			Me.Error_DescriptionAsync(Erro_Code, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Error_DescriptionAsync(ByVal Erro_Code As Long, ByVal userState As Object)
			' The delegate is created on first use and reused for every later Error_Description
			' call on this client.
			If (Me.Error_DescriptionOperationCompleted Is Nothing) Then
				Me.Error_DescriptionOperationCompleted = AddressOf Me.OnError_DescriptionOperationCompleted
			End If
			Me.InvokeAsync("Error_Description", New Object() {Erro_Code}, Me.Error_DescriptionOperationCompleted, userState)
		End Sub
		
		Private Sub OnError_DescriptionOperationCompleted(ByVal arg As Object)
			' The completion is raised only when a handler is attached; otherwise the reply is
			' discarded.
			If (Not (Me.Error_DescriptionCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent Error_DescriptionCompleted(Me, New Error_DescriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Get_Info", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Get_Info(ByVal Code_User As Long, ByVal Password As String, ByRef User_Obj As UserObject) As Integer
			' User_Obj is sent in the request as well as received. After the call it is replaced
			' by results(1), while results(0), cast to Integer, is returned. For example, a reply
			' of {0, obj} yields 0 and sets User_Obj to obj.
			Dim results() As Object = Me.Invoke("Get_Info", New Object() {Code_User, Password, User_Obj})
			User_Obj = CType(results(1),UserObject)
			Return CType(results(0),Integer)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Get_InfoAsync(ByVal Code_User As Long, ByVal Password As String, ByVal User_Obj As UserObject)
			' The async overloads take User_Obj ByVal, so the caller's variable is never replaced.
			' The returned object reaches the caller only through the Completed event args.
			Me.Get_InfoAsync(Code_User, Password, User_Obj, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Get_InfoAsync(ByVal Code_User As Long, ByVal Password As String, ByVal User_Obj As UserObject, ByVal userState As Object)
			If (Me.Get_InfoOperationCompleted Is Nothing) Then
				Me.Get_InfoOperationCompleted = AddressOf Me.OnGet_InfoOperationCompleted
			End If
			' The argument array keeps the same order as the synchronous call: user code,
			' password, then the object.
			Me.InvokeAsync("Get_Info", New Object() {Code_User, Password, User_Obj}, Me.Get_InfoOperationCompleted, userState)
		End Sub
		
		Private Sub OnGet_InfoOperationCompleted(ByVal arg As Object)
			If (Not (Me.Get_InfoCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent Get_InfoCompleted(Me, New Get_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Send_List", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Send_List(ByVal Code_User As Long, ByVal Password As String, ByVal Code_Renbeno As Long, ByVal Count_Madad As Long, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal List_Madad() As Byte) As Integer
			' The XmlElement attribute on List_Madad sends the byte array as base64Binary text.
			' Count_Madad travels as a separate value, and this method does not compare it with
			' the array's length.
			Dim results() As Object = Me.Invoke("Send_List", New Object() {Code_User, Password, Code_Renbeno, Count_Madad, List_Madad})
			Return CType(results(0),Integer)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Send_ListAsync(ByVal Code_User As Long, ByVal Password As String, ByVal Code_Renbeno As Long, ByVal Count_Madad As Long, ByVal List_Madad() As Byte)
			Me.Send_ListAsync(Code_User, Password, Code_Renbeno, Count_Madad, List_Madad, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Send_ListAsync(ByVal Code_User As Long, ByVal Password As String, ByVal Code_Renbeno As Long, ByVal Count_Madad As Long, ByVal List_Madad() As Byte, ByVal userState As Object)
			If (Me.Send_ListOperationCompleted Is Nothing) Then
				Me.Send_ListOperationCompleted = AddressOf Me.OnSend_ListOperationCompleted
			End If
			' The argument order must match the synchronous Send_List exactly, because the base
			' class serializes it by position against the method's parameters.
			Me.InvokeAsync("Send_List", New Object() {Code_User, Password, Code_Renbeno, Count_Madad, List_Madad}, Me.Send_ListOperationCompleted, userState)
		End Sub
		
		Private Sub OnSend_ListOperationCompleted(ByVal arg As Object)
			If (Not (Me.Send_ListCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' The typed args receive the raw Results array, so the Integer reply is still
				' element 0 there.
				RaiseEvent Send_ListCompleted(Me, New Send_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Find_Madad", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Find_Madad(ByVal Code_User As Long, ByVal Password As String, ByVal Noe_Find As Find_Type, ByVal txtFind As String, ByVal Is_All_City As Boolean, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef List_Madad() As MadadObject) As Integer
			' Noe_Find is a Find_Type enum, which the XML serializer writes by member name.
			' List_Madad is declared with non-nullable array items, and after the call it is
			' replaced with results(1), cast to a MadadObject array.
			Dim results() As Object = Me.Invoke("Find_Madad", New Object() {Code_User, Password, Noe_Find, txtFind, Is_All_City, List_Madad})
			List_Madad = CType(results(1),MadadObject())
			Return CType(results(0),Integer)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Find_MadadAsync(ByVal Code_User As Long, ByVal Password As String, ByVal Noe_Find As Find_Type, ByVal txtFind As String, ByVal Is_All_City As Boolean, ByVal List_Madad() As MadadObject)
			' The list argument is passed ByVal here, so any array returned by the service is
			' reachable only through the Completed event.
			Me.Find_MadadAsync(Code_User, Password, Noe_Find, txtFind, Is_All_City, List_Madad, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Find_MadadAsync(ByVal Code_User As Long, ByVal Password As String, ByVal Noe_Find As Find_Type, ByVal txtFind As String, ByVal Is_All_City As Boolean, ByVal List_Madad() As MadadObject, ByVal userState As Object)
			If (Me.Find_MadadOperationCompleted Is Nothing) Then
				Me.Find_MadadOperationCompleted = AddressOf Me.OnFind_MadadOperationCompleted
			End If
			' This argument array has six elements, in the same order as the synchronous
			' Find_Madad.
			Me.InvokeAsync("Find_Madad", New Object() {Code_User, Password, Noe_Find, txtFind, Is_All_City, List_Madad}, Me.Find_MadadOperationCompleted, userState)
		End Sub
		
		Private Sub OnFind_MadadOperationCompleted(ByVal arg As Object)
			If (Not (Me.Find_MadadCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Event handlers receive Results, Error, Cancelled and UserState exactly as the
				' base class reported them.
				RaiseEvent Find_MadadCompleted(Me, New Find_MadadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Get_Message", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Get_Message(ByVal Code_User As Long, ByVal Password As String, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef Message() As MessageObject) As Integer
			' Message is sent in the request and then overwritten with results(1), cast to a
			' MessageObject array. The Integer return comes from results(0).
			Dim results() As Object = Me.Invoke("Get_Message", New Object() {Code_User, Password, Message})
			Message = CType(results(1),MessageObject())
			Return CType(results(0),Integer)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Get_MessageAsync(ByVal Code_User As Long, ByVal Password As String, ByVal Message() As MessageObject)
			' This ByVal overload forwards with no user state. The returned messages arrive only
			' through Get_MessageCompleted.
			Me.Get_MessageAsync(Code_User, Password, Message, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Get_MessageAsync(ByVal Code_User As Long, ByVal Password As String, ByVal Message() As MessageObject, ByVal userState As Object)
			If (Me.Get_MessageOperationCompleted Is Nothing) Then
				Me.Get_MessageOperationCompleted = AddressOf Me.OnGet_MessageOperationCompleted
			End If
			' The three arguments keep the positional order of the synchronous call.
			Me.InvokeAsync("Get_Message", New Object() {Code_User, Password, Message}, Me.Get_MessageOperationCompleted, userState)
		End Sub
		
		Private Sub OnGet_MessageOperationCompleted(ByVal arg As Object)
			If (Not (Me.Get_MessageCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent Get_MessageCompleted(Me, New Get_MessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Get_BlackList", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Get_BlackList(ByVal Code_User As Long, ByVal Password As String, ByVal IS_Meli As Boolean, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByRef List_Madad() As MadadObject) As Integer
			' IS_Meli travels as a Boolean element. List_Madad is replaced by results(1) just as
			' in Find_Madad, and results(0) is returned as Integer.
			Dim results() As Object = Me.Invoke("Get_BlackList", New Object() {Code_User, Password, IS_Meli, List_Madad})
			List_Madad = CType(results(1),MadadObject())
			Return CType(results(0),Integer)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Get_BlackListAsync(ByVal Code_User As Long, ByVal Password As String, ByVal IS_Meli As Boolean, ByVal List_Madad() As MadadObject)
			' The async form cannot update the caller's array, because List_Madad is ByVal.
			Me.Get_BlackListAsync(Code_User, Password, IS_Meli, List_Madad, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Get_BlackListAsync(ByVal Code_User As Long, ByVal Password As String, ByVal IS_Meli As Boolean, ByVal List_Madad() As MadadObject, ByVal userState As Object)
			If (Me.Get_BlackListOperationCompleted Is Nothing) Then
				Me.Get_BlackListOperationCompleted = AddressOf Me.OnGet_BlackListOperationCompleted
			End If
			' The four arguments are serialized positionally against Get_BlackList's parameters.
			Me.InvokeAsync("Get_BlackList", New Object() {Code_User, Password, IS_Meli, List_Madad}, Me.Get_BlackListOperationCompleted, userState)
		End Sub
		
		Private Sub OnGet_BlackListOperationCompleted(ByVal arg As Object)
			If (Not (Me.Get_BlackListCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent Get_BlackListCompleted(Me, New Get_BlackListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Get_Renbeno_Name", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Get_Renbeno_Name(ByVal Code_User As Long, ByVal Password As String, ByVal Code_Renbeno As Long, ByRef Name_Renbeno As String) As Long
			Dim results() As Object = Me.Invoke("Get_Renbeno_Name", New Object() {Code_User, Password, Code_Renbeno, Name_Renbeno})
			' Name_Renbeno comes from results(1) and overwrites whatever the caller passed in.
			Name_Renbeno = CType(results(1),String)
			' Unlike the other operations that report a status, this one casts results(0) to Long
			' rather than Integer.
			Return CType(results(0),Long)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Get_Renbeno_NameAsync(ByVal Code_User As Long, ByVal Password As String, ByVal Code_Renbeno As Long, ByVal Name_Renbeno As String)
			' Name_Renbeno is ByVal here, so the name returned by the service is available only in
			' the Completed event args.
			Me.Get_Renbeno_NameAsync(Code_User, Password, Code_Renbeno, Name_Renbeno, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Get_Renbeno_NameAsync(ByVal Code_User As Long, ByVal Password As String, ByVal Code_Renbeno As Long, ByVal Name_Renbeno As String, ByVal userState As Object)
			If (Me.Get_Renbeno_NameOperationCompleted Is Nothing) Then
				Me.Get_Renbeno_NameOperationCompleted = AddressOf Me.OnGet_Renbeno_NameOperationCompleted
			End If
			' The four arguments keep the order of the synchronous call, including the name
			' string.
			Me.InvokeAsync("Get_Renbeno_Name", New Object() {Code_User, Password, Code_Renbeno, Name_Renbeno}, Me.Get_Renbeno_NameOperationCompleted, userState)
		End Sub
		
		Private Sub OnGet_Renbeno_NameOperationCompleted(ByVal arg As Object)
			If (Not (Me.Get_Renbeno_NameCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent Get_Renbeno_NameCompleted(Me, New Get_Renbeno_NameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Get_Renbeno_Info", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Get_Renbeno_Info(ByVal Code_User As Long, ByVal Password As String, ByVal Code_Renbeno As Long) As CharityObject
			' There are no ByRef outputs, so the reply carries just one element: the whole
			' CharityObject at results(0). If that element is Nothing, CType returns Nothing
			' rather than throwing.
			Dim results() As Object = Me.Invoke("Get_Renbeno_Info", New Object() {Code_User, Password, Code_Renbeno})
			Return CType(results(0),CharityObject)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Get_Renbeno_InfoAsync(ByVal Code_User As Long, ByVal Password As String, ByVal Code_Renbeno As Long)
			' This forwards with Nothing as the user state.
			Me.Get_Renbeno_InfoAsync(Code_User, Password, Code_Renbeno, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Get_Renbeno_InfoAsync(ByVal Code_User As Long, ByVal Password As String, ByVal Code_Renbeno As Long, ByVal userState As Object)
			If (Me.Get_Renbeno_InfoOperationCompleted Is Nothing) Then
				Me.Get_Renbeno_InfoOperationCompleted = AddressOf Me.OnGet_Renbeno_InfoOperationCompleted
			End If
			' The three arguments match the synchronous call by position.
			Me.InvokeAsync("Get_Renbeno_Info", New Object() {Code_User, Password, Code_Renbeno}, Me.Get_Renbeno_InfoOperationCompleted, userState)
		End Sub
		
		Private Sub OnGet_Renbeno_InfoOperationCompleted(ByVal arg As Object)
			If (Not (Me.Get_Renbeno_InfoCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent Get_Renbeno_InfoCompleted(Me, New Get_Renbeno_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Get_Version", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Get_Version() As String
			' This takes no parameters, like HelloWorld, and returns results(0) cast to String.
			Dim results() As Object = Me.Invoke("Get_Version", New Object(-1) {})
			Return CType(results(0),String)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Get_VersionAsync()
			Me.Get_VersionAsync(Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Get_VersionAsync(ByVal userState As Object)
			If (Me.Get_VersionOperationCompleted Is Nothing) Then
				Me.Get_VersionOperationCompleted = AddressOf Me.OnGet_VersionOperationCompleted
			End If
			' The zero-length argument array matches the parameterless operation.
			Me.InvokeAsync("Get_Version", New Object(-1) {}, Me.Get_VersionOperationCompleted, userState)
		End Sub
		
		Private Sub OnGet_VersionOperationCompleted(ByVal arg As Object)
			If (Not (Me.Get_VersionCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent Get_VersionCompleted(Me, New Get_VersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Get_Update_Url", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Get_Update_Url() As String
			' This is parameterless. The single String reply is results(0).
			Dim results() As Object = Me.Invoke("Get_Update_Url", New Object(-1) {})
			Return CType(results(0),String)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Get_Update_UrlAsync()
			Me.Get_Update_UrlAsync(Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Get_Update_UrlAsync(ByVal userState As Object)
			If (Me.Get_Update_UrlOperationCompleted Is Nothing) Then
				Me.Get_Update_UrlOperationCompleted = AddressOf Me.OnGet_Update_UrlOperationCompleted
			End If
			' The empty argument array matches the synchronous Get_Update_Url.
			Me.InvokeAsync("Get_Update_Url", New Object(-1) {}, Me.Get_Update_UrlOperationCompleted, userState)
		End Sub
		
		Private Sub OnGet_Update_UrlOperationCompleted(ByVal arg As Object)
			If (Not (Me.Get_Update_UrlCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent Get_Update_UrlCompleted(Me, New Get_Update_UrlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://service.donations.example/Get_Version_Soft", RequestNamespace:="http://service.donations.example/", ResponseNamespace:="http://service.donations.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function Get_Version_Soft(ByVal Noe_Soft As Integer, ByRef Dir_Download As String, ByRef _Size As String) As String
			' Two ByRef outputs follow the return value in declaration order. For example, a reply
			' of {"v", "d", "s"} returns "v", sets Dir_Download to "d" and sets _Size to "s".
			Dim results() As Object = Me.Invoke("Get_Version_Soft", New Object() {Noe_Soft, Dir_Download, _Size})
			Dir_Download = CType(results(1),String)
			_Size = CType(results(2),String)
			Return CType(results(0),String)
		End Function
		
		'''<remarks/>
		Public Overloads Sub Get_Version_SoftAsync(ByVal Noe_Soft As Integer, ByVal Dir_Download As String, ByVal _Size As String)
			' Both output strings are ByVal in the async overloads. Their returned values appear
			' only in the event args' Results array.
			Me.Get_Version_SoftAsync(Noe_Soft, Dir_Download, _Size, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub Get_Version_SoftAsync(ByVal Noe_Soft As Integer, ByVal Dir_Download As String, ByVal _Size As String, ByVal userState As Object)
			If (Me.Get_Version_SoftOperationCompleted Is Nothing) Then
				Me.Get_Version_SoftOperationCompleted = AddressOf Me.OnGet_Version_SoftOperationCompleted
			End If
			' The three arguments keep the synchronous order: Noe_Soft, Dir_Download, then _Size.
			Me.InvokeAsync("Get_Version_Soft", New Object() {Noe_Soft, Dir_Download, _Size}, Me.Get_Version_SoftOperationCompleted, userState)
		End Sub
		
		Private Sub OnGet_Version_SoftOperationCompleted(ByVal arg As Object)
			If (Not (Me.Get_Version_SoftCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent Get_Version_SoftCompleted(Me, New Get_Version_SoftCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		Public Shadows Sub CancelAsync(ByVal userState As Object)
			' This forwards to the base class, which cancels the pending async call started with
			' the same userState object. That call's Completed event then reports Cancelled.
			MyBase.CancelAsync(userState)
		End Sub
		
		''' <summary>
		''' The constructor and the Url setter use this test to decide whether default credentials
		''' are managed automatically.
		''' </summary>
		Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
			' A null or empty URL is treated as not local, and Uri is never constructed for it.
			If ((url Is Nothing)  _
						OrElse (url Is String.Empty)) Then
				Return false
			End If
			' The Uri constructor throws UriFormatException for a relative or malformed string, so
			' a bad Url value fails here before any request is made.
			Dim wsUri As System.Uri = New System.Uri(url)
			If ((wsUri.Port >= 1024)  _
						AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
				Return true
			End If
			Return false
		End Function
	End Class
	
End Namespace
