Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace draritro
    
    ''' <summary>
    ''' Each delegate in this namespace is the signature a handler must match for one web-service
    ''' call's completion event. The type of e decides what the handler can read. sender is typed
    ''' Object, so a handler that needs the raising object must cast it. Delegates are multicast: if
    ''' several handlers are attached to one event and one throws, the handlers after it do not run.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetApplicationsHoldLabelsCompletedEventHandler(ByVal sender As Object, ByVal e As GetApplicationsHoldLabelsCompletedEventArgs)
    
    ''' <summary>
    ''' A handler attached with AddHandler must take exactly these two parameters. Under Visual
    ''' Basic's relaxed delegate conversion it may instead take wider parameter types, or no
    ''' parameters at all. A handler declared with no parameters compiles, but it then cannot read
    ''' the result.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetAxUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetAxUsersCompletedEventArgs)
    
    ''' <summary>
    ''' Only the name and the e type separate this delegate from its neighbours. Each Delegate
    ''' declaration creates its own type, so a variable typed as GetAxUsersCompletedEventHandler
    ''' cannot hold an instance of this one, even though both are Subs taking a sender and an e.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetAxViewerLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As GetAxViewerLicenseCompletedEventArgs)
    
    ''' <summary>
    ''' The ByAppId and ByAppName variants use different e types. One handler method can serve both
    ''' only if its e parameter is typed as something both convert to by widening, such as Object,
    ''' and it must then test the runtime type before reading anything.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetBatchDocumentListByAppIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetBatchDocumentListByAppIdCompletedEventArgs)
    
    ''' <summary>
    ''' AddressOf on the same method of the same instance yields equal delegates, so RemoveHandler
    ''' with that expression detaches what AddHandler attached. A lambda written out again at
    ''' RemoveHandler is a new instance and detaches nothing.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetBatchDocumentListByAppNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetBatchDocumentListByAppNameCompletedEventArgs)
    
    ''' <summary>
    ''' The delegate is a Sub, so it returns no value. When several handlers are chained, nothing
    ''' passes from one handler to the next except through state outside the call.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetBatchMemoByRefCompletedEventHandler(ByVal sender As Object, ByVal e As GetBatchMemoByRefCompletedEventArgs)
    
    ''' <summary>
    ''' Both parameters are ByVal, so assigning a new value to e inside a handler changes only that
    ''' handler's local parameter. Later handlers in the chain still receive the original argument.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetBatchPageListByRefCompletedEventHandler(ByVal sender As Object, ByVal e As GetBatchPageListByRefCompletedEventArgs)
    
    ''' <summary>
    ''' Reads of the configuration complete here, while a save completes on a different delegate
    ''' type taking AsyncCompletedEventArgs. The two completions therefore cannot share one strongly
    ''' typed handler.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetCAQConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As GetCAQConfigurationCompletedEventArgs)
    
    ''' <summary>
    ''' Calling Invoke on a field of this type that holds Nothing throws NullReferenceException,
    ''' whereas RaiseEvent on an event with no handlers does nothing. Code that keeps the delegate
    ''' in a field has to test for Nothing first.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetCAQQueriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCAQQueriesCompletedEventArgs)
    
    ''' <summary>
    ''' Delegate.Combine joins handlers into a new delegate whose invocation list runs them in the
    ''' order they were added. The original instances are left unchanged, since delegates are
    ''' immutable.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetCertificatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCertificatesCompletedEventArgs)
    
    ''' <summary>
    ''' This delegate and GetLoggedOnDataSourceNameListCompletedEventHandler further down take
    ''' different e types. A handler written for one does not bind to the other unless its e
    ''' parameter is widened.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDataSourceNameListCompletedEventHandler(ByVal sender As Object, ByVal e As GetDataSourceNameListCompletedEventArgs)
    
    ''' <summary>
    ''' The delegate is declared Public, so code in other assemblies can declare methods and
    ''' variables of this type. Changing its parameter list can break handlers bound to it at
    ''' compile time.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDigitalSignatureHistoryCompletedEventHandler(ByVal sender As Object, ByVal e As GetDigitalSignatureHistoryCompletedEventArgs)
    
    ''' <summary>
    ''' A handler receives only sender and e. Anything else it needs, such as which request a
    ''' completion belongs to, has to come from e or from state the caller kept when the call began.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocIdsWithHoldLabelCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocIdsWithHoldLabelCompletedEventArgs)
    
    ''' <summary>
    ''' Code that switches between the ByRef call and the plain call must also switch the handler it
    ''' attaches. An event declared with this delegate type accepts only methods compatible with
    ''' GetDocumentDisplayUrlByRefCompletedEventArgs.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentDisplayUrlByRefCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentDisplayUrlByRefCompletedEventArgs)
    
    ''' <summary>
    ''' When the same handler was added twice, Delegate.Remove takes out only the last matching
    ''' occurrence. A handler attached twice therefore runs twice per raise until it has been
    ''' removed twice.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentDisplayUrlCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentDisplayUrlCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers bound through WithEvents and Handles are attached when the variable is assigned.
    ''' Visual Basic detaches them when the variable is reassigned or set to Nothing, for every
    ''' event the Handles clauses name.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentHoldLabelCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentHoldLabelCompletedEventArgs)
    
    ''' <summary>
    ''' GetDocumentIndex, GetDocumentIndexForEdit and QueryDocumentIndexes each complete through
    ''' their own delegate. A handler can therefore tell which read finished from the delegate it
    ''' was bound to, rather than from e.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentIndexCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentIndexCompletedEventArgs)
    
    ''' <summary>
    ''' A handler that goes on to save an edit gets that completion through
    ''' SaveDocumentIndexCompletedEventHandler or SaveAndReturnDocumentIndexCompletedEventHandler,
    ''' not through this one. The read and the save never share a handler type.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentIndexForEditCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentIndexForEditCompletedEventArgs)
    
    ''' <summary>
    ''' A lambda can serve as the handler: in AddHandler x, Sub(s, ev) ..., s is inferred as Object
    ''' and ev as this delegate's e type. To remove it later, keep the lambda in a variable of this
    ''' delegate type.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentPageListByRefCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentPageListByRefCompletedEventArgs)
    
    ''' <summary>
    ''' Delegate.Combine with Nothing returns the other operand unchanged, and combining two Nothing
    ''' values returns Nothing. That is why an empty event field stays Nothing until the first
    ''' handler is added.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentPageListCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentPageListCompletedEventArgs)
    
    ''' <summary>
    ''' GetInvocationList on an instance of this type returns its handlers in call order. A raiser
    ''' can use it to call them one by one and catch an exception from one without skipping the
    ''' rest.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentPropertyByRefCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentPropertyByRefCompletedEventArgs)
    
    ''' <summary>
    ''' Equality between two instances of this type compares the target and method of each entry in
    ''' the invocation list. Two delegates built from the same methods in the same order therefore
    ''' compare equal.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentPropertyCompletedEventArgs)
    
    ''' <summary>
    ''' The start-date and end-date retention reads complete through separate delegates. A caller
    ''' that needs both must wait for two completions, and nothing in these types ties them together
    ''' or fixes their order.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentRetentionEndDateAsFiletimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentRetentionEndDateAsFiletimeCompletedEventArgs)
    
    ''' <summary>
    ''' With Option Strict On, an event of this type rejects at compile time a method whose e
    ''' parameter is typed for the end-date delegate above.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentRetentionStartDateAsFiletimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentRetentionStartDateAsFiletimeCompletedEventArgs)
    
    ''' <summary>
    ''' A delegate to an instance method keeps that instance reachable. An object whose method is
    ''' attached to this event stays alive as long as the publisher does, unless RemoveHandler is
    ''' called.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentRevisionsByRefCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentRevisionsByRefCompletedEventArgs)
    
    ''' <summary>
    ''' Shared methods can be attached as well. The delegate then has no target object, and its
    ''' Target property returns Nothing.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetDocumentRevisionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDocumentRevisionsCompletedEventArgs)
    
    ''' <summary>
    ''' Every handler in the chain receives the same e argument, so any data e exposes reaches all
    ''' attached handlers, not only the first.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetEncryptionKeyCompletedEventHandler(ByVal sender As Object, ByVal e As GetEncryptionKeyCompletedEventArgs)
    
    ''' <summary>
    ''' Raising the event calls the handlers synchronously, one after another, on the thread of
    ''' whoever raises it. BeginInvoke plays no part in that path.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetExportDocumentPagesResultCompletedEventHandler(ByVal sender As Object, ByVal e As GetExportDocumentPagesResultCompletedEventArgs)
    
    ''' <summary>
    ''' The error message and the status of a job come back through two delegates, this one and the
    ''' next. A handler for one never observes the other's completion.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFAMJobErrorMsgCompletedEventHandler(ByVal sender As Object, ByVal e As GetFAMJobErrorMsgCompletedEventArgs)
    
    ''' <summary>
    ''' An exception thrown in a handler propagates out of the Invoke or RaiseEvent that called it,
    ''' into the code raising the completion.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFAMJobStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetFAMJobStatusCompletedEventArgs)
    
    ''' <summary>
    ''' GetFileInfoByDocRef and GetFileInfo use different e types. Under Option Strict On, a method
    ''' written for one fails to compile when attached to the other, rather than failing at run
    ''' time.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFileInfoByDocRefCompletedEventHandler(ByVal sender As Object, ByVal e As GetFileInfoByDocRefCompletedEventArgs)
    
    ''' <summary>
    ''' An Event declared As GetFileInfoCompletedEventHandler takes its parameter list from this
    ''' delegate. Every RaiseEvent for it must therefore pass a sender and an e of this args type.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFileInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetFileInfoCompletedEventArgs)
    
    ''' <summary>
    ''' Five overlay delegates follow: by id, by ref, file by id, file by name, and the plural by
    ''' name. Each has its own e type, so a handler written for one lookup cannot be reused
    ''' unchanged for another.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFormOverlayByIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetFormOverlayByIdCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFormOverlayByRefCompletedEventHandler(ByVal sender As Object, ByVal e As GetFormOverlayByRefCompletedEventArgs)
    
    ''' <summary>
    ''' A Custom Event declared with this type receives the handler in its AddHandler and
    ''' RemoveHandler accessors. There the code may store it in any way, including a list that its
    ''' RaiseEvent accessor walks.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFormOverlayFileByIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetFormOverlayFileByIdCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFormOverlayFileByNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetFormOverlayFileByNameCompletedEventArgs)
    
    ''' <summary>
    ''' The plural name sets this delegate apart from GetFormOverlayFileByName above. The e types
    ''' differ as well, so where Option Strict On is set the compiler catches any mix-up between the
    ''' two.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFormOverlaysByNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetFormOverlaysByNameCompletedEventArgs)
    
    ''' <summary>
    ''' The hit count and the hit information complete separately, here and two delegates further
    ''' down. A caller showing both must keep state across two handler calls.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFullTextHitCountByRefCompletedEventHandler(ByVal sender As Object, ByVal e As GetFullTextHitCountByRefCompletedEventArgs)
    
    ''' <summary>
    ''' GeneratedCodeAttribute only records, as metadata, the tool that produced the declaration. It
    ''' has no effect on how the delegate is bound or invoked.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFullTextHitCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetFullTextHitCountCompletedEventArgs)
    
    ''' <summary>
    ''' These types do not decide which thread raises a completion. Any state a handler shares with
    ''' other handlers, such as a count of pending completions, has to be guarded if completions can
    ''' arrive on different threads.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFullTextHitInfoByRefCompletedEventHandler(ByVal sender As Object, ByVal e As GetFullTextHitInfoByRefCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFullTextHitInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetFullTextHitInfoCompletedEventArgs)
    
    ''' <summary>
    ''' Delegate instances are immutable, so adding a handler while the event is being raised does
    ''' not change the list already running. The new handler first runs on the next raise.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFullTextJobListCompletedEventHandler(ByVal sender As Object, ByVal e As GetFullTextJobListCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetFullTextJobQueueListCompletedEventHandler(ByVal sender As Object, ByVal e As GetFullTextJobQueueListCompletedEventArgs)
    
    ''' <summary>
    ''' GetImageFile and GetImageStream, next, take separate e types. Code that switches between
    ''' file and stream retrieval must switch handlers as well.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetImageFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetImageFileCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetImageStreamCompletedEventHandler(ByVal sender As Object, ByVal e As GetImageStreamCompletedEventArgs)
    
    ''' <summary>
    ''' The two Irm delegates, for members and for policy templates, complete independently. A
    ''' handler for one never receives the other's e.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetIrmMembersCompletedEventHandler(ByVal sender As Object, ByVal e As GetIrmMembersCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetIrmPolicyTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetIrmPolicyTemplatesCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetJobElementListCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobElementListCompletedEventArgs)
    
    ''' <summary>
    ''' GetJobElementList, GetJobList and GetJobQueueList each have their own delegate. None of them
    ''' refers to another, so nothing here orders the three calls.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetJobListCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobListCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetJobQueueListCompletedEventHandler(ByVal sender As Object, ByVal e As GetJobQueueListCompletedEventArgs)
    
    ''' <summary>
    ''' Reading a delegate field and invoking it as two separate steps can race with RemoveHandler
    ''' on another thread. Copying the field to a local first and invoking the copy avoids a
    ''' NullReferenceException between the test and the call.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetLicenseInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetLicenseInfoCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetLoggedOnDataSourceNameListCompletedEventHandler(ByVal sender As Object, ByVal e As GetLoggedOnDataSourceNameListCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetODMAFieldsCompletedEventHandler(ByVal sender As Object, ByVal e As GetODMAFieldsCompletedEventArgs)
    
    ''' <summary>
    ''' GetPermissionsDefinition and GetUserPermissions, further down, complete separately. A caller
    ''' that combines a definition with a user's permissions needs both handlers to have run.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetPermissionsDefinitionCompletedEventHandler(ByVal sender As Object, ByVal e As GetPermissionsDefinitionCompletedEventArgs)
    
    ''' <summary>
    ''' The image stream here, the status after it and RenderPageVersion further down complete
    ''' through three separate delegates. Each delegate reports only its own call.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetRenderImageStreamCompletedEventHandler(ByVal sender As Object, ByVal e As GetRenderImageStreamCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetRenderingStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetRenderingStatusCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetReportFieldsCompletedEventHandler(ByVal sender As Object, ByVal e As GetReportFieldsCompletedEventArgs)
    
    ''' <summary>
    ''' Retention shows up on several delegates: the configuration and provider reads here, the
    ''' start and end dates earlier, and SetDocumentRetention and the hold calls later. Each
    ''' completes on its own type, so no single typed handler sees them all.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetRetentionConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As GetRetentionConfigurationCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetRetentionProviderCompletedEventHandler(ByVal sender As Object, ByVal e As GetRetentionProviderCompletedEventArgs)
    
    ''' <summary>
    ''' The stamp file and the stamp lists, by app id and by app name, complete separately. The two
    ''' lists also use different e types for the id form and the name form.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetRubberStampFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetRubberStampFileCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetRubberStampListByAppIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetRubberStampListByAppIdCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetRubberStampListByAppNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetRubberStampListByAppNameCompletedEventArgs)
    
    ''' <summary>
    ''' Session features and the session timeout, next, complete separately from the login
    ''' delegates. A caller gathering session details after logging in receives them as separate
    ''' completions.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetSessionFeaturesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSessionFeaturesCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetSessionTimeoutCompletedEventHandler(ByVal sender As Object, ByVal e As GetSessionTimeoutCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetUserPermissionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetUserPermissionsCompletedEventArgs)
    
    ''' <summary>
    ''' A delegate's Method property gives the MethodInfo of the last handler added, and Target
    ''' gives its object. Both help when tracing which handler ran for this completion.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetWorkflowProviderCompletedEventHandler(ByVal sender As Object, ByVal e As GetWorkflowProviderCompletedEventArgs)
    
    ''' <summary>
    ''' KillUserSessions completes with plain AsyncCompletedEventArgs, so the handler gets no result
    ''' object. e.Error is the only sign of failure, and Nothing there means the call returned
    ''' normally. Calling e.RaiseExceptionIfNecessary() rethrows a failure wrapped in a
    ''' TargetInvocationException, or throws InvalidOperationException if the call was cancelled.
    ''' When several calls are in flight at once, e.UserState, the token given when a call was
    ''' started, is what tells their completions apart.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub KillUserSessionsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' The lock calls here each report a typed result, but ReleaseDocumentsLock and the plural
    ''' unlock calls report none. Code that pairs a lock with a release cannot use the release event
    ''' to confirm which lock it freed.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LockBatchDocumentByRefCompletedEventHandler(ByVal sender As Object, ByVal e As LockBatchDocumentByRefCompletedEventArgs)
    
    ''' <summary>
    ''' LockDocumentByRef and UnlockDocumentByRef further down both carry typed results. A caller
    ''' can therefore confirm a single lock and its release through matching handler types.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LockDocumentByRefCompletedEventHandler(ByVal sender As Object, ByVal e As LockDocumentByRefCompletedEventArgs)
    
    ''' <summary>
    ''' UnlockDocumentCompletedEventHandler is the typed counterpart for this lock. Each result
    ''' reaches its handlers through its own e type.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LockDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As LockDocumentCompletedEventArgs)
    
    ''' <summary>
    ''' LogAuditEvent has no result. A failed audit write shows up only as e.Error, and nothing in
    ''' this signature makes a handler look at it.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LogAuditEventCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers must be attached before the call starts. A completion raised before AddHandler runs
    ''' reaches no handler and is not delivered later.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)
    
    ''' <summary>
    ''' A handler attached once stays attached across calls, so it also runs for every later
    ''' completion of this event. A handler meant for a single call has to remove itself or check
    ''' which call it belongs to.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LoginSetCompletedEventHandler(ByVal sender As Object, ByVal e As LoginSetCompletedEventArgs)
    
    ''' <summary>
    ''' Logout has no result. The completion event is raised whether the call succeeded, failed or
    ''' was cancelled, so e.Error has to be checked before any local session state is treated as
    ''' ended on the server.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LogoutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Three lookups share this stem: by app id, by ref, and plain. Each has its own e type, and a
    ''' handler typed for one will not bind to the others.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LookupKeyReferenceByAppIdCompletedEventHandler(ByVal sender As Object, ByVal e As LookupKeyReferenceByAppIdCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LookupKeyReferenceByRefCompletedEventHandler(ByVal sender As Object, ByVal e As LookupKeyReferenceByRefCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LookupKeyReferenceCompletedEventHandler(ByVal sender As Object, ByVal e As LookupKeyReferenceCompletedEventArgs)
    
    ''' <summary>
    ''' The ByRef and plain merge delegates differ only in their e types. The choice of call decides
    ''' which event, and so which handler, sees the result.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub MergePDFPagesByRefCompletedEventHandler(ByVal sender As Object, ByVal e As MergePDFPagesByRefCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub MergePDFPagesCompletedEventHandler(ByVal sender As Object, ByVal e As MergePDFPagesCompletedEventArgs)
    
    ''' <summary>
    ''' Modify and the two save forms of the index further down all have typed e. SaveAndReturn is
    ''' separate from Save, so handlers attached for one are not raised for the other.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub ModifyDocumentIndexByRefCompletedEventHandler(ByVal sender As Object, ByVal e As ModifyDocumentIndexByRefCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub ModifyDocumentIndexCompletedEventHandler(ByVal sender As Object, ByVal e As ModifyDocumentIndexCompletedEventArgs)
    
    ''' <summary>
    ''' MoveDocumentPage reports no result. The new page order is not returned, so a caller showing
    ''' pages has to fetch the page list again, for instance with GetDocumentPageList.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub MoveDocumentPageCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Opening and locking are separate completions. Nothing in these types tells a handler whether
    ''' a document it opened is also locked.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub OpenBatchDocumentByRefCompletedEventHandler(ByVal sender As Object, ByVal e As OpenBatchDocumentByRefCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub OpenDocumentByRefCompletedEventHandler(ByVal sender As Object, ByVal e As OpenDocumentByRefCompletedEventArgs)
    
    ''' <summary>
    ''' With several opens in flight, handlers of this type cannot assume that completion order
    ''' matches call order, since nothing in the delegate fixes it.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub OpenDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As OpenDocumentCompletedEventArgs)
    
    ''' <summary>
    ''' The Query pair here and the Requery pair further down use separate types. A handler written
    ''' for a query is not raised when a requery completes.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub QueryApplicationIndexesByAppIdCompletedEventHandler(ByVal sender As Object, ByVal e As QueryApplicationIndexesByAppIdCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub QueryApplicationIndexesByAppNameCompletedEventHandler(ByVal sender As Object, ByVal e As QueryApplicationIndexesByAppNameCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub QueryAutoIndexesByAppIdCompletedEventHandler(ByVal sender As Object, ByVal e As QueryAutoIndexesByAppIdCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub QueryAutoIndexesByAppNameCompletedEventHandler(ByVal sender As Object, ByVal e As QueryAutoIndexesByAppNameCompletedEventArgs)
    
    ''' <summary>
    ''' QueryCheckedOutDocuments and QueryLockedDocuments, below, report their listings through
    ''' different e types.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub QueryCheckedOutDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As QueryCheckedOutDocumentsCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub QueryDocumentIndexesByRefCompletedEventHandler(ByVal sender As Object, ByVal e As QueryDocumentIndexesByRefCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub QueryDocumentIndexesCompletedEventHandler(ByVal sender As Object, ByVal e As QueryDocumentIndexesCompletedEventArgs)
    
    ''' <summary>
    ''' A delegate variable of this type can be passed to a method that attaches it to several
    ''' publishers. Each publisher then holds its own reference and needs its own RemoveHandler.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub QueryDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As QueryDocumentsCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub QueryLockedDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As QueryLockedDocumentsCompletedEventArgs)
    
    ''' <summary>
    ''' KillUserSessions has no typed result, so among the session calls shown this delegate's e is
    ''' the typed completion.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub QueryUserSessionsCompletedEventHandler(ByVal sender As Object, ByVal e As QueryUserSessionsCompletedEventArgs)
    
    ''' <summary>
    ''' ReleaseDocumentsLock also completes without a result. A handler that needs to know which
    ''' locks are still held has to ask again, for example with QueryLockedDocuments.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub ReleaseDocumentsLockCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Removing a hold has a typed result, as SetDocumentRetentionHold does further down, and
    ''' unlike the lock releases.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub RemoveDocumentRetentionHoldCompletedEventHandler(ByVal sender As Object, ByVal e As RemoveDocumentRetentionHoldCompletedEventArgs)
    
    ''' <summary>
    ''' RenderPageVersionAsync1 and RenderPageVersion below it are separate delegate types with
    ''' separate event-args types. A handler for one needs its e parameter typed for that one.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub RenderPageVersionAsync1CompletedEventHandler(ByVal sender As Object, ByVal e As RenderPageVersionAsync1CompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub RenderPageVersionCompletedEventHandler(ByVal sender As Object, ByVal e As RenderPageVersionCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub RequeryApplicationIndexesByAppIdCompletedEventHandler(ByVal sender As Object, ByVal e As RequeryApplicationIndexesByAppIdCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub RequeryApplicationIndexesByAppNameCompletedEventHandler(ByVal sender As Object, ByVal e As RequeryApplicationIndexesByAppNameCompletedEventArgs)
    
    ''' <summary>
    ''' ResubmitJobs gives no per-job outcome. A single error covers the whole call, and job state
    ''' has to be read again through GetJobList or GetJobQueueList.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub ResubmitJobsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' A handler here gets the typed result of the save-and-return call. SaveDocumentIndexByRef
    ''' further down has its own e type, so the two save forms need handlers of matching types.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SaveAndReturnDocumentIndexByRefCompletedEventHandler(ByVal sender As Object, ByVal e As SaveAndReturnDocumentIndexByRefCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SaveAndReturnDocumentIndexCompletedEventHandler(ByVal sender As Object, ByVal e As SaveAndReturnDocumentIndexCompletedEventArgs)
    
    ''' <summary>
    ''' Saving the configuration reports no result, so the handler cannot read back what was stored.
    ''' GetCAQConfiguration is the call with a typed result.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SaveCAQConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SaveDocumentIndexByRefCompletedEventHandler(ByVal sender As Object, ByVal e As SaveDocumentIndexByRefCompletedEventArgs)
    
    ''' <summary>
    ''' Calling the delegate directly and calling its Invoke method are the same in Visual Basic.
    ''' Both run every attached handler in order.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SaveDocumentIndexCompletedEventHandler(ByVal sender As Object, ByVal e As SaveDocumentIndexCompletedEventArgs)
    
    ''' <summary>
    ''' SaveQuery reports no result. A stored query is not returned to the handler, and
    ''' GetCAQQueries is the typed read.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SaveQueryCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' SecuredChangePassword returns nothing on success, so success is only the absence of an
    ''' error. A handler must check e.Error, and e.Cancelled, before treating the password as
    ''' changed.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SecuredChangePasswordCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' SecuredLogin, Login, LoginSet and WindowsLogin each have their own delegate and event-args
    ''' type. Each login path's completion is therefore handled through its own handler signature.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SecuredLoginCompletedEventHandler(ByVal sender As Object, ByVal e As SecuredLoginCompletedEventArgs)
    
    ''' <summary>
    ''' Like SetDocumentProperty, this ByRef variant gives the handler only Error, Cancelled and
    ''' UserState.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SetDocumentPropertyByRefCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' SetDocumentProperty completes without a result, while GetDocumentProperty returns one.
    ''' Confirming the stored value takes a separate read.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SetDocumentPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Unlike SetDocumentProperty, this write completes with its own typed e, so its handler can
    ''' read a result specific to the retention call.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SetDocumentRetentionCompletedEventHandler(ByVal sender As Object, ByVal e As SetDocumentRetentionCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SetDocumentRetentionHoldCompletedEventHandler(ByVal sender As Object, ByVal e As SetDocumentRetentionHoldCompletedEventArgs)
    
    ''' <summary>
    ''' SignPageVersion reports no result. Signature details are available only through the typed
    ''' GetDigitalSignatureHistory call.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SignPageVersionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' StartBusinessProcessOnDocument completes without a result. The event carries nothing that
    ''' identifies the process that was started.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub StartBusinessProcessOnDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' This is the same as SubmitFullTextJob. The handler can read only Error, Cancelled and
    ''' UserState.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SubmitFullTextJobByRefCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' SubmitFullTextJob completes with no result, so this event gives the handler no job
    ''' identifier. Job state has to be read through a separate call such as GetFullTextJobList or
    ''' GetFullTextJobQueueList.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub SubmitFullTextJobCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' The matching lock is LockBatchDocumentByRef, and only that name has the ByRef suffix.
    ''' Pairing the lock with this unlock therefore goes by these two specific types.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UnlockBatchDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As UnlockBatchDocumentCompletedEventArgs)
    
    ''' <summary>
    ''' UnlockBatchDocuments, unlike UnlockBatchDocument above it, completes with plain
    ''' AsyncCompletedEventArgs. The handler cannot tell which documents were unlocked. It learns
    ''' only whether the whole call ended in an error or was cancelled.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UnlockBatchDocumentsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UnlockDocumentByRefCompletedEventHandler(ByVal sender As Object, ByVal e As UnlockDocumentByRefCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UnlockDocumentCompletedEventHandler(ByVal sender As Object, ByVal e As UnlockDocumentCompletedEventArgs)
    
    ''' <summary>
    ''' UnlockDocumentsByRef reports no result, in contrast to UnlockDocumentByRef. Per-document
    ''' outcomes are not carried by this event, only Error, Cancelled and UserState.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UnlockDocumentsByRefCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' The file form and stream form of the annotation update complete through separate delegates.
    ''' A caller that uses both attaches a handler to each event.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UpdateAnnotationFileCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAnnotationFileCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UpdateAnnotationFromStreamCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateAnnotationFromStreamCompletedEventArgs)
    
    ''' <summary>
    ''' Uploading a page by ref, by plain call, as a stream by ref, and uploading an image stream
    ''' each raise their own completion. A handler counting finished uploads must be attached to
    ''' each of those events separately.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UploadDocumentPageByRefCompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocumentPageByRefCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UploadDocumentPageCompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocumentPageCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UploadDocumentPageStreamByRefCompletedEventHandler(ByVal sender As Object, ByVal e As UploadDocumentPageStreamByRefCompletedEventArgs)
    
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UploadImageStreamCompletedEventHandler(ByVal sender As Object, ByVal e As UploadImageStreamCompletedEventArgs)
    
    ''' <summary>
    ''' A handler for this event receives only what WindowsLoginCompletedEventArgs exposes. Data
    ''' from the other login delegates does not reach it.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub WindowsLoginCompletedEventHandler(ByVal sender As Object, ByVal e As WindowsLoginCompletedEventArgs)
    
End Namespace
