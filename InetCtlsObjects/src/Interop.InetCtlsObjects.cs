/*
 * Exposes a COM control for Internet requests to .NET. IInet declares the control's dispatch
 * methods and properties, InetClass is the creatable class, and Inet ties the two together so that
 * new Inet() creates an InetClass. Events travel the other way. Adding a StateChanged handler
 * makes DInetEvents_EventProvider find the control's connection point and advise a fresh
 * DInetEvents_SinkHelper for that handler, and the control then calls the helper, which forwards
 * the short state value to the handler. The provider keeps one helper per handler and drops the
 * connection point when the last handler is removed, while the enums supply values for properties
 * such as Protocol and AccessType.
 */
namespace InetCtlsObjects
{
    /// <summary>
    /// Sink object handed to the control's connection point, one per subscribed handler.
    /// ClassInterfaceType.None means COM reaches it only through the DInetEvents interface it
    /// implements, not through a generated class interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class DInetEvents_SinkHelper : InetCtlsObjects.DInetEvents
    {
        /// <summary>
        /// Handler this sink forwards to. It stays null between Advise and the assignment in the
        /// provider's add accessor, so a notification arriving in that gap is silently dropped by
        /// the null check below.
        /// </summary>
        public InetCtlsObjects.DInetEvents_StateChangedEventHandler m_StateChangedDelegate;
        /// <summary>
        /// Cookie returned by Advise for this sink. The remove accessor passes it to Unadvise, so
        /// it must be the value issued by the same connection point.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Called by the control with the new state. With no delegate set the call returns without
        /// effect; with one set, whatever the handler does, including throwing, happens on the
        /// control's call.
        /// </summary>
        public void StateChanged(short state)
        {
            if (this.m_StateChangedDelegate != null)
            {
                this.m_StateChangedDelegate(state);
                return;
            }
        }
        /// <summary>
        /// Internal, so only code in this assembly, in practice the event provider, creates sinks.
        /// The cookie and delegate start at 0 and null, and the add accessor fills them in after
        /// Advise.
        /// </summary>
        internal DInetEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_StateChangedDelegate = null;
        }
    }
    internal sealed partial class DInetEvents_EventProvider : InetCtlsObjects.DInetEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Container supplied by the constructor. Init queries it for the connection point each
        /// time the provider goes from no handlers to one.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One sink helper per added handler, in the order added. It is null before the first add
        /// and again after the last handler is removed, which the remove accessor checks before
        /// searching.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null doubles as the "not set up" flag. The add accessor calls Init whenever it is null,
        /// and the remove accessor releases and clears it when the final handler goes.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Looks up the connection point for the event interface and starts a new, empty sink list.
        /// It runs under the add accessor's lock and replaces whatever list was there.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            System.Guid eventsGuid;
            // Sixteen bytes for the Guid(byte[]) constructor, which reads the first three Guid
            // fields little-endian. The array must stay exactly 16 bytes or that constructor
            // throws.
            System.Byte[] guidBytes = new System.Byte[16];
            guidBytes[0] = 146;
            guidBytes[1] = 146;
            guidBytes[2] = 229;
            guidBytes[3] = 72;
            guidBytes[4] = 128;
            guidBytes[5] = 152;
            guidBytes[6] = 207;
            guidBytes[7] = 17;
            guidBytes[8] = 151;
            guidBytes[9] = 84;
            guidBytes[10] = 0;
            guidBytes[11] = 170;
            guidBytes[12] = 0;
            guidBytes[13] = 192;
            guidBytes[14] = 9;
            guidBytes[15] = 8;
            eventsGuid = new System.Guid(guidBytes);
            // If this call throws, the assignments below never run. m_ConnectionPoint then stays
            // null, so the next add calls Init again.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            // A fresh list for each set-up, because the remove accessor nulls the old list
            // together with the connection point.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Each add creates its own sink and Advise cookie. Adding the same delegate twice
        /// therefore registers two sinks, the control calls the delegate twice per notification,
        /// and each remove undoes only one of them.
        /// </summary>
        public event InetCtlsObjects.DInetEvents_StateChangedEventHandler StateChanged
        {
            add
            {
                // Both accessors lock the provider itself, so the list, the connection point and
                // their null states change together.
                lock (this)
                {
                    // Lazy set-up: the connection point is looked up only on the first add, or on
                    // the first add after the last handler was removed.
                    if (this.m_ConnectionPoint == null)
                    {
                        this.Init();
                    }
                    InetCtlsObjects.DInetEvents_SinkHelper sinkHelper = new InetCtlsObjects.DInetEvents_SinkHelper();
                    int cookie = 0;
                    // Advise is called before the helper is listed. If Advise throws, the helper
                    // is never added, so remove cannot later try to Unadvise a cookie that was
                    // never issued.
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_StateChangedDelegate = value;
                    // Listing the helper keeps it reachable from managed code and keeps its cookie
                    // for the matching remove.
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
            }
            remove
            {
                lock (this)
                {
                    // Either nothing was ever added or every handler is already gone, so there is
                    // nothing to unadvise.
                    if (this.m_aEventSinkHelpers == null)
                    {
                        return;
                    }
                    // Count is read before any removal. It bounds the search and also tells
                    // whether the match was the only remaining handler.
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            InetCtlsObjects.DInetEvents_SinkHelper sinkHelper = (InetCtlsObjects.DInetEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Matching uses delegate equality, so a delegate built from the same
                            // target and method as the one added also matches. Only the first
                            // matching helper is removed, and a delegate with no match leaves
                            // everything unchanged.
                            if (sinkHelper.m_StateChangedDelegate != null && sinkHelper.m_StateChangedDelegate.Equals(value))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // The cookie stored at add time detaches exactly this sink from
                                // the control and leaves the other sinks connected.
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // A count above 1 means other handlers remain, so the connection
                                // point stays open. For example, with three handlers, removing one
                                // leaves two and breaks here, while removing the sole handler
                                // (count 1) falls through to the teardown.
                                if (count > 1)
                                {
                                    break;
                                }
                                // The last handler is gone, so the COM reference to the connection
                                // point is released and both fields return to null. A later add
                                // then goes through Init again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
        }
        /// <summary>
        /// The argument is cast at once, so an object that is not a connection point container
        /// fails here with InvalidCastException rather than on the first add.
        /// </summary>
        public DInetEvents_EventProvider(object connectionPointContainer)
        {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)connectionPointContainer;
        }
        /// <summary>
        /// Runs the finalization cleanup immediately, then SuppressFinalize keeps the garbage
        /// collector from running it a second time.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    /// <summary>
    /// Values for the AccessType property of IInet and InetClass, from 0 to 2. As with any C# enum,
    /// a cast int outside that range is still accepted on the .NET side.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("FB04EF96-988C-11CF-9754-00AA00C00908")]
    public enum AccessConstants
    {
        icUseDefault = 0,
        icDirect = 1,
        icNamedProxy = 2,
    }
    /// <summary>
    /// Event interface the control calls out through. InterfaceTypeAttribute value 2 is
    /// ComInterfaceType.InterfaceIsIDispatch, so calls arrive through IDispatch and are matched to
    /// StateChanged by DispId rather than by vtable slot.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("48E59292-9880-11CF-9754-00AA00C00908")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)4112)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute((short)2)]
    public interface DInetEvents
    {
        /// <summary>
        /// DispId 32 is how an incoming dispatch call is routed to this method on the sink, so
        /// changing it would stop sinks from receiving the notification.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        void StateChanged(short State);
    }
    /// <summary>
    /// Handler type for StateChanged. ComVisible(false) keeps it out of COM's view, because only
    /// the sink helper is exposed to the control.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void DInetEvents_StateChangedEventHandler(short State);
    /// <summary>
    /// Only two values, 0 and 1. OpenURL and GetChunk take their DataType argument as object rather
    /// than as this enum, so a value passed there is boxed and not checked against these members.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("37A465F0-C80F-11CF-95F1-0020AFC28C3B")]
    public enum DataTypeConstants
    {
        icString = 0,
        icByteArray = 1,
    }
    /// <summary>
    /// Error numbers: three small values, then a block from 35750 upward. The block has holes (for
    /// example 35766, 35801, 35817 and 35820 to 35875) and is not sorted, so look values up by
    /// value, for instance with Enum.IsDefined, and not by member order.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2B1CA200-E585-11CF-A493-0020AFC28C3B")]
    public enum ErrorConstants
    {
        icOutOfMemory = 7,
        icTypeMismatch = 13,
        icInvalidPropertyValue = 380,
        icInetOpenFailed = 35750,
        icUrlOpenFailed = 35751,
        icBadUrl = 35752,
        icProtMismatch = 35753,
        icConnectFailed = 35754,
        icNoRemoteHost = 35755,
        icRequestFailed = 35756,
        icNoExecute = 35757,
        icBlewChunk = 35758,
        icFtpCommandFailed = 35759,
        icUnsupportedType = 35760,
        icTimeout = 35761,
        icUnsupportedCommand = 35762,
        icInvalidOperation = 35763,
        icExecuting = 35764,
        icInvalidForFtp = 35765,
        /// <summary>
        /// 35766 has no member, so icOutOfHandles directly follows icInvalidForFtp at 35765.
        /// </summary>
        icOutOfHandles = 35767,
        icInetTimeout = 35768,
        icExtendedError = 35769,
        icIntervalError = 35770,
        icInvalidURL = 35771,
        icUnrecognizedScheme = 35772,
        icNameNotResolved = 35773,
        icProtocolNotFound = 35774,
        icInvalidOption = 35775,
        icBadOptionLength = 35776,
        icOptionNotSettable = 35777,
        icShutDown = 35778,
        icIncorrectUserName = 35779,
        icIncorrectPassword = 35780,
        icLoginFailure = 35781,
        icInetInvalidOperation = 35782,
        icOperationCancelled = 35783,
        icIncorrectHandleType = 35784,
        icIncorrectHandleState = 35785,
        icNotProxyRequest = 35786,
        icRegistryValueNotFound = 35787,
        icBadRegistryParameter = 35788,
        icNoDirectAccess = 35789,
        icNoContext = 35790,
        icNoCallback = 35791,
        icRequestPending = 35792,
        icIncorrectFormat = 35793,
        icItemNotFound = 35794,
        icCannotConnect = 35795,
        icConnectionAborted = 35796,
        icConnectionReset = 35797,
        icForceRetry = 35798,
        icInvalidProxyRequest = 35799,
        icWouldBlock = 35800,
        icHandleExists = 35802,
        icSecCertDateInvalid = 35803,
        icSecCertCnInvalid = 35804,
        icHttpToHttpsOnRedir = 35805,
        icHttpsToHttpOnRedir = 35806,
        icMixedSecurity = 35807,
        icChgPostIsNonSecure = 35808,
        icPostIsNonSecure = 35809,
        icClientAuthCertNeeded = 35810,
        icInvalidCa = 35811,
        icClientAuthNotSetup = 35812,
        icAsyncThreadFailed = 35813,
        icRedirectSchemeChange = 35814,
        icDialogPending = 35815,
        icRetryDialog = 35816,
        icHttpsHttpSubmitRedir = 35818,
        icInsertCdrom = 35819,
        /// <summary>
        /// Nothing is defined between icInsertCdrom at 35819 and this value at 35876.
        /// </summary>
        icFtpTransferInProgress = 35876,
        icFtpDropped = 35877,
        icFtpNoPassiveMode = 35878,
        icGopherProtocolError = 35896,
        icGopherNotFile = 35897,
        icGopherDataError = 35898,
        icGopherEndOfData = 35899,
        icGopherInvalidLocator = 35900,
        icGopherIncorrectLocatorType = 35901,
        icGopherNotGopherPlus = 35902,
        icGopherAttributeNotFound = 35903,
        icGopherUnknownLocator = 35904,
        icHttpHeaderNotFound = 35916,
        icHttpDownlevelServer = 35917,
        icHttpInvalidServerResponse = 35918,
        icHttpInvalidHeader = 35919,
        icHttpInvalidQueryRequest = 35920,
        icHttpHeaderAlreadyExists = 35921,
        icHttpRedirectFailed = 35922,
        icHttpCookieNeedsConfirmation = 35927,
        icHttpCookieDeclined = 35928,
        icHttpRedirectNeedsConfirmation = 35934,
        /// <summary>
        /// Listed after 35934 but valued 35923, which falls between icHttpRedirectFailed and
        /// icUnableToCacheFile; the order of listing has no effect on values.
        /// </summary>
        icSecurityChannelError = 35923,
        icUnableToCacheFile = 35924,
        icInternetDisconnected = 35929,
        icServerUnreachable = 35930,
        icProxyServerUnreachable = 35931,
        icBadAutoProxyScript = 35932,
        icUnableToDownloadScript = 35933,
        icSecInvalidCert = 35935,
        icSecCertRevoked = 35936,
        icFailedDueToSecurityCheck = 35937,
    }
    /// <summary>
    /// Dispatch interface of the control. DefaultMemberAttribute names _URL, whose DispId 0 is the
    /// standard COM default-value identifier, so late-bound code that reads the object's value gets
    /// _URL.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("48E59291-9880-11CF-9754-00AA00C00908")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)4304)]
    [System.Reflection.DefaultMemberAttribute("_URL")]
    public interface IInet
    {
        /// <summary>
        /// Returns a VARIANT as object. Both arguments are optional VARIANTs, and
        /// System.Type.Missing can be passed to leave either one unset.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object OpenURL([System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object URL, [System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object DataType);
        /// <summary>
        /// All four arguments are optional VARIANTs marshalled as object, so any of them can be
        /// System.Type.Missing, and the method returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        void Execute([System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object URL, [System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Operation, [System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object InputData, [System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object InputHdrs);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        void Cancel();
        /// <summary>
        /// Size is passed by reference in both directions, so the control can write a value back
        /// into the caller's variable. The chunk itself comes back as a VARIANT, seen here as
        /// object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetChunk([System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OutAttribute] ref int Size, [System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object DataType);
        /// <summary>
        /// The result is marshalled from a BSTR into a .NET string, and the optional header name
        /// can be System.Type.Missing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetHeader([System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object HdrName);
        /// <summary>
        /// DispId -552 is the standard about-box identifier, and TypeLibFunc 0x40 is
        /// TypeLibFuncFlags.FHidden. With PreserveSig on a void method, a failing HRESULT is
        /// neither returned nor raised as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)0x40)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        void AboutBox();
        /// <summary>
        /// Typed as ProtocolConstants, but C# lets any int be cast to the enum, so the .NET side
        /// does not stop a value outside 0 to 5 from reaching the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        InetCtlsObjects.ProtocolConstants Protocol { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(19)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(19)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        string RemoteHost { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(1)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(1)] set; }
        /// <summary>
        /// RemotePort is a short, so a port above 32767 wraps when cast: unchecked((short)40000) is
        /// -25536, while 8080 fits unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        short RemotePort { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(2)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(2)] set; }
        /// <summary>
        /// ResponseInfo, ResponseCode, hInternet and StillExecuting have getters only, so assigning
        /// any of them from C# does not compile.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        string ResponseInfo { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(4)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        int ResponseCode { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(5)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        int hInternet { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(6)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        bool StillExecuting { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(8)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        string URL { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(9)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(9)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        string Proxy { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(24)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(24)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        string Document { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(10)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(10)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        InetCtlsObjects.AccessConstants AccessType { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(14)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(14)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        string UserName { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(20)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(20)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        string Password { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(21)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(21)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        int RequestTimeout { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(26)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(26)] set; }
        /// <summary>
        /// _URL is the member named by DefaultMemberAttribute and carries DispId 0. It is a
        /// separate member from URL, which uses DispId 9.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        string _URL { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(0)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [System.Runtime.InteropServices.DispIdAttribute(0)] set; }
    }
    /// <summary>
    /// Creatable class. ComImport with this Guid makes new InetClass() create the COM object for
    /// that class id, and every member is extern, so calls go straight to that object.
    /// ComSourceInterfaces names DInetEvents, ended by two null characters, as the interface whose
    /// events are surfaced.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)0x26)]
    [System.Reflection.DefaultMemberAttribute("_URL")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("InetCtlsObjects.DInetEvents\0\0")]
    [System.Runtime.InteropServices.GuidAttribute("48E59293-9880-11CF-9754-00AA00C00908")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class InetClass : InetCtlsObjects.IInet, InetCtlsObjects.Inet, InetCtlsObjects.DInetEvents_Event
    {
        /// <summary>
        /// Members repeat IInet's DispIds, so a call through the class and a call through the
        /// interface reach the same dispatch member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object OpenURL([System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object URL, [System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object DataType);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual extern void Execute([System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object URL, [System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Operation, [System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object InputData, [System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object InputHdrs);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern void Cancel();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object GetChunk([System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OutAttribute] ref int Size, [System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object DataType);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetHeader([System.Runtime.InteropServices.InAttribute] [System.Runtime.InteropServices.OptionalAttribute] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object HdrName);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)0x40)]
        public virtual extern void AboutBox();
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern InetCtlsObjects.ProtocolConstants Protocol { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern string RemoteHost { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern short RemotePort { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern string ResponseInfo { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern int ResponseCode { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern int hInternet { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern bool StillExecuting { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern string URL { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        public virtual extern string Proxy { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern string Document { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern InetCtlsObjects.AccessConstants AccessType { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual extern string UserName { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        public virtual extern string Password { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        public virtual extern int RequestTimeout { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        public virtual extern string _URL { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Raised through DInetEvents_EventProvider, which advises a sink on the control's
        /// connection point.
        /// </summary>
        public virtual extern event InetCtlsObjects.DInetEvents_StateChangedEventHandler StateChanged;
    }
    /// <summary>
    /// The coclass interface: the control's dispatch interface together with its events.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("48E59291-9880-11CF-9754-00AA00C00908")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(InetCtlsObjects.InetClass))]
    public interface Inet : InetCtlsObjects.IInet, InetCtlsObjects.DInetEvents_Event
    {
    }
    /// <summary>
    /// The events of DInetEvents as .NET events, served by DInetEvents_EventProvider.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(InetCtlsObjects.DInetEvents), typeof(InetCtlsObjects.DInetEvents_EventProvider))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)16)]
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public interface DInetEvents_Event
    {
        /// <summary>
        /// Adding a handler through either an InetClass or an Inet reference ends up in the
        /// provider's add accessor, which opens a connection point on the first subscription.
        /// </summary>
        event InetCtlsObjects.DInetEvents_StateChangedEventHandler StateChanged;
    }
    /// <summary>
    /// Values for the Protocol property. icUnknown is 0, so default(ProtocolConstants) or an unset
    /// field of this type reads as icUnknown.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("65303421-9FB8-11CF-9756-00AA00C00908")]
    public enum ProtocolConstants
    {
        icUnknown = 0,
        icDefault = 1,
        icFTP = 2,
        icGopher = 3,
        icHTTP = 4,
        icHTTPS = 5,
    }
    /// <summary>
    /// Thirteen states from 0 to 12. StateChanged passes a short rather than this enum, so a
    /// handler casts it, as in (StateConstants)state, to compare with these members, and a value
    /// outside 0 to 12 still casts without error.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("FB04EF92-988C-11CF-9754-00AA00C00908")]
    public enum StateConstants
    {
        icNone = 0,
        icResolvingHost = 1,
        icHostResolved = 2,
        icConnecting = 3,
        icConnected = 4,
        icRequesting = 5,
        icRequestSent = 6,
        icReceivingResponse = 7,
        icResponseReceived = 8,
        icDisconnecting = 9,
        icDisconnected = 10,
        icError = 11,
        icResponseCompleted = 12,
    }
}
