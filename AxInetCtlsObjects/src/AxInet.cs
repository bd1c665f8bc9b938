/*
 * Hosts a COM control inside a Windows Forms AxHost so a form can use it through typed .NET
 * members. Once AxHost has created the control, AttachInterfaces casts it to IInet and stores it
 * in ocx. Every property and method then forwards to ocx, and each throws
 * InvalidActiveXStateException while ocx is still null. CreateSink connects an
 * AxInetEventMulticaster to the control's DInetEvents connection point, so state-change callbacks
 * come back through RaiseOnStateChanged to StateChanged subscribers. The overloads of GetHeader,
 * GetChunk, Execute and OpenURL that take fewer arguments call through reflection, passing
 * Missing.Value for the optional arguments they leave out.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Windows.Forms;
using System.Reflection;
using System.Runtime.CompilerServices;
namespace AxInetCtlsObjects
{
  /// <summary>
  /// Names _URL as the default property for designers; the CLSID here is the same one the
  /// constructor hands to AxHost.
  /// </summary>
  [System.ComponentModel.DefaultPropertyAttribute("_URL")]
  [System.Windows.Forms.AxHost.ClsidAttribute("{48e59293-9880-11cf-9754-00aa00c00908}")]
  [System.ComponentModel.DesignTimeVisibleAttribute(true)]
  public class AxInet : System.Windows.Forms.AxHost
  {
    /// <summary>
    /// Null until AttachInterfaces succeeds; every wrapper checks it first, so no member can reach
    /// the control before it has been created and attached.
    /// </summary>
    private InetCtlsObjects.IInet ocx = null;
    /// <summary>
    /// Sink created in CreateSink and handed to the connection point; it turns control callbacks
    /// into calls on this instance.
    /// </summary>
    private AxInetEventMulticaster eventMulticaster = null;
    /// <summary>
    /// Live connection to the control's DInetEvents connection point, which DetachSink disconnects;
    /// it stays unassigned if CreateSink fails.
    /// </summary>
    private System.Windows.Forms.AxHost.ConnectionPointCookie cookie = null;
    /// <summary>
    /// Backing delegate for StateChanged; it is null whenever nobody is subscribed, and
    /// RaiseOnStateChanged relies on that.
    /// </summary>
    private DInetEvents_StateChangedEventHandler stateChangedHandler;
	/// <summary>
	/// The CLSID string tells AxHost which COM class to create, and AboutBox is registered as the
	/// delegate AxHost calls when the control's about box is requested.
	/// </summary>
	public AxInet() : base("48e59293-9880-11cf-9754-00aa00c00908")
	{
		SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(AboutBox));
	}
	
	
    /// <summary>
    /// Each property below forwards its get and set to the member of ocx with the same name; Hidden
    /// keeps the designer from writing its value into generated code.
    /// </summary>
    [DispId(19)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual InetCtlsObjects.ProtocolConstants Protocol {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Protocol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.Protocol;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Protocol", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx.Protocol = value;
      }
    }
    
    [DispId(1)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string RemoteHost {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoteHost", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.RemoteHost;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoteHost", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx.RemoteHost = value;
      }
    }
    
    [DispId(2)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual short RemotePort {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemotePort", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.RemotePort;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemotePort", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx.RemotePort = value;
      }
    }
    
    [DispId(4)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string ResponseInfo {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ResponseInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.ResponseInfo;
      }
    }
    
    [DispId(5)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual int ResponseCode {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ResponseCode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.ResponseCode;
      }
    }
    
    [DispId(6)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual int hInternet {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("hInternet", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.hInternet;
      }
    }
    
    [DispId(8)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual bool StillExecuting {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StillExecuting", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.StillExecuting;
      }
    }
    
    [DispId(9)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string URL {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("URL", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.URL;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("URL", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx.URL = value;
      }
    }
    
    [DispId(24)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string Proxy {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Proxy", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.Proxy;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Proxy", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx.Proxy = value;
      }
    }
    
    [DispId(10)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string Document {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Document", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.Document;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Document", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx.Document = value;
      }
    }
    
    [DispId(14)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual InetCtlsObjects.AccessConstants AccessType {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AccessType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.AccessType;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AccessType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx.AccessType = value;
      }
    }
    
    [DispId(20)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string UserName {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UserName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.UserName;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UserName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx.UserName = value;
      }
    }
    
    [DispId(21)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string Password {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Password", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.Password;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Password", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx.Password = value;
      }
    }
    
    [DispId(26)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual int RequestTimeout {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RequestTimeout", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx.RequestTimeout;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RequestTimeout", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx.RequestTimeout = value;
      }
    }
    
    /// <summary>
    /// Hidden from the property grid; DispId 0 marks the COM default member, and the class's
    /// DefaultProperty attribute names this same property.
    /// </summary>
    [Browsable(false)]
    [DispId(0)]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public virtual string _URL {
      get {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("_URL", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
        }
        return this.ocx._URL;
      }
      set {
        if (ocx == null) {
          throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("_URL", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
        }
        this.ocx._URL = value;
      }
    }
    
    /// <summary>
    /// Synchronized locks the instance during add and remove, so two threads subscribing at once
    /// cannot both read the old delegate and lose one handler.
    /// </summary>
    public event DInetEvents_StateChangedEventHandler StateChanged {
      [MethodImpl(MethodImplOptions.Synchronized)]
      add {
        // Combine with a null field returns just value, so the first subscriber starts the
        // invocation list.
        this.stateChangedHandler = ((DInetEvents_StateChangedEventHandler)(System.Delegate.Combine(this.stateChangedHandler, value)));
      }
      [MethodImpl(MethodImplOptions.Synchronized)]
      remove {
        // Removing the last handler returns null, which RaiseOnStateChanged treats as having no
        // subscribers.
        this.stateChangedHandler = ((DInetEvents_StateChangedEventHandler)(System.Delegate.Remove(this.stateChangedHandler, value)));
      }
    }
    
    /// <summary>
    /// Also reached through AxHost's about-box delegate set in the constructor; it forwards to the
    /// control's AboutBox.
    /// </summary>
    public virtual void AboutBox() {
      if (ocx == null) {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      this.ocx.AboutBox();
    }
    
    /// <summary>
    /// Calls IInet.GetHeader through reflection with Missing.Value as its only argument, which COM
    /// interop passes as an omitted optional parameter rather than as a value.
    /// </summary>
    public virtual string GetHeader() {
      if (ocx == null) {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      object[] temp0 = new object[] { System.Reflection.Missing.Value };
      object[] temp1 = temp0;
      System.Type temp2 = typeof(InetCtlsObjects.IInet);
      System.Reflection.MethodInfo temp3 = temp2.GetMethod("GetHeader");
      string temp4 = ((string)(temp3.Invoke(this.ocx, temp1)));
      return temp4;
    }
    
    /// <summary>
    /// Passes hdrName straight through; callers who want the argument treated as omitted use the
    /// parameterless overload.
    /// </summary>
    public virtual string GetHeader(object hdrName) {
      if (ocx == null) {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
	  return this.ocx.GetHeader(hdrName);
    }
    
    /// <summary>
    /// Uses the same reflection pattern: size is boxed into slot 0 of the array and dataType is
    /// sent as Missing.Value.
    /// </summary>
    public virtual object GetChunk(ref int size) {
      if (ocx == null) {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetChunk", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      object[] temp5 = new object[] { size, System.Reflection.Missing.Value };
      object[] temp6 = temp5;
      System.Type temp7 = typeof(InetCtlsObjects.IInet);
      System.Reflection.MethodInfo temp8 = temp7.GetMethod("GetChunk");
      object temp9 = temp8.Invoke(this.ocx, temp6);
      // Reflection writes by-reference results back into the argument array, not into size, so the
      // value is copied out here. For example, if size goes in as 1024 and the control sets it to
      // 300, the caller's size becomes 300.
      size = ((int)(temp6[0]));
      return temp9;
    }
    
    /// <summary>
    /// Direct interface call, so the COM call updates size itself and no copy-back step is needed.
    /// </summary>
    public virtual object GetChunk(ref int size, object dataType) {
      if (ocx == null) {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetChunk", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
	  return this.ocx.GetChunk(ref size, dataType);
    }
    
    public virtual void Cancel() {
      if (ocx == null) {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Cancel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      this.ocx.Cancel();
    }
    
    /// <summary>
    /// All four optional arguments go in as Missing.Value, so the control receives each one as
    /// omitted.
    /// </summary>
    public virtual void Execute() {
      if (ocx == null) {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Execute", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      object[] temp0 = new object[] { System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value, System.Reflection.Missing.Value };
      object[] temp1 = temp0;
      System.Type temp2 = typeof(InetCtlsObjects.IInet);
      System.Reflection.MethodInfo temp3 = temp2.GetMethod("Execute");
      temp3.Invoke(this.ocx, temp1);
    }
    
    /// <summary>
    /// Forwards all four arguments unchanged, so an argument that should count as omitted must be
    /// passed as Missing.Value by the caller.
    /// </summary>
    public virtual void Execute(object uRL, object operation, object inputData, object inputHdrs) {
      if (ocx == null) {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Execute", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      this.ocx.Execute(uRL, operation, inputData, inputHdrs);
    }
    
    /// <summary>
    /// Both uRL and dataType are sent as omitted; the object the control returns is passed back
    /// unchanged.
    /// </summary>
    public virtual object OpenURL() {
      if (ocx == null) {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenURL", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
      object[] temp10 = new object[] { System.Reflection.Missing.Value, System.Reflection.Missing.Value };
      object[] temp11 = temp10;
      System.Type temp12 = typeof(InetCtlsObjects.IInet);
      System.Reflection.MethodInfo temp13 = temp12.GetMethod("OpenURL");
      object temp14 = temp13.Invoke(this.ocx, temp11);
      return temp14;
    }
    
    public virtual object OpenURL(object uRL, object dataType) {
      if (ocx == null) {
        throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenURL", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
      }
	  return this.ocx.OpenURL(uRL, dataType);
    }
    
    /// <summary>
    /// AxHost calls this after the control exists. Any exception is swallowed, which leaves cookie
    /// unassigned, so StateChanged is never raised but the control's properties and methods still
    /// work.
    /// </summary>
    protected override void CreateSink() {
      try {
        eventMulticaster = new AxInetEventMulticaster(this);
        cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, eventMulticaster, typeof(InetCtlsObjects.DInetEvents));
      }
      catch (Exception ) {
      }
    }
    
    /// <summary>
    /// If cookie was never assigned, the resulting exception is caught and detaching does nothing.
    /// </summary>
    protected override void DetachSink() {
      try {
        this.cookie.Disconnect();
      }
      catch (Exception ) {
      }
    }
    
    /// <summary>
    /// AxHost calls this once the control is created. If GetOcx or the cast to IInet throws, ocx
    /// stays null and every wrapper member keeps throwing InvalidActiveXStateException.
    /// </summary>
    protected override void AttachInterfaces() {
      try {
        this.ocx = ((InetCtlsObjects.IInet)(this.GetOcx()));
      }
      catch (Exception ) {
      }
    }
    
    
    /// <summary>
    /// The sink's route back in: it invokes every subscriber with the given sender and event, and
    /// does nothing when there are none.
    /// </summary>
    internal void RaiseOnStateChanged(object sender, DInetEvents_StateChangedEvent e){
		if (stateChangedHandler != null) stateChangedHandler(sender,e);}};
}
