/*
 * Receives the control's DInetEvents callbacks and relays each one to the AxInet that created this
 * sink.
 */
namespace AxInetCtlsObjects
{
    using System.Windows.Forms;
    using System.Runtime.CompilerServices;
    using InetCtlsObjects;
    
    
  public class AxInetEventMulticaster : InetCtlsObjects.DInetEvents
  {
    private AxInet parent;
    public AxInetEventMulticaster(AxInet parent)
    {
      this.parent = parent;
    }
    /// <summary>
    /// Wraps state in an event object and raises it with parent as sender.
    /// </summary>
    public virtual void StateChanged(short state)
    {
      DInetEvents_StateChangedEvent e = new DInetEvents_StateChangedEvent(state);
      parent.RaiseOnStateChanged(parent, e);
    }
  }
}
