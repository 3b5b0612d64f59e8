Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace LicenseDNAWebservice

    ''' <summary>
    ''' Client proxy for the licensing SOAP service. Each operation comes as a blocking function,
    ''' two ...Async overloads and a private completion handler that raises the matching
    ''' ...Completed event. DebuggerStepThrough makes the debugger step over these members.
    ''' DesignerCategory "code" keeps the designer from opening the class as a component. XmlInclude
    ''' of Object() lets replies that nest arrays of untyped values be read back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' One cached completion delegate per operation. Each is created on the first asynchronous
        ''' call of its operation and reused afterwards, so repeated calls do not allocate a new
        ''' delegate.
        ''' </summary>
        Private RegisterWebsiteUserWithLicenseDNA_SANDBOXOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Stays Nothing until RegisterWebsiteUserWithLicenseDNA_PRODUCTIONAsync is first called. A
        ''' proxy used only through blocking calls never fills this field or any of the others like
        ''' it, because the blocking functions go through Invoke and never touch them.
        ''' </summary>
        Private RegisterWebsiteUserWithLicenseDNA_PRODUCTIONOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Serves AccountStatusForWebProductUserAsync only. The _PRODUCTION variant of the same
        ''' status check has its own field below, so the two never share a completion path.
        ''' </summary>
        Private AccountStatusForWebProductUserOperationCompleted As System.Threading.SendOrPostCallback

        Private AccountStatusForWebProductUser_PRODUCTIONOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Filled by SendRunTimeErrorsToServerAsync. That operation sends nineteen values, the
        ''' longest argument list in this class.
        ''' </summary>
        Private SendRunTimeErrorsToServerOperationCompleted As System.Threading.SendOrPostCallback

        Private GetReceiptNumberOperationCompleted As System.Threading.SendOrPostCallback

        Private GetCompanyIDOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Used by TestHTMLAsync, which sends an empty argument array but still completes through
        ''' this delegate like every other operation.
        ''' </summary>
        Private TestHTMLOperationCompleted As System.Threading.SendOrPostCallback

        Private GetProductIDOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Each field is typed SendOrPostCallback because InvokeAsync takes that delegate type and
        ''' posts it through the synchronization context captured when the call started.
        ''' </summary>
        Private GetAllProductsNamesOperationCompleted As System.Threading.SendOrPostCallback

        Private GetDownloadParametersOperationCompleted As System.Threading.SendOrPostCallback

        Private ReportDownloadTimeOperationCompleted As System.Threading.SendOrPostCallback

        Private ReportDownloadEventOperationCompleted As System.Threading.SendOrPostCallback

        Private ReportInstallEventOperationCompleted As System.Threading.SendOrPostCallback

        Private ReportUnInstallEventOperationCompleted As System.Threading.SendOrPostCallback

        Private GetProductPriceOperationCompleted As System.Threading.SendOrPostCallback

        Private GetDiscountsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetCustomersOperationCompleted As System.Threading.SendOrPostCallback

        Private SendAlertVisitByUserOperationCompleted As System.Threading.SendOrPostCallback

        Private GetAlertOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' CheckUpgrades and IsUpdateAvailable each get their own field and event, even though both
        ''' send a product value and a date.
        ''' </summary>
        Private CheckUpgradesOperationCompleted As System.Threading.SendOrPostCallback

        Private IsUpdateAvailableOperationCompleted As System.Threading.SendOrPostCallback

        Private SendURLToDownloadUpdatedVersionOperationCompleted As System.Threading.SendOrPostCallback

        Private SendCustomerInformationOperationCompleted As System.Threading.SendOrPostCallback

        Private GenerateProductCodeOperationCompleted As System.Threading.SendOrPostCallback

        Private GenerateProductCode_SANDBOXOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateCustomerInformationOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The three trial-key operations each keep a separate field. A completion of one never
        ''' reaches the handlers of the other two.
        ''' </summary>
        Private GetSingleTrialKeyOperationCompleted As System.Threading.SendOrPostCallback

        Private GetSingleTrialKeyAndReportTrialEventOperationCompleted As System.Threading.SendOrPostCallback

        Private GetMultipleTrialKeysOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The sandbox and production activations are kept apart in the same way as the
        ''' registration pair at the top of the list.
        ''' </summary>
        Private ActivateProduct_SANDBOXOperationCompleted As System.Threading.SendOrPostCallback

        Private ActivateProductOperationCompleted As System.Threading.SendOrPostCallback

        Private AuthorizeKeyAndUnlockProductOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Adding an operation means adding one field like these, plus its event, blocking
        ''' function, two Async overloads and private handler. All of them are tied together by the
        ''' same operation name string.
        ''' </summary>
        Private CheckForWinAppTrialExtensionOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while default credentials were switched on automatically for a local host.
        ''' True once the caller assigns UseDefaultCredentials, or when the first URL was not local.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' The endpoint is read from the application settings, so pointing the client at another
        ''' server is a settings change, not a code change.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs before the URL and credential settings below are applied
            ' to this instance.
            MyBase.New
            ' This assignment goes through the shadowing Url setter below, not straight to the
            ' base. useDefaultCredentialsSetExplicitly still holds its Boolean default of False
            ' here, so that setter changes credentials only if the base Url already counted as
            ' local. The check that follows then reads the stored URL back and parses it, and a
            ' value System.Uri cannot parse as an absolute URL makes the constructor throw.
            Me.Url = My.MySettings.Default.pdfSplitMerge_LicenseDNAWebservice_Service1
            ' Against a local host on a high port, the logged-on Windows identity is sent by
            ' default. The flag stays False so that a later switch to a remote URL can turn this
            ' back off.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed UseDefaultCredentials setter, which
                ' sets the explicit-choice flag to True as a side effect. Example: a setting with
                ' host localhost and port 8080 passes the test and lands here, while an http URL
                ' with no port reports port 80 and takes the Else branch.
                Me.UseDefaultCredentials = true
                ' This must follow the line above, which has just set the flag to True. Swapping
                ' the two lines would leave the flag True, and a later move to a remote URL would
                ' then keep sending the Windows identity.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other host the default-credentials setting is left at the base class
                ' value. The flag is set as if the caller had chosen it, so the Url setter will
                ' never change it for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that moving away from a local host also drops credentials that
        ''' were only switched on because the host was local.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads straight from the base. The shadowing only adds behaviour to assignments.
                Return MyBase.Url
            End Get
            Set
                ' AndAlso evaluates left to right and stops at the first False, so the new value
                ' is parsed only when the current URL is local and the flag is still False.
                ' Example: current URL localhost:8080 with the flag False, new value on another
                ' host; all three tests hold and credentials are dropped. Setting localhost:8080
                ' again afterwards does not switch them back on, because the first test now fails.
                ' A new value of Nothing counts as not local, so it also drops them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly so the explicit-choice flag stays False. Going
                    ' through Me.UseDefaultCredentials would mark the value as the caller's own
                    ' choice and block any later automatic change.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Url is declared Shadows, not Overrides. Code that assigns Url through a variable
                ' typed as SoapHttpClientProtocol or another base type skips this setter and the
                ' credential logic above.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment, True or False, counts as the caller's decision and stops the Url setter
        ''' from overriding it for the life of this instance.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' Reading the value never touches the explicit-choice flag. Only assignments
                ' through this property do.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Like Url, this property is Shadows. An assignment made through a reference typed
                ' as the base class goes straight to the base property and leaves the flag False,
                ' so the Url setter may still clear the value later.
                MyBase.UseDefaultCredentials = value
                ' Set after the base assignment. Nothing in this class ever clears this flag
                ' again.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' These events are raised only from the private completion handlers. The handler list is
        ''' read when a call ends, so a handler added after the call started still receives that
        ''' call's outcome.
        ''' </summary>
        Public Event RegisterWebsiteUserWithLicenseDNA_SANDBOXCompleted As RegisterWebsiteUserWithLicenseDNA_SANDBOXCompletedEventHandler

        ''' <summary>
        ''' Handlers attached here see only production registrations. Sandbox completions go to the
        ''' event declared above.
        ''' </summary>
        Public Event RegisterWebsiteUserWithLicenseDNA_PRODUCTIONCompleted As RegisterWebsiteUserWithLicenseDNA_PRODUCTIONCompletedEventHandler

        Public Event AccountStatusForWebProductUserCompleted As AccountStatusForWebProductUserCompletedEventHandler

        Public Event AccountStatusForWebProductUser_PRODUCTIONCompleted As AccountStatusForWebProductUser_PRODUCTIONCompletedEventHandler

        Public Event SendRunTimeErrorsToServerCompleted As SendRunTimeErrorsToServerCompletedEventHandler

        Public Event GetReceiptNumberCompleted As GetReceiptNumberCompletedEventHandler

        Public Event GetCompanyIDCompleted As GetCompanyIDCompletedEventHandler

        ''' <summary>
        ''' TestHTML takes no arguments, so when two calls overlap, handlers can tell them apart
        ''' only through UserState.
        ''' </summary>
        Public Event TestHTMLCompleted As TestHTMLCompletedEventHandler

        Public Event GetProductIDCompleted As GetProductIDCompletedEventHandler

        ''' <summary>
        ''' The Results array handed to these event arguments holds the same untyped Object() reply
        ''' that the blocking GetAllProductsNames returns.
        ''' </summary>
        Public Event GetAllProductsNamesCompleted As GetAllProductsNamesCompletedEventHandler

        Public Event GetDownloadParametersCompleted As GetDownloadParametersCompletedEventHandler

        Public Event ReportDownloadTimeCompleted As ReportDownloadTimeCompletedEventHandler

        Public Event ReportDownloadEventCompleted As ReportDownloadEventCompletedEventHandler

        Public Event ReportInstallEventCompleted As ReportInstallEventCompletedEventHandler

        Public Event ReportUnInstallEventCompleted As ReportUnInstallEventCompletedEventHandler

        Public Event GetProductPriceCompleted As GetProductPriceCompletedEventHandler

        Public Event GetDiscountsCompleted As GetDiscountsCompletedEventHandler

        ''' <summary>
        ''' The completed GetCustomers call carries a DataSet inside its Results, the same value
        ''' that the blocking call returns.
        ''' </summary>
        Public Event GetCustomersCompleted As GetCustomersCompletedEventHandler

        Public Event SendAlertVisitByUserCompleted As SendAlertVisitByUserCompletedEventHandler

        Public Event GetAlertCompleted As GetAlertCompletedEventHandler

        Public Event CheckUpgradesCompleted As CheckUpgradesCompletedEventHandler

        Public Event IsUpdateAvailableCompleted As IsUpdateAvailableCompletedEventHandler

        Public Event SendURLToDownloadUpdatedVersionCompleted As SendURLToDownloadUpdatedVersionCompletedEventHandler

        Public Event SendCustomerInformationCompleted As SendCustomerInformationCompletedEventHandler

        Public Event GenerateProductCodeCompleted As GenerateProductCodeCompletedEventHandler

        Public Event GenerateProductCode_SANDBOXCompleted As GenerateProductCode_SANDBOXCompletedEventHandler

        Public Event UpdateCustomerInformationCompleted As UpdateCustomerInformationCompletedEventHandler

        Public Event GetSingleTrialKeyCompleted As GetSingleTrialKeyCompletedEventHandler

        Public Event GetSingleTrialKeyAndReportTrialEventCompleted As GetSingleTrialKeyAndReportTrialEventCompletedEventHandler

        Public Event GetMultipleTrialKeysCompleted As GetMultipleTrialKeysCompletedEventHandler

        ''' <summary>
        ''' Sandbox activations raise this event and production activations raise the next one. A
        ''' handler that needs both must be attached to both.
        ''' </summary>
        Public Event ActivateProduct_SANDBOXCompleted As ActivateProduct_SANDBOXCompletedEventHandler

        Public Event ActivateProductCompleted As ActivateProductCompletedEventHandler

        Public Event AuthorizeKeyAndUnlockProductCompleted As AuthorizeKeyAndUnlockProductCompletedEventHandler

        ''' <summary>
        ''' The event name, its handler delegate type and its event-arguments type all follow the
        ''' operation name plus Completed. The handler at the end of each operation relies on that
        ''' naming.
        ''' </summary>
        Public Event CheckForWinAppTrialExtensionCompleted As CheckForWinAppTrialExtensionCompletedEventHandler

        ''' <summary>
        ''' The first argument is the SOAPAction value and must match the server's operation. With
        ''' Literal use and Wrapped style, each parameter is written as a child element named
        ''' exactly after the Visual Basic parameter. Renaming a parameter, or changing its case,
        ''' therefore changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterWebsiteUserWithLicenseDNA_SANDBOX", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterWebsiteUserWithLicenseDNA_SANDBOX(ByVal Username As String, ByVal Password As String, ByVal ProductCode As String, ByVal ProductId As Integer, ByVal ProductName As String, ByVal DistributorId As Integer, ByVal FirstName As String, ByVal LastName As String) As String
            ' Invoke finds the method by the name in this string among this class's members and
            ' maps the array by position. The string must therefore equal the function name, and
            ' the array must list the arguments in signature order. The call blocks the calling
            ' thread until the reply arrives. A server fault comes back as SoapException and a
            ' transport failure as WebException.
            Dim results() As Object = Me.Invoke("RegisterWebsiteUserWithLicenseDNA_SANDBOX", New Object() {Username, Password, ProductCode, ProductId, ProductName, DistributorId, FirstName, LastName})
            ' The wrapped reply has a single element, the return value, so results(0) is the only
            ' slot read.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' Starts the call with Nothing as userState. Use the other overload to tag a call that may
        ''' need cancelling or must be told apart in the Completed handler.
        ''' </summary>
        Public Overloads Sub RegisterWebsiteUserWithLicenseDNA_SANDBOXAsync(ByVal Username As String, ByVal Password As String, ByVal ProductCode As String, ByVal ProductId As Integer, ByVal ProductName As String, ByVal DistributorId As Integer, ByVal FirstName As String, ByVal LastName As String)
            ' Forwards the eight values in the same order, so both overloads send an identical
            ' request and differ only in the tag kept with the call.
            Me.RegisterWebsiteUserWithLicenseDNA_SANDBOXAsync(Username, Password, ProductCode, ProductId, ProductName, DistributorId, FirstName, LastName, Nothing)
        End Sub

        ''' <summary>
        ''' userState is never put in the Object array, so it is not sent to the server. It stays on
        ''' the client with the pending call.
        ''' </summary>
        Public Overloads Sub RegisterWebsiteUserWithLicenseDNA_SANDBOXAsync(ByVal Username As String, ByVal Password As String, ByVal ProductCode As String, ByVal ProductId As Integer, ByVal ProductName As String, ByVal DistributorId As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal userState As Object)
            ' Created once and then kept, so every asynchronous call of this operation completes
            ' through the same handler.
            If (Me.RegisterWebsiteUserWithLicenseDNA_SANDBOXOperationCompleted Is Nothing) Then
                ' AddressOf on an instance method binds Me, so the cached delegate always calls
                ' back into this proxy and raises this proxy's event.
                Me.RegisterWebsiteUserWithLicenseDNA_SANDBOXOperationCompleted = AddressOf Me.OnRegisterWebsiteUserWithLicenseDNA_SANDBOXOperationCompleted
            End If
            ' Returns at once, and the reply is handled when the call ends. InvokeAsync captures
            ' the current synchronization context, so a call started from a form's thread raises
            ' its Completed event on that same thread.
            Me.InvokeAsync("RegisterWebsiteUserWithLicenseDNA_SANDBOX", New Object() {Username, Password, ProductCode, ProductId, ProductName, DistributorId, FirstName, LastName}, Me.RegisterWebsiteUserWithLicenseDNA_SANDBOXOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when the call ends, whether it succeeded, failed or was cancelled. arg carries the
        ''' InvokeCompletedEventArgs built by the base class.
        ''' </summary>
        Private Sub OnRegisterWebsiteUserWithLicenseDNA_SANDBOXOperationCompleted(ByVal arg As Object)
            ' With no handler attached nothing is raised, so the reply and any error of that call
            ' are dropped without notice. The check also avoids building event arguments nobody
            ' reads.
            If (Not (Me.RegisterWebsiteUserWithLicenseDNA_SANDBOXCompletedEvent) Is Nothing) Then
                ' Results, Error, Cancelled and UserState are passed on as they arrived. An error
                ' is not thrown here; it travels inside the event arguments for the handler to
                ' inspect.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Me goes out as the sender, so a single handler attached to several proxies can
                ' tell which instance finished.
                RaiseEvent RegisterWebsiteUserWithLicenseDNA_SANDBOXCompleted(Me, New RegisterWebsiteUserWithLicenseDNA_SANDBOXCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same parameters as the sandbox registration but a different SOAPAction and method. Both
        ''' go to the one address in Url, so which method is called, not configuration, chooses
        ''' between sandbox and production.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegisterWebsiteUserWithLicenseDNA_PRODUCTION", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterWebsiteUserWithLicenseDNA_PRODUCTION(ByVal Username As String, ByVal Password As String, ByVal ProductCode As String, ByVal ProductId As Integer, ByVal ProductName As String, ByVal DistributorId As Integer, ByVal FirstName As String, ByVal LastName As String) As String
            ' Same eight values in the same order as the sandbox array. Only the operation name
            ' string differs, and that string is also what leads Invoke to this method's
            ' SOAPAction attribute.
            Dim results() As Object = Me.Invoke("RegisterWebsiteUserWithLicenseDNA_PRODUCTION", New Object() {Username, Password, ProductCode, ProductId, ProductName, DistributorId, FirstName, LastName})
            ' A reply whose return element is empty gives an empty string. A reply without that
            ' element leaves Nothing in the slot, and the caller then receives Nothing.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub RegisterWebsiteUserWithLicenseDNA_PRODUCTIONAsync(ByVal Username As String, ByVal Password As String, ByVal ProductCode As String, ByVal ProductId As Integer, ByVal ProductName As String, ByVal DistributorId As Integer, ByVal FirstName As String, ByVal LastName As String)
            ' This short overload only supplies Nothing for userState. Any change to the parameter
            ' list must be made in both overloads and in both argument arrays.
            Me.RegisterWebsiteUserWithLicenseDNA_PRODUCTIONAsync(Username, Password, ProductCode, ProductId, ProductName, DistributorId, FirstName, LastName, Nothing)
        End Sub

        ''' <summary>
        ''' This is the overload that does the work. The shorter one ends up here.
        ''' </summary>
        Public Overloads Sub RegisterWebsiteUserWithLicenseDNA_PRODUCTIONAsync(ByVal Username As String, ByVal Password As String, ByVal ProductCode As String, ByVal ProductId As Integer, ByVal ProductName As String, ByVal DistributorId As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal userState As Object)
            If (Me.RegisterWebsiteUserWithLicenseDNA_PRODUCTIONOperationCompleted Is Nothing) Then
                ' Binds the production handler, so production completions raise
                ' RegisterWebsiteUserWithLicenseDNA_PRODUCTIONCompleted and never the sandbox
                ' event.
                Me.RegisterWebsiteUserWithLicenseDNA_PRODUCTIONOperationCompleted = AddressOf Me.OnRegisterWebsiteUserWithLicenseDNA_PRODUCTIONOperationCompleted
            End If
            ' This operation has its own delegate field and event, separate from the sandbox one.
            ' Completions of the two therefore never reach each other's handlers.
            Me.InvokeAsync("RegisterWebsiteUserWithLicenseDNA_PRODUCTION", New Object() {Username, Password, ProductCode, ProductId, ProductName, DistributorId, FirstName, LastName}, Me.RegisterWebsiteUserWithLicenseDNA_PRODUCTIONOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Receives the base class's completion object for a production registration and mirrors
        ''' the sandbox handler step by step.
        ''' </summary>
        Private Sub OnRegisterWebsiteUserWithLicenseDNA_PRODUCTIONOperationCompleted(ByVal arg As Object)
            ' RegisterWebsiteUserWithLicenseDNA_PRODUCTIONCompletedEvent is the hidden backing
            ' field Visual Basic creates for the event. It is Nothing while no handler is
            ' attached.
            If (Not (Me.RegisterWebsiteUserWithLicenseDNA_PRODUCTIONCompletedEvent) Is Nothing) Then
                ' CType throws InvalidCastException if arg is not an InvokeCompletedEventArgs. The
                ' base class posts that type for calls started through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event-arguments object is built for each completion, so handlers of
                ' different calls never share one.
                RaiseEvent RegisterWebsiteUserWithLicenseDNA_PRODUCTIONCompleted(Me, New RegisterWebsiteUserWithLicenseDNA_PRODUCTIONCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes only ProductCode and returns the server's reply as a raw string, with no parsing
        ''' here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AccountStatusForWebProductUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccountStatusForWebProductUser(ByVal ProductCode As String) As String
            ' A one-element array for the single String. A ProductCode of Nothing is still placed
            ' in the array and is left to the serializer to write.
            Dim results() As Object = Me.Invoke("AccountStatusForWebProductUser", New Object() {ProductCode})
            ' The status text comes back exactly as the server wrote it. Any meaning is for the
            ' caller to decide.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub AccountStatusForWebProductUserAsync(ByVal ProductCode As String)
            ' Passes Nothing as userState. The request itself is the same as with a tag.
            Me.AccountStatusForWebProductUserAsync(ProductCode, Nothing)
        End Sub

        ''' <summary>
        ''' The userState given here is the object that CancelAsync needs in order to stop this
        ''' particular request.
        ''' </summary>
        Public Overloads Sub AccountStatusForWebProductUserAsync(ByVal ProductCode As String, ByVal userState As Object)
            If (Me.AccountStatusForWebProductUserOperationCompleted Is Nothing) Then
                ' Binds the handler that raises AccountStatusForWebProductUserCompleted, not the
                ' event of the _PRODUCTION variant.
                Me.AccountStatusForWebProductUserOperationCompleted = AddressOf Me.OnAccountStatusForWebProductUserOperationCompleted
            End If
            ' Returns before the server replies. ProductCode is placed in the array now, and
            ' because Strings cannot be changed in place, a later change to the caller's variable
            ' does not alter the request.
            Me.InvokeAsync("AccountStatusForWebProductUser", New Object() {ProductCode}, Me.AccountStatusForWebProductUserOperationCompleted, userState)
        End Sub

        Private Sub OnAccountStatusForWebProductUserOperationCompleted(ByVal arg As Object)
            ' AccountStatusForWebProductUserCompletedEvent is the event's backing field. When it
            ' is Nothing, the outcome of this call goes nowhere.
            If (Not (Me.AccountStatusForWebProductUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on as the raw Object array. No String conversion happens in
                ' this handler.
                RaiseEvent AccountStatusForWebProductUserCompleted(Me, New AccountStatusForWebProductUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Production counterpart of AccountStatusForWebProductUser, also sent to the one address
        ''' in Url.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AccountStatusForWebProductUser_PRODUCTION", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AccountStatusForWebProductUser_PRODUCTION(ByVal ProductCode As String) As String
            ' Sends the same single element as AccountStatusForWebProductUser. Only the operation
            ' name and SOAPAction differ.
            Dim results() As Object = Me.Invoke("AccountStatusForWebProductUser_PRODUCTION", New Object() {ProductCode})
            ' The reply string is returned unparsed, as with the non-production check.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub AccountStatusForWebProductUser_PRODUCTIONAsync(ByVal ProductCode As String)
            ' Forwards ProductCode with Nothing as userState.
            Me.AccountStatusForWebProductUser_PRODUCTIONAsync(ProductCode, Nothing)
        End Sub

        ''' <summary>
        ''' Takes the same values as AccountStatusForWebProductUserAsync, yet it completes through
        ''' its own field and raises its own event.
        ''' </summary>
        Public Overloads Sub AccountStatusForWebProductUser_PRODUCTIONAsync(ByVal ProductCode As String, ByVal userState As Object)
            If (Me.AccountStatusForWebProductUser_PRODUCTIONOperationCompleted Is Nothing) Then
                ' Binds OnAccountStatusForWebProductUser_PRODUCTIONOperationCompleted. Pointing
                ' this at the non-production handler would raise the wrong event.
                Me.AccountStatusForWebProductUser_PRODUCTIONOperationCompleted = AddressOf Me.OnAccountStatusForWebProductUser_PRODUCTIONOperationCompleted
            End If
            ' The operation name passed here must equal the blocking function's name, or the base
            ' class cannot find the method it maps to.
            Me.InvokeAsync("AccountStatusForWebProductUser_PRODUCTION", New Object() {ProductCode}, Me.AccountStatusForWebProductUser_PRODUCTIONOperationCompleted, userState)
        End Sub

        Private Sub OnAccountStatusForWebProductUser_PRODUCTIONOperationCompleted(ByVal arg As Object)
            ' Checks the backing field of the production status event only. Handlers on the
            ' non-production event are not consulted.
            If (Not (Me.AccountStatusForWebProductUser_PRODUCTIONCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through together with Results, so a
                ' handler can check for failure before it reads the result.
                RaiseEvent AccountStatusForWebProductUser_PRODUCTIONCompleted(Me, New AccountStatusForWebProductUser_PRODUCTIONCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Nineteen values are sent in signature order. Swapping two String arguments at a call
        ''' site still compiles, but each value is then sent under the other's element name.
        ''' ProductID is the only numeric value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendRunTimeErrorsToServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendRunTimeErrorsToServer(ByVal OperatingSystemSerialNumber As String, ByVal ManufacturerName As String, ByVal PhysicalMemory As String, ByVal ProductID As Integer, ByVal CurrentUser As String, ByVal ComputerName As String, ByVal ModelName As String, ByVal CPUClockSpeed As String, ByVal ErrorSource As String, ByVal ErrorMessage As String, ByVal ProductName As String, ByVal VersionName As String, ByVal VersionofOs As String, ByVal VolumeSerial As String, ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal productCode As String, ByVal errordescription As String) As String
            ' ProductID sits fourth and is boxed as an Integer. The other eighteen entries are
            ' Strings. The last five elements are named firstname, lastname, email, productCode
            ' and errordescription, with exactly that case.
            Dim results() As Object = Me.Invoke("SendRunTimeErrorsToServer", New Object() {OperatingSystemSerialNumber, ManufacturerName, PhysicalMemory, ProductID, CurrentUser, ComputerName, ModelName, CPUClockSpeed, ErrorSource, ErrorMessage, ProductName, VersionName, VersionofOs, VolumeSerial, firstname, lastname, email, productCode, errordescription})
            ' The reply text is returned without any check. Whether the report was accepted is up
            ' to the caller to read from it.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub SendRunTimeErrorsToServerAsync(ByVal OperatingSystemSerialNumber As String, ByVal ManufacturerName As String, ByVal PhysicalMemory As String, ByVal ProductID As Integer, ByVal CurrentUser As String, ByVal ComputerName As String, ByVal ModelName As String, ByVal CPUClockSpeed As String, ByVal ErrorSource As String, ByVal ErrorMessage As String, ByVal ProductName As String, ByVal VersionName As String, ByVal VersionofOs As String, ByVal VolumeSerial As String, ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal productCode As String, ByVal errordescription As String)
            ' Passes Nothing as the twentieth argument, which is the userState.
            Me.SendRunTimeErrorsToServerAsync(OperatingSystemSerialNumber, ManufacturerName, PhysicalMemory, ProductID, CurrentUser, ComputerName, ModelName, CPUClockSpeed, ErrorSource, ErrorMessage, ProductName, VersionName, VersionofOs, VolumeSerial, firstname, lastname, email, productCode, errordescription, Nothing)
        End Sub

        ''' <summary>
        ''' userState comes last, after all nineteen values that go to the server.
        ''' </summary>
        Public Overloads Sub SendRunTimeErrorsToServerAsync(ByVal OperatingSystemSerialNumber As String, ByVal ManufacturerName As String, ByVal PhysicalMemory As String, ByVal ProductID As Integer, ByVal CurrentUser As String, ByVal ComputerName As String, ByVal ModelName As String, ByVal CPUClockSpeed As String, ByVal ErrorSource As String, ByVal ErrorMessage As String, ByVal ProductName As String, ByVal VersionName As String, ByVal VersionofOs As String, ByVal VolumeSerial As String, ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal productCode As String, ByVal errordescription As String, ByVal userState As Object)
            If (Me.SendRunTimeErrorsToServerOperationCompleted Is Nothing) Then
                ' Binds OnSendRunTimeErrorsToServerOperationCompleted, which raises
                ' SendRunTimeErrorsToServerCompleted.
                Me.SendRunTimeErrorsToServerOperationCompleted = AddressOf Me.OnSendRunTimeErrorsToServerOperationCompleted
            End If
            ' The asynchronous request repeats the blocking call's array of nineteen values. Both
            ' lists must change together and keep the signature order.
            Me.InvokeAsync("SendRunTimeErrorsToServer", New Object() {OperatingSystemSerialNumber, ManufacturerName, PhysicalMemory, ProductID, CurrentUser, ComputerName, ModelName, CPUClockSpeed, ErrorSource, ErrorMessage, ProductName, VersionName, VersionofOs, VolumeSerial, firstname, lastname, email, productCode, errordescription}, Me.SendRunTimeErrorsToServerOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs for every asynchronous error report, including one cancelled through CancelAsync.
        ''' </summary>
        Private Sub OnSendRunTimeErrorsToServerOperationCompleted(ByVal arg As Object)
            ' With no handler attached, a failed error report is lost silently, because the
            ' outcome is only carried by the event.
            If (Not (Me.SendRunTimeErrorsToServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error here is set when the report itself failed to reach the server or the
                ' server faulted. It is not the error text that was sent.
                RaiseEvent SendRunTimeErrorsToServerCompleted(Me, New SendRunTimeErrorsToServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The e-mail address comes first as text, then CompanyID and ProductID as Integers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReceiptNumber", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReceiptNumber(ByVal CustomerEmailAddress As String, ByVal CompanyID As Integer, ByVal ProductID As Integer) As String
            ' CompanyID and ProductID are both boxed Integers. Swapping them at a call site still
            ' compiles, since both are Integer, but each is then sent under the other's element
            ' name.
            Dim results() As Object = Me.Invoke("GetReceiptNumber", New Object() {CustomerEmailAddress, CompanyID, ProductID})
            ' The receipt number comes back as text, and Nothing if the reply carries no value.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetReceiptNumberAsync(ByVal CustomerEmailAddress As String, ByVal CompanyID As Integer, ByVal ProductID As Integer)
            ' Forwards the e-mail address and both IDs with Nothing as userState.
            Me.GetReceiptNumberAsync(CustomerEmailAddress, CompanyID, ProductID, Nothing)
        End Sub

        ''' <summary>
        ''' All three values plus userState. Only the first three reach the server.
        ''' </summary>
        Public Overloads Sub GetReceiptNumberAsync(ByVal CustomerEmailAddress As String, ByVal CompanyID As Integer, ByVal ProductID As Integer, ByVal userState As Object)
            If (Me.GetReceiptNumberOperationCompleted Is Nothing) Then
                ' Binds OnGetReceiptNumberOperationCompleted, which raises
                ' GetReceiptNumberCompleted.
                Me.GetReceiptNumberOperationCompleted = AddressOf Me.OnGetReceiptNumberOperationCompleted
            End If
            ' The array order, e-mail address then CompanyID then ProductID, must match the
            ' blocking function's array.
            Me.InvokeAsync("GetReceiptNumber", New Object() {CustomerEmailAddress, CompanyID, ProductID}, Me.GetReceiptNumberOperationCompleted, userState)
        End Sub

        Private Sub OnGetReceiptNumberOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetReceiptNumberCompleted.
            If (Not (Me.GetReceiptNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The receipt text stays inside Results. No conversion happens here.
                RaiseEvent GetReceiptNumberCompleted(Me, New GetReceiptNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' CType turns a Nothing slot into 0, so a reply that carries no value cannot be told apart
        ''' from an ID of 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCompanyID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompanyID(ByVal CompanyName As String) As Integer
            ' CompanyName is the only element sent.
            Dim results() As Object = Me.Invoke("GetCompanyID", New Object() {CompanyName})
            ' Unlike the String operations, this is a value-type conversion, so the function can
            ' never return Nothing.
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub GetCompanyIDAsync(ByVal CompanyName As String)
            ' Forwards CompanyName with Nothing as userState.
            Me.GetCompanyIDAsync(CompanyName, Nothing)
        End Sub

        ''' <summary>
        ''' With the asynchronous path, the Integer conversion of the blocking function does not run
        ''' here. The raw Results array goes to the event.
        ''' </summary>
        Public Overloads Sub GetCompanyIDAsync(ByVal CompanyName As String, ByVal userState As Object)
            If (Me.GetCompanyIDOperationCompleted Is Nothing) Then
                ' Binds OnGetCompanyIDOperationCompleted, which raises GetCompanyIDCompleted.
                Me.GetCompanyIDOperationCompleted = AddressOf Me.OnGetCompanyIDOperationCompleted
            End If
            ' Sends the same one-element array as the blocking call.
            Me.InvokeAsync("GetCompanyID", New Object() {CompanyName}, Me.GetCompanyIDOperationCompleted, userState)
        End Sub

        Private Sub OnGetCompanyIDOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetCompanyIDCompleted.
            If (Not (Me.GetCompanyIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results unchanged. The Integer conversion of the blocking function is not
                ' applied in this handler.
                RaiseEvent GetCompanyIDCompleted(Me, New GetCompanyIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' New Object(-1) {} has upper bound -1, which means length 0 and matches the empty
        ''' parameter list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TestHTML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestHTML() As String
            ' No values are sent, but the wrapped request element for the operation is still
            ' written.
            Dim results() As Object = Me.Invoke("TestHTML", New Object(-1) {})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub TestHTMLAsync()
            ' Passes Nothing as the only argument, which is the userState.
            Me.TestHTMLAsync(Nothing)
        End Sub

        ''' <summary>
        ''' userState is the only parameter, because the operation itself takes none.
        ''' </summary>
        Public Overloads Sub TestHTMLAsync(ByVal userState As Object)
            If (Me.TestHTMLOperationCompleted Is Nothing) Then
                ' Binds OnTestHTMLOperationCompleted, which raises TestHTMLCompleted.
                Me.TestHTMLOperationCompleted = AddressOf Me.OnTestHTMLOperationCompleted
            End If
            ' The asynchronous request also uses a new empty array, so both paths send the same
            ' empty request.
            Me.InvokeAsync("TestHTML", New Object(-1) {}, Me.TestHTMLOperationCompleted, userState)
        End Sub

        Private Sub OnTestHTMLOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of TestHTMLCompleted.
            If (Not (Me.TestHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply text stays in Results and is handed on unconverted.
                RaiseEvent TestHTMLCompleted(Me, New TestHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same Integer conversion as GetCompanyID. The parameter element is "Productname" with a
        ''' lower-case n, and that spelling is part of what the server reads.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProductID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductID(ByVal Productname As String) As Integer
            ' The single String is sent under the element named after the parameter.
            Dim results() As Object = Me.Invoke("GetProductID", New Object() {Productname})
            ' The Integer is returned as converted, with no range check, so any value the server
            ' sends, negative ones included, reaches the caller.
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub GetProductIDAsync(ByVal Productname As String)
            ' Forwards Productname with Nothing as userState.
            Me.GetProductIDAsync(Productname, Nothing)
        End Sub

        ''' <summary>
        ''' The parameter keeps the same spelling as in the blocking function, so both paths write
        ''' the same element name.
        ''' </summary>
        Public Overloads Sub GetProductIDAsync(ByVal Productname As String, ByVal userState As Object)
            If (Me.GetProductIDOperationCompleted Is Nothing) Then
                ' Binds OnGetProductIDOperationCompleted, which raises GetProductIDCompleted.
                Me.GetProductIDOperationCompleted = AddressOf Me.OnGetProductIDOperationCompleted
            End If
            ' Same one-element array as the blocking call.
            Me.InvokeAsync("GetProductID", New Object() {Productname}, Me.GetProductIDOperationCompleted, userState)
        End Sub

        Private Sub OnGetProductIDOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetProductIDCompleted.
            If (Not (Me.GetProductIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results goes on unconverted, so the conversion of a missing value to 0 in the
                ' blocking path does not happen here.
                RaiseEvent GetProductIDCompleted(Me, New GetProductIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns an untyped Object() array. Callers must check and convert each item, and CType
        ''' of a Nothing slot gives a Nothing array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllProductsNames", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllProductsNames() As Object()
            ' Sends no values, like TestHTML, and reads one array back.
            Dim results() As Object = Me.Invoke("GetAllProductsNames", New Object(-1) {})
            ' CType here is an array cast, not a conversion of each item. Each element keeps
            ' whatever type the serializer gave it.
            Return CType(results(0),Object())
        End Function

        Public Overloads Sub GetAllProductsNamesAsync()
            ' Forwards with Nothing as userState.
            Me.GetAllProductsNamesAsync(Nothing)
        End Sub

        ''' <summary>
        ''' userState is the only parameter, because the operation takes no values.
        ''' </summary>
        Public Overloads Sub GetAllProductsNamesAsync(ByVal userState As Object)
            If (Me.GetAllProductsNamesOperationCompleted Is Nothing) Then
                ' Binds OnGetAllProductsNamesOperationCompleted, which raises
                ' GetAllProductsNamesCompleted.
                Me.GetAllProductsNamesOperationCompleted = AddressOf Me.OnGetAllProductsNamesOperationCompleted
            End If
            ' Sends the same empty array as the blocking call.
            Me.InvokeAsync("GetAllProductsNames", New Object(-1) {}, Me.GetAllProductsNamesOperationCompleted, userState)
        End Sub

        Private Sub OnGetAllProductsNamesOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetAllProductsNamesCompleted.
            If (Not (Me.GetAllProductsNamesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The array reply stays inside Results. No cast to Object() is made in this
                ' handler.
                RaiseEvent GetAllProductsNamesCompleted(Me, New GetAllProductsNamesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' VersionNumber is text, while ProductID is an Integer. The parameters come back as an
        ''' untyped Object() array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDownloadParameters", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDownloadParameters(ByVal ProductID As Integer, ByVal VersionNumber As String) As Object()
            ' ProductID goes first as a boxed Integer and VersionNumber second as text. The server
            ' reads each under its element name.
            Dim results() As Object = Me.Invoke("GetDownloadParameters", New Object() {ProductID, VersionNumber})
            ' An array cast. A reply without the array gives Nothing rather than an empty array,
            ' so callers should test for Nothing before reading its length.
            Return CType(results(0),Object())
        End Function

        Public Overloads Sub GetDownloadParametersAsync(ByVal ProductID As Integer, ByVal VersionNumber As String)
            ' Forwards both values with Nothing as userState.
            Me.GetDownloadParametersAsync(ProductID, VersionNumber, Nothing)
        End Sub

        ''' <summary>
        ''' The userState comes back unchanged in the Completed event arguments. That is how a
        ''' handler tells overlapping calls of the same operation apart.
        ''' </summary>
        Public Overloads Sub GetDownloadParametersAsync(ByVal ProductID As Integer, ByVal VersionNumber As String, ByVal userState As Object)
            If (Me.GetDownloadParametersOperationCompleted Is Nothing) Then
                ' Binds OnGetDownloadParametersOperationCompleted, which raises
                ' GetDownloadParametersCompleted.
                Me.GetDownloadParametersOperationCompleted = AddressOf Me.OnGetDownloadParametersOperationCompleted
            End If
            ' Same two-element array, in the same order, as the blocking function.
            Me.InvokeAsync("GetDownloadParameters", New Object() {ProductID, VersionNumber}, Me.GetDownloadParametersOperationCompleted, userState)
        End Sub

        Private Sub OnGetDownloadParametersOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetDownloadParametersCompleted.
            If (Not (Me.GetDownloadParametersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The untyped array stays in Results for the handler to cast.
                RaiseEvent GetDownloadParametersCompleted(Me, New GetDownloadParametersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' DownSpeed and Versionnumber are Strings, so their units and format are whatever the
        ''' caller supplies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReportDownloadTime", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportDownloadTime(ByVal ProductID As Integer, ByVal ProductName As String, ByVal DownSpeed As String, ByVal Versionnumber As String) As String
            ' Four values: one boxed Integer, then three Strings, in this order.
            Dim results() As Object = Me.Invoke("ReportDownloadTime", New Object() {ProductID, ProductName, DownSpeed, Versionnumber})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ReportDownloadTimeAsync(ByVal ProductID As Integer, ByVal ProductName As String, ByVal DownSpeed As String, ByVal Versionnumber As String)
            ' Forwards the four values with Nothing as userState.
            Me.ReportDownloadTimeAsync(ProductID, ProductName, DownSpeed, Versionnumber, Nothing)
        End Sub

        ''' <summary>
        ''' Four values for the server plus userState, which stays on the client.
        ''' </summary>
        Public Overloads Sub ReportDownloadTimeAsync(ByVal ProductID As Integer, ByVal ProductName As String, ByVal DownSpeed As String, ByVal Versionnumber As String, ByVal userState As Object)
            If (Me.ReportDownloadTimeOperationCompleted Is Nothing) Then
                ' Binds OnReportDownloadTimeOperationCompleted, which raises
                ' ReportDownloadTimeCompleted.
                Me.ReportDownloadTimeOperationCompleted = AddressOf Me.OnReportDownloadTimeOperationCompleted
            End If
            ' Same order as the blocking array: ProductID, ProductName, DownSpeed, Versionnumber.
            Me.InvokeAsync("ReportDownloadTime", New Object() {ProductID, ProductName, DownSpeed, Versionnumber}, Me.ReportDownloadTimeOperationCompleted, userState)
        End Sub

        Private Sub OnReportDownloadTimeOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of ReportDownloadTimeCompleted.
            If (Not (Me.ReportDownloadTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed report shows up as Error in these arguments, not as an exception.
                RaiseEvent ReportDownloadTimeCompleted(Me, New ReportDownloadTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' TimeAtDownloadStarts is a Date and is written as xs:dateTime. TimeAtDownloadEnds is a
        ''' String and goes out as whatever text the caller formats.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReportDownloadEvent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportDownloadEvent(ByVal Productname As String, ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal IPAddress As String, ByVal MachineCode As String, ByVal TimeAtDownloadStarts As Date, ByVal TimeAtDownloadEnds As String, ByVal Speed As String, ByVal CompletionStatus As String, ByVal EmailAddress As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal Country As String) As String
            ' Fifteen values. TimeAtDownloadStarts is the seventh entry and the only Date, so it
            ' is boxed and written as xs:dateTime, while TimeAtDownloadEnds right after it is
            ' plain text.
            Dim results() As Object = Me.Invoke("ReportDownloadEvent", New Object() {Productname, ProductID, FirstName, LastName, IPAddress, MachineCode, TimeAtDownloadStarts, TimeAtDownloadEnds, Speed, CompletionStatus, EmailAddress, Address, City, State, Country})
            ' The reply text is returned as it came.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ReportDownloadEventAsync(ByVal Productname As String, ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal IPAddress As String, ByVal MachineCode As String, ByVal TimeAtDownloadStarts As Date, ByVal TimeAtDownloadEnds As String, ByVal Speed As String, ByVal CompletionStatus As String, ByVal EmailAddress As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal Country As String)
            ' Forwards all fifteen values with Nothing as userState.
            Me.ReportDownloadEventAsync(Productname, ProductID, FirstName, LastName, IPAddress, MachineCode, TimeAtDownloadStarts, TimeAtDownloadEnds, Speed, CompletionStatus, EmailAddress, Address, City, State, Country, Nothing)
        End Sub

        ''' <summary>
        ''' Same fifteen values as the blocking function, with userState added last.
        ''' </summary>
        Public Overloads Sub ReportDownloadEventAsync(ByVal Productname As String, ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal IPAddress As String, ByVal MachineCode As String, ByVal TimeAtDownloadStarts As Date, ByVal TimeAtDownloadEnds As String, ByVal Speed As String, ByVal CompletionStatus As String, ByVal EmailAddress As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal Country As String, ByVal userState As Object)
            If (Me.ReportDownloadEventOperationCompleted Is Nothing) Then
                ' Binds OnReportDownloadEventOperationCompleted, which raises
                ' ReportDownloadEventCompleted.
                Me.ReportDownloadEventOperationCompleted = AddressOf Me.OnReportDownloadEventOperationCompleted
            End If
            ' This array repeats the blocking call's array entry for entry. A change to one must
            ' be made to the other too.
            Me.InvokeAsync("ReportDownloadEvent", New Object() {Productname, ProductID, FirstName, LastName, IPAddress, MachineCode, TimeAtDownloadStarts, TimeAtDownloadEnds, Speed, CompletionStatus, EmailAddress, Address, City, State, Country}, Me.ReportDownloadEventOperationCompleted, userState)
        End Sub

        Private Sub OnReportDownloadEventOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of ReportDownloadEventCompleted.
            If (Not (Me.ReportDownloadEventCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState travel on together.
                RaiseEvent ReportDownloadEventCompleted(Me, New ReportDownloadEventCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' TimeAtInstall is sent as xs:dateTime. The Kind of the Date value (Local, Utc or
        ''' Unspecified) decides which time-zone offset, if any, appears in the XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReportInstallEvent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportInstallEvent(ByVal ProductID As Integer, ByVal Productname As String, ByVal MachineCode As String, ByVal IPAddress As String, ByVal TimeAtInstall As Date, ByVal ErrorAtInstall As String, ByVal InstallSucessStatus As String) As String
            ' Seven values. TimeAtInstall is the fifth and the only Date. The last element is
            ' named InstallSucessStatus, spelled exactly as the parameter, because that spelling
            ' becomes the element name.
            Dim results() As Object = Me.Invoke("ReportInstallEvent", New Object() {ProductID, Productname, MachineCode, IPAddress, TimeAtInstall, ErrorAtInstall, InstallSucessStatus})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ReportInstallEventAsync(ByVal ProductID As Integer, ByVal Productname As String, ByVal MachineCode As String, ByVal IPAddress As String, ByVal TimeAtInstall As Date, ByVal ErrorAtInstall As String, ByVal InstallSucessStatus As String)
            ' Forwards the seven values with Nothing as userState.
            Me.ReportInstallEventAsync(ProductID, Productname, MachineCode, IPAddress, TimeAtInstall, ErrorAtInstall, InstallSucessStatus, Nothing)
        End Sub

        ''' <summary>
        ''' Seven server values plus userState.
        ''' </summary>
        Public Overloads Sub ReportInstallEventAsync(ByVal ProductID As Integer, ByVal Productname As String, ByVal MachineCode As String, ByVal IPAddress As String, ByVal TimeAtInstall As Date, ByVal ErrorAtInstall As String, ByVal InstallSucessStatus As String, ByVal userState As Object)
            If (Me.ReportInstallEventOperationCompleted Is Nothing) Then
                ' Binds OnReportInstallEventOperationCompleted, which raises
                ' ReportInstallEventCompleted.
                Me.ReportInstallEventOperationCompleted = AddressOf Me.OnReportInstallEventOperationCompleted
            End If
            ' The Date is boxed in the array at the same fifth position as in the blocking call.
            Me.InvokeAsync("ReportInstallEvent", New Object() {ProductID, Productname, MachineCode, IPAddress, TimeAtInstall, ErrorAtInstall, InstallSucessStatus}, Me.ReportInstallEventOperationCompleted, userState)
        End Sub

        Private Sub OnReportInstallEventOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of ReportInstallEventCompleted.
            If (Not (Me.ReportInstallEventCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The outcome goes unchanged into the new event arguments.
                RaiseEvent ReportInstallEventCompleted(Me, New ReportInstallEventCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' TimeAtUninstall is the last argument here, while TimeAtInstall is fifth in
        ''' ReportInstallEvent. Each call keeps its own order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReportUnInstallEvent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportUnInstallEvent(ByVal ProductID As Integer, ByVal MachineCode As String, ByVal ReasonForUnInstall As String, ByVal TimeAtUninstall As Date) As String
            ' Four values ending with the Date. MachineCode and ReasonForUnInstall are both
            ' Strings, so swapping them compiles but sends each under the other's name.
            Dim results() As Object = Me.Invoke("ReportUnInstallEvent", New Object() {ProductID, MachineCode, ReasonForUnInstall, TimeAtUninstall})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ReportUnInstallEventAsync(ByVal ProductID As Integer, ByVal MachineCode As String, ByVal ReasonForUnInstall As String, ByVal TimeAtUninstall As Date)
            ' Forwards the four values with Nothing as userState.
            Me.ReportUnInstallEventAsync(ProductID, MachineCode, ReasonForUnInstall, TimeAtUninstall, Nothing)
        End Sub

        Public Overloads Sub ReportUnInstallEventAsync(ByVal ProductID As Integer, ByVal MachineCode As String, ByVal ReasonForUnInstall As String, ByVal TimeAtUninstall As Date, ByVal userState As Object)
            If (Me.ReportUnInstallEventOperationCompleted Is Nothing) Then
                ' Binds OnReportUnInstallEventOperationCompleted, which raises
                ' ReportUnInstallEventCompleted.
                Me.ReportUnInstallEventOperationCompleted = AddressOf Me.OnReportUnInstallEventOperationCompleted
            End If
            ' Same order as the blocking array, with the Date last.
            Me.InvokeAsync("ReportUnInstallEvent", New Object() {ProductID, MachineCode, ReasonForUnInstall, TimeAtUninstall}, Me.ReportUnInstallEventOperationCompleted, userState)
        End Sub

        Private Sub OnReportUnInstallEventOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of ReportUnInstallEventCompleted.
            If (Not (Me.ReportUnInstallEventCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent ReportUnInstallEventCompleted(Me, New ReportUnInstallEventCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Prices come back as an untyped Object() array. Any numeric conversion is left to the
        ''' caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProductPrice", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductPrice(ByVal ProductName As String) As Object()
            ' ProductName is the only element sent.
            Dim results() As Object = Me.Invoke("GetProductPrice", New Object() {ProductName})
            ' An array cast. A reply without the array gives Nothing, and each element keeps the
            ' type it was read as.
            Return CType(results(0),Object())
        End Function

        Public Overloads Sub GetProductPriceAsync(ByVal ProductName As String)
            ' Forwards ProductName with Nothing as userState.
            Me.GetProductPriceAsync(ProductName, Nothing)
        End Sub

        Public Overloads Sub GetProductPriceAsync(ByVal ProductName As String, ByVal userState As Object)
            If (Me.GetProductPriceOperationCompleted Is Nothing) Then
                ' Binds OnGetProductPriceOperationCompleted, which raises
                ' GetProductPriceCompleted.
                Me.GetProductPriceOperationCompleted = AddressOf Me.OnGetProductPriceOperationCompleted
            End If
            ' Same one-element array as the blocking call.
            Me.InvokeAsync("GetProductPrice", New Object() {ProductName}, Me.GetProductPriceOperationCompleted, userState)
        End Sub

        Private Sub OnGetProductPriceOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetProductPriceCompleted.
            If (Not (Me.GetProductPriceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The price array stays inside Results, uncast.
                RaiseEvent GetProductPriceCompleted(Me, New GetProductPriceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes the product name as text and the distributor as an Integer, in that order. The
        ''' result is an untyped Object() array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDiscounts", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiscounts(ByVal ProductName As String, ByVal DistributorID As Integer) As Object()
            ' ProductName goes first as text and DistributorID second as a boxed Integer.
            Dim results() As Object = Me.Invoke("GetDiscounts", New Object() {ProductName, DistributorID})
            ' An array cast. Nothing comes back when the reply holds no array.
            Return CType(results(0),Object())
        End Function

        Public Overloads Sub GetDiscountsAsync(ByVal ProductName As String, ByVal DistributorID As Integer)
            ' Forwards both values with Nothing as userState.
            Me.GetDiscountsAsync(ProductName, DistributorID, Nothing)
        End Sub

        Public Overloads Sub GetDiscountsAsync(ByVal ProductName As String, ByVal DistributorID As Integer, ByVal userState As Object)
            If (Me.GetDiscountsOperationCompleted Is Nothing) Then
                ' Binds OnGetDiscountsOperationCompleted, which raises GetDiscountsCompleted.
                Me.GetDiscountsOperationCompleted = AddressOf Me.OnGetDiscountsOperationCompleted
            End If
            ' Same two-element array as the blocking call.
            Me.InvokeAsync("GetDiscounts", New Object() {ProductName, DistributorID}, Me.GetDiscountsOperationCompleted, userState)
        End Sub

        Private Sub OnGetDiscountsOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetDiscountsCompleted.
            If (Not (Me.GetDiscountsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The discounts array stays inside Results for the handler to cast.
                RaiseEvent GetDiscountsCompleted(Me, New GetDiscountsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns a DataSet carried inside the SOAP reply together with its schema. The tables and
        ''' columns are whatever the server sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCustomers", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCustomers(ByVal productid As Integer) As System.Data.DataSet
            ' The single Integer is boxed and sent under the element productid.
            Dim results() As Object = Me.Invoke("GetCustomers", New Object() {productid})
            ' CType to DataSet is a reference cast. Nothing in the slot returns Nothing, and any
            ' other type throws InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetCustomersAsync(ByVal productid As Integer)
            ' Forwards productid with Nothing as userState.
            Me.GetCustomersAsync(productid, Nothing)
        End Sub

        Public Overloads Sub GetCustomersAsync(ByVal productid As Integer, ByVal userState As Object)
            If (Me.GetCustomersOperationCompleted Is Nothing) Then
                ' Binds OnGetCustomersOperationCompleted, which raises GetCustomersCompleted.
                Me.GetCustomersOperationCompleted = AddressOf Me.OnGetCustomersOperationCompleted
            End If
            ' The element is named "productid" in lower case, so the parameter's case must stay as
            ' it is.
            Me.InvokeAsync("GetCustomers", New Object() {productid}, Me.GetCustomersOperationCompleted, userState)
        End Sub

        Private Sub OnGetCustomersOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetCustomersCompleted.
            If (Not (Me.GetCustomersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet stays inside Results. No cast is made in this handler.
                RaiseEvent GetCustomersCompleted(Me, New GetCustomersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' productMode and machineCode are Strings, and productId and alertId are both Integers.
        ''' Swapping the two Integers at a call site still compiles but sends each value under the
        ''' wrong element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendAlertVisitByUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendAlertVisitByUser(ByVal productMode As String, ByVal machineCode As String, ByVal productId As Integer, ByVal alertId As Integer) As String
            ' Four values: two Strings, then two boxed Integers, in this order.
            Dim results() As Object = Me.Invoke("SendAlertVisitByUser", New Object() {productMode, machineCode, productId, alertId})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub SendAlertVisitByUserAsync(ByVal productMode As String, ByVal machineCode As String, ByVal productId As Integer, ByVal alertId As Integer)
            ' Forwards the four values with Nothing as userState.
            Me.SendAlertVisitByUserAsync(productMode, machineCode, productId, alertId, Nothing)
        End Sub

        Public Overloads Sub SendAlertVisitByUserAsync(ByVal productMode As String, ByVal machineCode As String, ByVal productId As Integer, ByVal alertId As Integer, ByVal userState As Object)
            If (Me.SendAlertVisitByUserOperationCompleted Is Nothing) Then
                ' Binds OnSendAlertVisitByUserOperationCompleted, which raises
                ' SendAlertVisitByUserCompleted.
                Me.SendAlertVisitByUserOperationCompleted = AddressOf Me.OnSendAlertVisitByUserOperationCompleted
            End If
            ' Same array order as the blocking call: productMode, machineCode, productId, alertId.
            Me.InvokeAsync("SendAlertVisitByUser", New Object() {productMode, machineCode, productId, alertId}, Me.SendAlertVisitByUserOperationCompleted, userState)
        End Sub

        Private Sub OnSendAlertVisitByUserOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of SendAlertVisitByUserCompleted.
            If (Not (Me.SendAlertVisitByUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent SendAlertVisitByUserCompleted(Me, New SendAlertVisitByUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' dateTime is sent as xs:dateTime, and a DataSet comes back. The same time-zone rule as
        ''' for TimeAtInstall applies to this argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAlert", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlert(ByVal dateTime As Date) As System.Data.DataSet
            ' The Date is boxed and sent under the element dateTime, named after the parameter.
            Dim results() As Object = Me.Invoke("GetAlert", New Object() {dateTime})
            ' A reference cast to DataSet. Nothing in the slot returns Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetAlertAsync(ByVal dateTime As Date)
            ' Forwards the Date with Nothing as userState.
            Me.GetAlertAsync(dateTime, Nothing)
        End Sub

        Public Overloads Sub GetAlertAsync(ByVal dateTime As Date, ByVal userState As Object)
            If (Me.GetAlertOperationCompleted Is Nothing) Then
                ' Binds OnGetAlertOperationCompleted, which raises GetAlertCompleted.
                Me.GetAlertOperationCompleted = AddressOf Me.OnGetAlertOperationCompleted
            End If
            ' Same one-element array as the blocking call.
            Me.InvokeAsync("GetAlert", New Object() {dateTime}, Me.GetAlertOperationCompleted, userState)
        End Sub

        Private Sub OnGetAlertOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetAlertCompleted.
            If (Not (Me.GetAlertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet stays inside Results, uncast.
                RaiseEvent GetAlertCompleted(Me, New GetAlertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' productId is an Integer here, unlike IsUpdateAvailable, where the same kind of value is
        ''' sent as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckUpgrades", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUpgrades(ByVal productId As Integer, ByVal setupDate As Date) As String
            ' Two values: a boxed Integer, then a boxed Date written as xs:dateTime.
            Dim results() As Object = Me.Invoke("CheckUpgrades", New Object() {productId, setupDate})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub CheckUpgradesAsync(ByVal productId As Integer, ByVal setupDate As Date)
            ' Forwards both values with Nothing as userState.
            Me.CheckUpgradesAsync(productId, setupDate, Nothing)
        End Sub

        Public Overloads Sub CheckUpgradesAsync(ByVal productId As Integer, ByVal setupDate As Date, ByVal userState As Object)
            If (Me.CheckUpgradesOperationCompleted Is Nothing) Then
                ' Binds OnCheckUpgradesOperationCompleted, which raises CheckUpgradesCompleted.
                Me.CheckUpgradesOperationCompleted = AddressOf Me.OnCheckUpgradesOperationCompleted
            End If
            ' Same two-element array as the blocking call.
            Me.InvokeAsync("CheckUpgrades", New Object() {productId, setupDate}, Me.CheckUpgradesOperationCompleted, userState)
        End Sub

        Private Sub OnCheckUpgradesOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of CheckUpgradesCompleted.
            If (Not (Me.CheckUpgradesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent CheckUpgradesCompleted(Me, New CheckUpgradesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' ProductID is a String here, though most other operations take it as an Integer. Pass the
        ''' number as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsUpdateAvailable", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsUpdateAvailable(ByVal ProductID As String, ByVal CreationDate As Date) As String
            ' Example: for product 7, pass "7". It is written as text, and the Date that follows
            ' is written as xs:dateTime.
            Dim results() As Object = Me.Invoke("IsUpdateAvailable", New Object() {ProductID, CreationDate})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub IsUpdateAvailableAsync(ByVal ProductID As String, ByVal CreationDate As Date)
            ' Forwards both values with Nothing as userState.
            Me.IsUpdateAvailableAsync(ProductID, CreationDate, Nothing)
        End Sub

        Public Overloads Sub IsUpdateAvailableAsync(ByVal ProductID As String, ByVal CreationDate As Date, ByVal userState As Object)
            If (Me.IsUpdateAvailableOperationCompleted Is Nothing) Then
                ' Binds OnIsUpdateAvailableOperationCompleted, which raises
                ' IsUpdateAvailableCompleted.
                Me.IsUpdateAvailableOperationCompleted = AddressOf Me.OnIsUpdateAvailableOperationCompleted
            End If
            ' Same two-element array, with the String product value first.
            Me.InvokeAsync("IsUpdateAvailable", New Object() {ProductID, CreationDate}, Me.IsUpdateAvailableOperationCompleted, userState)
        End Sub

        Private Sub OnIsUpdateAvailableOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of IsUpdateAvailableCompleted.
            If (Not (Me.IsUpdateAvailableCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent IsUpdateAvailableCompleted(Me, New IsUpdateAvailableCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends only the product name and returns the reply string unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendURLToDownloadUpdatedVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendURLToDownloadUpdatedVersion(ByVal ProductName As String) As String
            ' ProductName is the only element sent.
            Dim results() As Object = Me.Invoke("SendURLToDownloadUpdatedVersion", New Object() {ProductName})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub SendURLToDownloadUpdatedVersionAsync(ByVal ProductName As String)
            ' Forwards ProductName with Nothing as userState.
            Me.SendURLToDownloadUpdatedVersionAsync(ProductName, Nothing)
        End Sub

        Public Overloads Sub SendURLToDownloadUpdatedVersionAsync(ByVal ProductName As String, ByVal userState As Object)
            If (Me.SendURLToDownloadUpdatedVersionOperationCompleted Is Nothing) Then
                ' Binds OnSendURLToDownloadUpdatedVersionOperationCompleted, which raises
                ' SendURLToDownloadUpdatedVersionCompleted.
                Me.SendURLToDownloadUpdatedVersionOperationCompleted = AddressOf Me.OnSendURLToDownloadUpdatedVersionOperationCompleted
            End If
            ' Same one-element array as the blocking call.
            Me.InvokeAsync("SendURLToDownloadUpdatedVersion", New Object() {ProductName}, Me.SendURLToDownloadUpdatedVersionOperationCompleted, userState)
        End Sub

        Private Sub OnSendURLToDownloadUpdatedVersionOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of SendURLToDownloadUpdatedVersionCompleted.
            If (Not (Me.SendURLToDownloadUpdatedVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The reply text stays inside Results.
                RaiseEvent SendURLToDownloadUpdatedVersionCompleted(Me, New SendURLToDownloadUpdatedVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Amount goes out as a String, so its number format is whatever the caller produces.
        ''' NoOfLicensePurchased, ProductID and OrderID are sent as integers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendCustomerInformation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendCustomerInformation(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal Amount As String, ByVal ReceiptNumber As String, ByVal NoOfLicensePurchased As Integer, ByVal TypeOfLicense As String, ByVal ProductID As Integer, ByVal OrderID As Integer) As String
            ' Sixteen values. The Integers are the thirteenth, fifteenth and sixteenth entries,
            ' NoOfLicensePurchased, ProductID and OrderID, with TypeOfLicense as text between the
            ' first two of them.
            Dim results() As Object = Me.Invoke("SendCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, Amount, ReceiptNumber, NoOfLicensePurchased, TypeOfLicense, ProductID, OrderID})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub SendCustomerInformationAsync(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal Amount As String, ByVal ReceiptNumber As String, ByVal NoOfLicensePurchased As Integer, ByVal TypeOfLicense As String, ByVal ProductID As Integer, ByVal OrderID As Integer)
            ' Forwards all sixteen values with Nothing as userState.
            Me.SendCustomerInformationAsync(FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, Amount, ReceiptNumber, NoOfLicensePurchased, TypeOfLicense, ProductID, OrderID, Nothing)
        End Sub

        Public Overloads Sub SendCustomerInformationAsync(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal Amount As String, ByVal ReceiptNumber As String, ByVal NoOfLicensePurchased As Integer, ByVal TypeOfLicense As String, ByVal ProductID As Integer, ByVal OrderID As Integer, ByVal userState As Object)
            If (Me.SendCustomerInformationOperationCompleted Is Nothing) Then
                ' Binds OnSendCustomerInformationOperationCompleted, which raises
                ' SendCustomerInformationCompleted.
                Me.SendCustomerInformationOperationCompleted = AddressOf Me.OnSendCustomerInformationOperationCompleted
            End If
            ' This array repeats the blocking call's sixteen entries in the same order. The two
            ' must change together.
            Me.InvokeAsync("SendCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, Amount, ReceiptNumber, NoOfLicensePurchased, TypeOfLicense, ProductID, OrderID}, Me.SendCustomerInformationOperationCompleted, userState)
        End Sub

        Private Sub OnSendCustomerInformationOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of SendCustomerInformationCompleted.
            If (Not (Me.SendCustomerInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent SendCustomerInformationCompleted(Me, New SendCustomerInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' GenerateProductCode and its _SANDBOX twin take the same three values in the same order.
        ''' Only the method called decides which server operation runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GenerateProductCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateProductCode(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String) As String
            ' orderid and productid are both Integers, so swapping them compiles but sends each
            ' under the other's element name.
            Dim results() As Object = Me.Invoke("GenerateProductCode", New Object() {orderid, productid, email})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GenerateProductCodeAsync(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String)
            ' Forwards the three values with Nothing as userState.
            Me.GenerateProductCodeAsync(orderid, productid, email, Nothing)
        End Sub

        Public Overloads Sub GenerateProductCodeAsync(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String, ByVal userState As Object)
            If (Me.GenerateProductCodeOperationCompleted Is Nothing) Then
                ' Binds OnGenerateProductCodeOperationCompleted, which raises
                ' GenerateProductCodeCompleted and not the sandbox event.
                Me.GenerateProductCodeOperationCompleted = AddressOf Me.OnGenerateProductCodeOperationCompleted
            End If
            ' Same three-element array as the blocking call.
            Me.InvokeAsync("GenerateProductCode", New Object() {orderid, productid, email}, Me.GenerateProductCodeOperationCompleted, userState)
        End Sub

        Private Sub OnGenerateProductCodeOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GenerateProductCodeCompleted.
            If (Not (Me.GenerateProductCodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent GenerateProductCodeCompleted(Me, New GenerateProductCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sandbox twin of GenerateProductCode, sent to the same address in Url.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GenerateProductCode_SANDBOX", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateProductCode_SANDBOX(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String) As String
            ' Same array as GenerateProductCode. Only the operation name differs.
            Dim results() As Object = Me.Invoke("GenerateProductCode_SANDBOX", New Object() {orderid, productid, email})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GenerateProductCode_SANDBOXAsync(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String)
            ' Forwards the three values with Nothing as userState.
            Me.GenerateProductCode_SANDBOXAsync(orderid, productid, email, Nothing)
        End Sub

        Public Overloads Sub GenerateProductCode_SANDBOXAsync(ByVal orderid As Integer, ByVal productid As Integer, ByVal email As String, ByVal userState As Object)
            If (Me.GenerateProductCode_SANDBOXOperationCompleted Is Nothing) Then
                ' Binds the sandbox handler, so sandbox completions raise
                ' GenerateProductCode_SANDBOXCompleted only.
                Me.GenerateProductCode_SANDBOXOperationCompleted = AddressOf Me.OnGenerateProductCode_SANDBOXOperationCompleted
            End If
            ' Same three-element array as the blocking sandbox call.
            Me.InvokeAsync("GenerateProductCode_SANDBOX", New Object() {orderid, productid, email}, Me.GenerateProductCode_SANDBOXOperationCompleted, userState)
        End Sub

        Private Sub OnGenerateProductCode_SANDBOXOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GenerateProductCode_SANDBOXCompleted.
            If (Not (Me.GenerateProductCode_SANDBOXCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent GenerateProductCode_SANDBOXCompleted(Me, New GenerateProductCode_SANDBOXCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' ProductID is a String here, while SendCustomerInformation sends it as an Integer. Amount
        ''' and NoOfLicensePurchased are not part of this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateCustomerInformation", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCustomerInformation(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal ReceiptNumber As String, ByVal TypeOfLicense As String, ByVal ProductID As String, ByVal OrderID As Integer) As String
            ' Fourteen values. OrderID, the last entry, is the only Integer, and the other
            ' thirteen are Strings.
            Dim results() As Object = Me.Invoke("UpdateCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, ReceiptNumber, TypeOfLicense, ProductID, OrderID})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub UpdateCustomerInformationAsync(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal ReceiptNumber As String, ByVal TypeOfLicense As String, ByVal ProductID As String, ByVal OrderID As Integer)
            ' Forwards the fourteen values with Nothing as userState.
            Me.UpdateCustomerInformationAsync(FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, ReceiptNumber, TypeOfLicense, ProductID, OrderID, Nothing)
        End Sub

        Public Overloads Sub UpdateCustomerInformationAsync(ByVal FirstName As String, ByVal LastName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal state As String, ByVal zip As String, ByVal Phone As String, ByVal Emailaddress As String, ByVal Fax As String, ByVal ProductName As String, ByVal ReceiptNumber As String, ByVal TypeOfLicense As String, ByVal ProductID As String, ByVal OrderID As Integer, ByVal userState As Object)
            If (Me.UpdateCustomerInformationOperationCompleted Is Nothing) Then
                ' Binds OnUpdateCustomerInformationOperationCompleted, which raises
                ' UpdateCustomerInformationCompleted.
                Me.UpdateCustomerInformationOperationCompleted = AddressOf Me.OnUpdateCustomerInformationOperationCompleted
            End If
            ' Same fourteen entries, in the same order, as the blocking call.
            Me.InvokeAsync("UpdateCustomerInformation", New Object() {FirstName, LastName, Address1, Address2, state, zip, Phone, Emailaddress, Fax, ProductName, ReceiptNumber, TypeOfLicense, ProductID, OrderID}, Me.UpdateCustomerInformationOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateCustomerInformationOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of UpdateCustomerInformationCompleted.
            If (Not (Me.UpdateCustomerInformationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent UpdateCustomerInformationCompleted(Me, New UpdateCustomerInformationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes only the product ID and returns the server's reply as a plain string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSingleTrialKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSingleTrialKey(ByVal ProductID As Integer) As String
            ' The single Integer is boxed and sent under the element ProductID.
            Dim results() As Object = Me.Invoke("GetSingleTrialKey", New Object() {ProductID})
            ' The key text is returned as the server sent it, or Nothing if the reply carries no
            ' value.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetSingleTrialKeyAsync(ByVal ProductID As Integer)
            ' Forwards ProductID with Nothing as userState.
            Me.GetSingleTrialKeyAsync(ProductID, Nothing)
        End Sub

        Public Overloads Sub GetSingleTrialKeyAsync(ByVal ProductID As Integer, ByVal userState As Object)
            If (Me.GetSingleTrialKeyOperationCompleted Is Nothing) Then
                ' Binds OnGetSingleTrialKeyOperationCompleted, which raises
                ' GetSingleTrialKeyCompleted.
                Me.GetSingleTrialKeyOperationCompleted = AddressOf Me.OnGetSingleTrialKeyOperationCompleted
            End If
            ' Same one-element array as the blocking call.
            Me.InvokeAsync("GetSingleTrialKey", New Object() {ProductID}, Me.GetSingleTrialKeyOperationCompleted, userState)
        End Sub

        Private Sub OnGetSingleTrialKeyOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetSingleTrialKeyCompleted.
            If (Not (Me.GetSingleTrialKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent GetSingleTrialKeyCompleted(Me, New GetSingleTrialKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Unlike GetSingleTrialKey, this also sends the machine code and a user name, with
        ''' machineCode first.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSingleTrialKeyAndReportTrialEvent", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSingleTrialKeyAndReportTrialEvent(ByVal machineCode As String, ByVal ProductID As Integer, ByVal User As String) As String
            ' Three values: machineCode as text, the boxed Integer ProductID, then User, which is
            ' sent under the element name User.
            Dim results() As Object = Me.Invoke("GetSingleTrialKeyAndReportTrialEvent", New Object() {machineCode, ProductID, User})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetSingleTrialKeyAndReportTrialEventAsync(ByVal machineCode As String, ByVal ProductID As Integer, ByVal User As String)
            ' Forwards the three values with Nothing as userState.
            Me.GetSingleTrialKeyAndReportTrialEventAsync(machineCode, ProductID, User, Nothing)
        End Sub

        Public Overloads Sub GetSingleTrialKeyAndReportTrialEventAsync(ByVal machineCode As String, ByVal ProductID As Integer, ByVal User As String, ByVal userState As Object)
            If (Me.GetSingleTrialKeyAndReportTrialEventOperationCompleted Is Nothing) Then
                ' Binds OnGetSingleTrialKeyAndReportTrialEventOperationCompleted, which raises
                ' GetSingleTrialKeyAndReportTrialEventCompleted.
                Me.GetSingleTrialKeyAndReportTrialEventOperationCompleted = AddressOf Me.OnGetSingleTrialKeyAndReportTrialEventOperationCompleted
            End If
            ' Same three-element array as the blocking call.
            Me.InvokeAsync("GetSingleTrialKeyAndReportTrialEvent", New Object() {machineCode, ProductID, User}, Me.GetSingleTrialKeyAndReportTrialEventOperationCompleted, userState)
        End Sub

        Private Sub OnGetSingleTrialKeyAndReportTrialEventOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetSingleTrialKeyAndReportTrialEventCompleted.
            If (Not (Me.GetSingleTrialKeyAndReportTrialEventCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent GetSingleTrialKeyAndReportTrialEventCompleted(Me, New GetSingleTrialKeyAndReportTrialEventCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns Object() like GetAllProductsNames. A reply without an array yields Nothing, not
        ''' an empty array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMultipleTrialKeys", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMultipleTrialKeys(ByVal ProductID As Integer) As Object()
            ' The single Integer is boxed and sent under the element ProductID.
            Dim results() As Object = Me.Invoke("GetMultipleTrialKeys", New Object() {ProductID})
            ' An array cast. Each key keeps the element type it was read as.
            Return CType(results(0),Object())
        End Function

        Public Overloads Sub GetMultipleTrialKeysAsync(ByVal ProductID As Integer)
            ' Forwards ProductID with Nothing as userState.
            Me.GetMultipleTrialKeysAsync(ProductID, Nothing)
        End Sub

        Public Overloads Sub GetMultipleTrialKeysAsync(ByVal ProductID As Integer, ByVal userState As Object)
            If (Me.GetMultipleTrialKeysOperationCompleted Is Nothing) Then
                ' Binds OnGetMultipleTrialKeysOperationCompleted, which raises
                ' GetMultipleTrialKeysCompleted.
                Me.GetMultipleTrialKeysOperationCompleted = AddressOf Me.OnGetMultipleTrialKeysOperationCompleted
            End If
            ' Same one-element array as the blocking call.
            Me.InvokeAsync("GetMultipleTrialKeys", New Object() {ProductID}, Me.GetMultipleTrialKeysOperationCompleted, userState)
        End Sub

        Private Sub OnGetMultipleTrialKeysOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of GetMultipleTrialKeysCompleted.
            If (Not (Me.GetMultipleTrialKeysCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The key array stays inside Results, uncast.
                RaiseEvent GetMultipleTrialKeysCompleted(Me, New GetMultipleTrialKeysCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same six values as ActivateProduct. Only the SOAPAction and method name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateProduct_SANDBOX", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateProduct_SANDBOX(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String) As String
            ' Six values. productid, the fifth, is the only Integer. All element names are lower
            ' case, matching the parameters.
            Dim results() As Object = Me.Invoke("ActivateProduct_SANDBOX", New Object() {firstname, lastname, email, machinecode, productid, productcode})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ActivateProduct_SANDBOXAsync(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String)
            ' Forwards the six values with Nothing as userState.
            Me.ActivateProduct_SANDBOXAsync(firstname, lastname, email, machinecode, productid, productcode, Nothing)
        End Sub

        Public Overloads Sub ActivateProduct_SANDBOXAsync(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String, ByVal userState As Object)
            If (Me.ActivateProduct_SANDBOXOperationCompleted Is Nothing) Then
                ' Binds the sandbox handler, so only ActivateProduct_SANDBOXCompleted is raised
                ' for these calls.
                Me.ActivateProduct_SANDBOXOperationCompleted = AddressOf Me.OnActivateProduct_SANDBOXOperationCompleted
            End If
            ' Same six-element array as the blocking sandbox call.
            Me.InvokeAsync("ActivateProduct_SANDBOX", New Object() {firstname, lastname, email, machinecode, productid, productcode}, Me.ActivateProduct_SANDBOXOperationCompleted, userState)
        End Sub

        Private Sub OnActivateProduct_SANDBOXOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of ActivateProduct_SANDBOXCompleted.
            If (Not (Me.ActivateProduct_SANDBOXCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent ActivateProduct_SANDBOXCompleted(Me, New ActivateProduct_SANDBOXCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Production activation. It goes to the same address in Url as the sandbox version.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateProduct(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String) As String
            ' Same six values in the same order as the sandbox activation.
            Dim results() As Object = Me.Invoke("ActivateProduct", New Object() {firstname, lastname, email, machinecode, productid, productcode})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ActivateProductAsync(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String)
            ' Forwards the six values with Nothing as userState.
            Me.ActivateProductAsync(firstname, lastname, email, machinecode, productid, productcode, Nothing)
        End Sub

        Public Overloads Sub ActivateProductAsync(ByVal firstname As String, ByVal lastname As String, ByVal email As String, ByVal machinecode As String, ByVal productid As Integer, ByVal productcode As String, ByVal userState As Object)
            If (Me.ActivateProductOperationCompleted Is Nothing) Then
                ' Binds OnActivateProductOperationCompleted, which raises
                ' ActivateProductCompleted.
                Me.ActivateProductOperationCompleted = AddressOf Me.OnActivateProductOperationCompleted
            End If
            ' Same six-element array as the blocking call.
            Me.InvokeAsync("ActivateProduct", New Object() {firstname, lastname, email, machinecode, productid, productcode}, Me.ActivateProductOperationCompleted, userState)
        End Sub

        Private Sub OnActivateProductOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of ActivateProductCompleted.
            If (Not (Me.ActivateProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent ActivateProductCompleted(Me, New ActivateProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The key element is named "LIcenseKey", exactly as the parameter is spelled. Changing
        ''' that spelling would change the element the server reads.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AuthorizeKeyAndUnlockProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthorizeKeyAndUnlockProduct(ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal email As String, ByVal LIcenseKey As String, ByVal ProductKey As String) As String
            ' ProductID comes first here, while ActivateProduct takes it fifth. LIcenseKey and
            ' ProductKey are both Strings, so swapping them compiles but sends each under the
            ' other's element name.
            Dim results() As Object = Me.Invoke("AuthorizeKeyAndUnlockProduct", New Object() {ProductID, FirstName, LastName, email, LIcenseKey, ProductKey})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub AuthorizeKeyAndUnlockProductAsync(ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal email As String, ByVal LIcenseKey As String, ByVal ProductKey As String)
            ' Forwards the six values with Nothing as userState.
            Me.AuthorizeKeyAndUnlockProductAsync(ProductID, FirstName, LastName, email, LIcenseKey, ProductKey, Nothing)
        End Sub

        Public Overloads Sub AuthorizeKeyAndUnlockProductAsync(ByVal ProductID As Integer, ByVal FirstName As String, ByVal LastName As String, ByVal email As String, ByVal LIcenseKey As String, ByVal ProductKey As String, ByVal userState As Object)
            If (Me.AuthorizeKeyAndUnlockProductOperationCompleted Is Nothing) Then
                ' Binds OnAuthorizeKeyAndUnlockProductOperationCompleted, which raises
                ' AuthorizeKeyAndUnlockProductCompleted.
                Me.AuthorizeKeyAndUnlockProductOperationCompleted = AddressOf Me.OnAuthorizeKeyAndUnlockProductOperationCompleted
            End If
            ' Same six-element array as the blocking call, with ProductID first.
            Me.InvokeAsync("AuthorizeKeyAndUnlockProduct", New Object() {ProductID, FirstName, LastName, email, LIcenseKey, ProductKey}, Me.AuthorizeKeyAndUnlockProductOperationCompleted, userState)
        End Sub

        Private Sub OnAuthorizeKeyAndUnlockProductOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of AuthorizeKeyAndUnlockProductCompleted.
            If (Not (Me.AuthorizeKeyAndUnlockProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent AuthorizeKeyAndUnlockProductCompleted(Me, New AuthorizeKeyAndUnlockProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends only ExtensionCode and passes the reply string back unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckForWinAppTrialExtension", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckForWinAppTrialExtension(ByVal ExtensionCode As String) As String
            ' ExtensionCode is the only element sent.
            Dim results() As Object = Me.Invoke("CheckForWinAppTrialExtension", New Object() {ExtensionCode})
            ' Returns the reply text unchanged.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub CheckForWinAppTrialExtensionAsync(ByVal ExtensionCode As String)
            ' Forwards ExtensionCode with Nothing as userState.
            Me.CheckForWinAppTrialExtensionAsync(ExtensionCode, Nothing)
        End Sub

        Public Overloads Sub CheckForWinAppTrialExtensionAsync(ByVal ExtensionCode As String, ByVal userState As Object)
            If (Me.CheckForWinAppTrialExtensionOperationCompleted Is Nothing) Then
                ' Binds OnCheckForWinAppTrialExtensionOperationCompleted, which raises
                ' CheckForWinAppTrialExtensionCompleted.
                Me.CheckForWinAppTrialExtensionOperationCompleted = AddressOf Me.OnCheckForWinAppTrialExtensionOperationCompleted
            End If
            ' Same one-element array as the blocking call.
            Me.InvokeAsync("CheckForWinAppTrialExtension", New Object() {ExtensionCode}, Me.CheckForWinAppTrialExtensionOperationCompleted, userState)
        End Sub

        Private Sub OnCheckForWinAppTrialExtensionOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field of CheckForWinAppTrialExtensionCompleted.
            If (Not (Me.CheckForWinAppTrialExtensionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands on the outcome without converting it.
                RaiseEvent CheckForWinAppTrialExtensionCompleted(Me, New CheckForWinAppTrialExtensionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Public pass-through to the base class cancel, which is not public there. It cancels the
        ''' pending call started with this same userState object, and that call's Completed event
        ''' then reports Cancelled as True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Pass the same userState object that was given to the Async overload. Blocking calls
            ' have no userState and cannot be stopped this way.
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Decides whether the endpoint counts as a local host, which drives the
        ''' default-credentials switch in the constructor and in the Url setter. It is a text test
        ''' on the parsed host and port, not a network lookup.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null or empty URL is treated as not local, so the credential switch is left alone
            ' until a real URL is set.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Returning here also keeps New Uri from being reached, because it throws on a
                ' Nothing or empty string.
                Return false
            End If
            ' A relative or malformed URL throws UriFormatException here. Both the constructor and
            ' the Url setter call this before MyBase.Url is assigned, so such a URL fails before
            ' it is stored.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Reached only for the host localhost on port 1024 or above.
                Return true
            End If
            ' Any other absolute URL, remote hosts and low ports included, counts as not local.
            Return false
        End Function
    End Class

End Namespace
