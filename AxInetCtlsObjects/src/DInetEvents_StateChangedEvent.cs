/*
 * Carries the short state value of one state-change callback to handlers.
 */
namespace AxInetCtlsObjects
{
    using System.Runtime.CompilerServices;
    
    
  public class DInetEvents_StateChangedEvent
  {
    public short state;
    public DInetEvents_StateChangedEvent(short state)
    {
      this.state = state;
    }
  }
}
