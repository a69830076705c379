' Calls six remote SOAP operations and exposes each one in two forms. The blocking form packs its
' arguments into an object array and calls Invoke. The non-blocking form calls InvokeAsync with a
' per-operation callback; that callback raises a typed Completed event whose arguments object
' holds the reply. The Url and UseDefaultCredentials properties share a flag, so that moving the
' endpoint away from a local address can switch off default credentials unless the caller chose
' them. Every operation's reply is read as the first element of the result array and cast to
' String.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The base SoapHttpClientProtocol does the transport, serialization and async bookkeeping; this
''' class adds only the operation signatures, the completion events and the credential rule for
''' local endpoints.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="Soc_CommonServiceSoap", [Namespace]:="http://northwind-soft.example/WebServices/")>  _
Public Class Soc_CommonService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each of these callback fields stays Nothing until the first async call of its operation
    ''' creates it. After that the same delegate is reused for every later call of that operation.
    ''' </summary>
    Private GetPathImageQRCodeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private LoadUserinfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetF1IdentListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCurrenciesRate_AtDateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DumpDataInLogFileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetContactFilesAsPerCategoryOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' False only while UseDefaultCredentials was turned on by the constructor for a local
    ''' endpoint. Any assignment through the UseDefaultCredentials property sets it to True, and
    ''' from then on changing Url never touches credentials.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    ''' <summary>
    ''' Reads the endpoint from application settings, then decides on default credentials from where
    ''' that endpoint points.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' Goes through the shadowed Url setter below, not straight to the base property.
        Me.Url = My.MySettings.Default.CRUFL_VB_SocQRCode_soc_commonservice_Soc_CommonService
        ' A localhost endpoint on port 1024 or above gets default credentials switched on, but
        ' only implicitly, so a later move to a remote Url can turn them off again.
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            Me.UseDefaultCredentials = true
            ' Must follow the line above: the shadowed UseDefaultCredentials setter has just set
            ' the flag to True, and this resets it to mark the choice as implicit.
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For a non-local endpoint the credential setting is treated as the caller's, so the
            ' Url setter will leave it alone.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    ''' <summary>
    ''' Shadows, not Overrides, so this logic runs only when the object is used through a
    ''' Soc_CommonService reference; a call through a base-class reference sets the base Url
    ''' directly.
    ''' </summary>
    Public Shadows Property Url() As String
        Get
            Return MyBase.Url
        End Get
        Set
            ' Only one transition changes credentials: from a local endpoint to a non-local one,
            ' with the flag still False. Example: the constructor loads a localhost address on
            ' port 8080, so UseDefaultCredentials is True and the flag is False. Setting Url to a
            ' remote host then turns default credentials off. Setting it to another localhost port
            ' keeps them on.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' Writes the base property directly so the flag stays False; going through the
                ' shadowed setter would mark the choice as explicit.
                MyBase.UseDefaultCredentials = false
            End If
            MyBase.Url = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shadows the base property so that every assignment records an explicit choice. Reading
    ''' simply returns the base value.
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
    ''' These events are raised only on the async path, and each one fires once per completed
    ''' InvokeAsync call of its operation.
    ''' </summary>
    Public Event GetPathImageQRCodeCompleted As GetPathImageQRCodeCompletedEventHandler
    
    Public Event LoadUserinfoCompleted As LoadUserinfoCompletedEventHandler
    
    Public Event GetF1IdentListCompleted As GetF1IdentListCompletedEventHandler
    
    Public Event GetCurrenciesRate_AtDateCompleted As GetCurrenciesRate_AtDateCompletedEventHandler
    
    Public Event DumpDataInLogFileCompleted As DumpDataInLogFileCompletedEventHandler
    
    Public Event GetContactFilesAsPerCategoryCompleted As GetContactFilesAsPerCategoryCompletedEventHandler
    
    ''' <summary>
    ''' The operation names a SOAP action, and the wrapped literal style nests the parameters inside
    ''' an element named after the operation. The array order given to Invoke must match the
    ''' parameter order of the service contract.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://northwind-soft.example/WebServices/GetPathImageQRCode", RequestNamespace:="http://northwind-soft.example/WebServices/", ResponseNamespace:="http://northwind-soft.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetPathImageQRCode(ByVal QRCodeString As String, ByVal socratefoldername As String) As String
        ' Invoke blocks until the reply arrives, and a SOAP fault or transport failure surfaces
        ' here as an exception.
        Dim results() As Object = Me.Invoke("GetPathImageQRCode", New Object() {QRCodeString, socratefoldername})
        ' The reply's return value is the first array element, cast to String.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetPathImageQRCodeAsync(ByVal QRCodeString As String, ByVal socratefoldername As String)
        Me.GetPathImageQRCodeAsync(QRCodeString, socratefoldername, Nothing)
    End Sub
    
    ''' <summary>
    ''' userState is returned unchanged in the completed event's arguments, and it is the key that
    ''' CancelAsync uses to find this call.
    ''' </summary>
    Public Overloads Sub GetPathImageQRCodeAsync(ByVal QRCodeString As String, ByVal socratefoldername As String, ByVal userState As Object)
        ' Creates the callback lazily; later calls reuse the cached delegate.
        If (Me.GetPathImageQRCodeOperationCompleted Is Nothing) Then
            Me.GetPathImageQRCodeOperationCompleted = AddressOf Me.OnGetPathImageQRCodeOperationCompleted
        End If
        Me.InvokeAsync("GetPathImageQRCode", New Object() {QRCodeString, socratefoldername}, Me.GetPathImageQRCodeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when InvokeAsync finishes; arg is the base class's InvokeCompletedEventArgs for this
    ''' call.
    ''' </summary>
    Private Sub OnGetPathImageQRCodeOperationCompleted(ByVal arg As Object)
        ' GetPathImageQRCodeCompletedEvent is the hidden backing field Visual Basic creates for
        ' the event. When nobody has subscribed, the result, any error and any cancellation are
        ' all dropped silently.
        If (Not (Me.GetPathImageQRCodeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Repackages results, error, cancellation and userState into the typed arguments
            ' class, so handlers read a String Result instead of an object array.
            RaiseEvent GetPathImageQRCodeCompleted(Me, New GetPathImageQRCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends four string arguments in the order declared here, and returns the reply's first
    ''' element as a String.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://northwind-soft.example/WebServices/LoadUserinfo", RequestNamespace:="http://northwind-soft.example/WebServices/", ResponseNamespace:="http://northwind-soft.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function LoadUserinfo(ByVal TransFilePathName As String, ByVal sessionid As String, ByVal userid As String, ByVal ConGrpstr As String) As String
        Dim results() As Object = Me.Invoke("LoadUserinfo", New Object() {TransFilePathName, sessionid, userid, ConGrpstr})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub LoadUserinfoAsync(ByVal TransFilePathName As String, ByVal sessionid As String, ByVal userid As String, ByVal ConGrpstr As String)
        Me.LoadUserinfoAsync(TransFilePathName, sessionid, userid, ConGrpstr, Nothing)
    End Sub
    
    ''' <summary>
    ''' Follows the same lazy-callback pattern as GetPathImageQRCodeAsync; the array must keep the
    ''' same order as the blocking call.
    ''' </summary>
    Public Overloads Sub LoadUserinfoAsync(ByVal TransFilePathName As String, ByVal sessionid As String, ByVal userid As String, ByVal ConGrpstr As String, ByVal userState As Object)
        If (Me.LoadUserinfoOperationCompleted Is Nothing) Then
            Me.LoadUserinfoOperationCompleted = AddressOf Me.OnLoadUserinfoOperationCompleted
        End If
        Me.InvokeAsync("LoadUserinfo", New Object() {TransFilePathName, sessionid, userid, ConGrpstr}, Me.LoadUserinfoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' With no LoadUserinfoCompleted subscriber, the completion is ignored.
    ''' </summary>
    Private Sub OnLoadUserinfoOperationCompleted(ByVal arg As Object)
        If (Not (Me.LoadUserinfoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent LoadUserinfoCompleted(Me, New LoadUserinfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes thirteen arguments. The Integer ones go into the object array as boxed integers and
    ''' are serialized as integers. Reordering the array would send values under the wrong element
    ''' names.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://northwind-soft.example/WebServices/GetF1IdentList", RequestNamespace:="http://northwind-soft.example/WebServices/", ResponseNamespace:="http://northwind-soft.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetF1IdentList(ByVal TransFilePathName As String, ByVal sessionid As String, ByVal IdentFileNature As Integer, ByVal TxtSearched As String, ByVal SearchBy As String, ByVal SearchContext As String, ByVal IDListSubCategory As String, ByVal Include_Archive As Integer, ByVal Include_NonArchive As Integer, ByVal plan_paie As Integer, ByVal TypeSupplierClientForitem As Integer, ByVal Show_AnalyticalRef As Integer, ByVal ConGrpstr As String) As String
        Dim results() As Object = Me.Invoke("GetF1IdentList", New Object() {TransFilePathName, sessionid, IdentFileNature, TxtSearched, SearchBy, SearchContext, IDListSubCategory, Include_Archive, Include_NonArchive, plan_paie, TypeSupplierClientForitem, Show_AnalyticalRef, ConGrpstr})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState and otherwise forwards all thirteen
    ''' arguments unchanged.
    ''' </summary>
    Public Overloads Sub GetF1IdentListAsync(ByVal TransFilePathName As String, ByVal sessionid As String, ByVal IdentFileNature As Integer, ByVal TxtSearched As String, ByVal SearchBy As String, ByVal SearchContext As String, ByVal IDListSubCategory As String, ByVal Include_Archive As Integer, ByVal Include_NonArchive As Integer, ByVal plan_paie As Integer, ByVal TypeSupplierClientForitem As Integer, ByVal Show_AnalyticalRef As Integer, ByVal ConGrpstr As String)
        Me.GetF1IdentListAsync(TransFilePathName, sessionid, IdentFileNature, TxtSearched, SearchBy, SearchContext, IDListSubCategory, Include_Archive, Include_NonArchive, plan_paie, TypeSupplierClientForitem, Show_AnalyticalRef, ConGrpstr, Nothing)
    End Sub
    
    ''' <summary>
    ''' The argument array here must stay identical in order to the one in the blocking
    ''' GetF1IdentList, because both serialize against the same operation.
    ''' </summary>
    Public Overloads Sub GetF1IdentListAsync(ByVal TransFilePathName As String, ByVal sessionid As String, ByVal IdentFileNature As Integer, ByVal TxtSearched As String, ByVal SearchBy As String, ByVal SearchContext As String, ByVal IDListSubCategory As String, ByVal Include_Archive As Integer, ByVal Include_NonArchive As Integer, ByVal plan_paie As Integer, ByVal TypeSupplierClientForitem As Integer, ByVal Show_AnalyticalRef As Integer, ByVal ConGrpstr As String, ByVal userState As Object)
        If (Me.GetF1IdentListOperationCompleted Is Nothing) Then
            Me.GetF1IdentListOperationCompleted = AddressOf Me.OnGetF1IdentListOperationCompleted
        End If
        Me.InvokeAsync("GetF1IdentList", New Object() {TransFilePathName, sessionid, IdentFileNature, TxtSearched, SearchBy, SearchContext, IDListSubCategory, Include_Archive, Include_NonArchive, plan_paie, TypeSupplierClientForitem, Show_AnalyticalRef, ConGrpstr}, Me.GetF1IdentListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises GetF1IdentListCompleted only when a handler is attached; otherwise the reply is
    ''' discarded.
    ''' </summary>
    Private Sub OnGetF1IdentListOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetF1IdentListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetF1IdentListCompleted(Me, New GetF1IdentListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends a single string argument and returns the reply's first element as a String.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://northwind-soft.example/WebServices/GetCurrenciesRate_AtDate", RequestNamespace:="http://northwind-soft.example/WebServices/", ResponseNamespace:="http://northwind-soft.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCurrenciesRate_AtDate(ByVal conyerstr As String) As String
        Dim results() As Object = Me.Invoke("GetCurrenciesRate_AtDate", New Object() {conyerstr})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetCurrenciesRate_AtDateAsync(ByVal conyerstr As String)
        Me.GetCurrenciesRate_AtDateAsync(conyerstr, Nothing)
    End Sub
    
    ''' <summary>
    ''' Creates the callback on first use and passes userState through to the completed event.
    ''' </summary>
    Public Overloads Sub GetCurrenciesRate_AtDateAsync(ByVal conyerstr As String, ByVal userState As Object)
        If (Me.GetCurrenciesRate_AtDateOperationCompleted Is Nothing) Then
            Me.GetCurrenciesRate_AtDateOperationCompleted = AddressOf Me.OnGetCurrenciesRate_AtDateOperationCompleted
        End If
        Me.InvokeAsync("GetCurrenciesRate_AtDate", New Object() {conyerstr}, Me.GetCurrenciesRate_AtDateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' With no subscriber to GetCurrenciesRate_AtDateCompleted, the completion is dropped.
    ''' </summary>
    Private Sub OnGetCurrenciesRate_AtDateOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCurrenciesRate_AtDateCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCurrenciesRate_AtDateCompleted(Me, New GetCurrenciesRate_AtDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The XmlDocument parameter is sent as a plain string, and Overwrite goes out as an integer.
    ''' The six values must keep this order to match the operation's parameters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://northwind-soft.example/WebServices/DumpDataInLogFile", RequestNamespace:="http://northwind-soft.example/WebServices/", ResponseNamespace:="http://northwind-soft.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DumpDataInLogFile(ByVal TransFilePathName As String, ByVal SessionID As String, ByVal Soc_Connection As String, ByVal XmlDocument As String, ByVal Mode As String, ByVal Overwrite As Integer) As String
        Dim results() As Object = Me.Invoke("DumpDataInLogFile", New Object() {TransFilePathName, SessionID, Soc_Connection, XmlDocument, Mode, Overwrite})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub DumpDataInLogFileAsync(ByVal TransFilePathName As String, ByVal SessionID As String, ByVal Soc_Connection As String, ByVal XmlDocument As String, ByVal Mode As String, ByVal Overwrite As Integer)
        Me.DumpDataInLogFileAsync(TransFilePathName, SessionID, Soc_Connection, XmlDocument, Mode, Overwrite, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses the same lazy-callback and argument order as the blocking DumpDataInLogFile.
    ''' </summary>
    Public Overloads Sub DumpDataInLogFileAsync(ByVal TransFilePathName As String, ByVal SessionID As String, ByVal Soc_Connection As String, ByVal XmlDocument As String, ByVal Mode As String, ByVal Overwrite As Integer, ByVal userState As Object)
        If (Me.DumpDataInLogFileOperationCompleted Is Nothing) Then
            Me.DumpDataInLogFileOperationCompleted = AddressOf Me.OnDumpDataInLogFileOperationCompleted
        End If
        Me.InvokeAsync("DumpDataInLogFile", New Object() {TransFilePathName, SessionID, Soc_Connection, XmlDocument, Mode, Overwrite}, Me.DumpDataInLogFileOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises DumpDataInLogFileCompleted only when a handler is attached.
    ''' </summary>
    Private Sub OnDumpDataInLogFileOperationCompleted(ByVal arg As Object)
        If (Not (Me.DumpDataInLogFileCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DumpDataInLogFileCompleted(Me, New DumpDataInLogFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends six string arguments in the declared order and returns the reply's first element as a
    ''' String.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://northwind-soft.example/WebServices/GetContactFilesAsPerCategory", RequestNamespace:="http://northwind-soft.example/WebServices/", ResponseNamespace:="http://northwind-soft.example/WebServices/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetContactFilesAsPerCategory(ByVal SessMem4 As String, ByVal Sessionid As String, ByVal TransFilePathName As String, ByVal ConGrpStr As String, ByVal ConSocStr As String, ByVal ST_CNN_YER As String) As String
        Dim results() As Object = Me.Invoke("GetContactFilesAsPerCategory", New Object() {SessMem4, Sessionid, TransFilePathName, ConGrpStr, ConSocStr, ST_CNN_YER})
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState.
    ''' </summary>
    Public Overloads Sub GetContactFilesAsPerCategoryAsync(ByVal SessMem4 As String, ByVal Sessionid As String, ByVal TransFilePathName As String, ByVal ConGrpStr As String, ByVal ConSocStr As String, ByVal ST_CNN_YER As String)
        Me.GetContactFilesAsPerCategoryAsync(SessMem4, Sessionid, TransFilePathName, ConGrpStr, ConSocStr, ST_CNN_YER, Nothing)
    End Sub
    
    ''' <summary>
    ''' The argument array must match the blocking GetContactFilesAsPerCategory in order.
    ''' </summary>
    Public Overloads Sub GetContactFilesAsPerCategoryAsync(ByVal SessMem4 As String, ByVal Sessionid As String, ByVal TransFilePathName As String, ByVal ConGrpStr As String, ByVal ConSocStr As String, ByVal ST_CNN_YER As String, ByVal userState As Object)
        If (Me.GetContactFilesAsPerCategoryOperationCompleted Is Nothing) Then
            Me.GetContactFilesAsPerCategoryOperationCompleted = AddressOf Me.OnGetContactFilesAsPerCategoryOperationCompleted
        End If
        Me.InvokeAsync("GetContactFilesAsPerCategory", New Object() {SessMem4, Sessionid, TransFilePathName, ConGrpStr, ConSocStr, ST_CNN_YER}, Me.GetContactFilesAsPerCategoryOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' With no GetContactFilesAsPerCategoryCompleted subscriber, the completion is ignored.
    ''' </summary>
    Private Sub OnGetContactFilesAsPerCategoryOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetContactFilesAsPerCategoryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetContactFilesAsPerCategoryCompleted(Me, New GetContactFilesAsPerCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Forwards to the base class, which cancels the pending call whose userState matches. That
    ''' call's completed event then reports Cancelled as True.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Treats an address as local only when its host equals "localhost", ignoring case, and its
    ''' port is 1024 or above. Examples: localhost on port 8080 gives True; localhost on port 80
    ''' gives False; a loopback IP address gives False because only the host text is compared.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Returns False for Nothing, or for the shared String.Empty instance, before the Uri
        ' constructor can reject it.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' A relative or malformed address makes the Uri constructor throw. That exception reaches
        ' the caller, such as the constructor or the Url setter.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return true
        End If
        Return false
    End Function
End Class

''' <summary>
''' Carries one GetPathImageQRCode async reply. The base class holds the error, cancellation and
''' userState, and this class adds the typed Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetPathImageQRCodeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The raw result array from InvokeAsync; only element 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly, here the proxy's completion callback, can create it.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' RaiseExceptionIfNecessary throws when the call failed or was cancelled, so Result must be
    ''' read only after checking Error and Cancelled.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as GetPathImageQRCodeCompletedEventArgs, for LoadUserinfo replies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoadUserinfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Throws instead of returning when Error is set or Cancelled is True; otherwise returns
    ''' element 0 as a String.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as the other arguments classes, for GetF1IdentList replies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetF1IdentListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Checks for failure or cancellation before casting element 0 to String.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as the other arguments classes, for GetCurrenciesRate_AtDate replies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetCurrenciesRate_AtDateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Throws on failure or cancellation; otherwise returns element 0 as a String.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as the other arguments classes, for DumpDataInLogFile replies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DumpDataInLogFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Checks for failure or cancellation before casting element 0 to String.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Same shape as the other arguments classes, for GetContactFilesAsPerCategory replies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetContactFilesAsPerCategoryCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Throws on failure or cancellation; otherwise returns element 0 as a String.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler signature for GetPathImageQRCodeCompleted. The sender is the proxy instance that made
''' the call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub GetPathImageQRCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetPathImageQRCodeCompletedEventArgs)

''' <summary>
''' Handler signature for LoadUserinfoCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub LoadUserinfoCompletedEventHandler(ByVal sender As Object, ByVal e As LoadUserinfoCompletedEventArgs)

''' <summary>
''' Handler signature for GetF1IdentListCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub GetF1IdentListCompletedEventHandler(ByVal sender As Object, ByVal e As GetF1IdentListCompletedEventArgs)

''' <summary>
''' Handler signature for GetCurrenciesRate_AtDateCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub GetCurrenciesRate_AtDateCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrenciesRate_AtDateCompletedEventArgs)

''' <summary>
''' Handler signature for DumpDataInLogFileCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub DumpDataInLogFileCompletedEventHandler(ByVal sender As Object, ByVal e As DumpDataInLogFileCompletedEventArgs)

''' <summary>
''' Handler signature for GetContactFilesAsPerCategoryCompleted.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
Public Delegate Sub GetContactFilesAsPerCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As GetContactFilesAsPerCategoryCompletedEventArgs)
