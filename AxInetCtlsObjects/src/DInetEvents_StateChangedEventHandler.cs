/*
 * The handler signature for subscribing to AxInet.StateChanged.
 */
namespace AxInetCtlsObjects
{
    public delegate void DInetEvents_StateChangedEventHandler(object sender, DInetEvents_StateChangedEvent e);
}
