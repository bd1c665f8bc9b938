/*
 * Tests for the AxInet wrapper and the internal event provider behind its events. With no ActiveX
 * control created, wrapper members throw InvalidActiveXStateException naming themselves, and the
 * event multicaster raises StateChanged with the wrapper as sender. The provider tests hand it a
 * counting connection point and check that each handler gets its own advised sink, and that
 * removing a handler unadvises only that one.
 */
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using AxInetCtlsObjects;
using InetCtlsObjects;
using Xunit;

public class AxInetTests
{
    // The README's example: AxInet on a form, OpenURL of a page, a StateChanged handler. Mono's
    // AxHost creates no ActiveX control, so the call reaches the wrapper's own guard.
    [Fact]
    public void TheReadmeExampleReachesTheGuardWithNoControl()
    {
        var form = new Form();
        var inet = new AxInet();
        form.Controls.Add(inet);
        inet.StateChanged += (sender, e) => { };
        // The handler and form hosting don't create the control, so the first real call is what
        // throws.
        var error = Assert.Throws<AxHost.InvalidActiveXStateException>(() => inet.OpenURL("http://updates.example/", 0));
        Assert.Contains("OpenURL", error.ToString());
    }

    [Fact]
    public void AMemberUsedBeforeTheControlExistsIsNamed()
    {
        var inet = new AxInet();
        Assert.Contains("RemoteHost", Assert.Throws<AxHost.InvalidActiveXStateException>(() => inet.RemoteHost = "host").ToString());
        Assert.Contains("ResponseCode", Assert.Throws<AxHost.InvalidActiveXStateException>(() => inet.ResponseCode).ToString());
        // GetChunk takes its size by ref, so a local is needed. The guard throws before the value
        // is used.
        int size = 10;
        Assert.Contains("GetChunk", Assert.Throws<AxHost.InvalidActiveXStateException>(() => inet.GetChunk(ref size)).ToString());
        Assert.Contains("Execute", Assert.Throws<AxHost.InvalidActiveXStateException>(() => inet.Execute()).ToString());
        Assert.Contains("GetHeader", Assert.Throws<AxHost.InvalidActiveXStateException>(() => inet.GetHeader("Date")).ToString());
        Assert.Contains("Cancel", Assert.Throws<AxHost.InvalidActiveXStateException>(() => inet.Cancel()).ToString());
    }

    [Fact]
    public void AStateChangeIsRaisedWithTheWrapperAsSender()
    {
        var inet = new AxInet();
        var seen = new List<Tuple<object, short>>();
        AxInetCtlsObjects.DInetEvents_StateChangedEventHandler handler = (sender, e) => seen.Add(Tuple.Create(sender, e.state));
        inet.StateChanged += handler;
        // Calling the sink interface directly is how the control would deliver an event to the
        // wrapper.
        DInetEvents sink = new AxInetEventMulticaster(inet);
        sink.StateChanged((short)StateConstants.icResponseCompleted);
        Assert.Single(seen);
        Assert.Same(inet, seen[0].Item1);
        // The assertion shows that icResponseCompleted converts to 12.
        Assert.Equal((short)12, seen[0].Item2);
        inet.StateChanged -= handler;
        // The handler has been removed, so this second event must add nothing.
        sink.StateChanged((short)StateConstants.icConnected);
        Assert.Single(seen);
    }
}

public class EventProviderTests
{
    // A connection point of the test's own, which counts the sinks advised on it.
    class ConnectionPoint : UCOMIConnectionPoint, UCOMIConnectionPointContainer
    {
        /// <summary>
        /// Maps each cookie handed out by Advise to its sink, so the tests can count sinks and
        /// invoke them.
        /// </summary>
        public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
        public Guid Found;
        /// <summary>
        /// Advise pre-increments, so the first cookie is 101.
        /// </summary>
        int next = 100;
        /// <summary>
        /// Records the interface ID that was asked for and returns this same object, so one
        /// instance serves as both container and point.
        /// </summary>
        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP) { Found = riid; ppCP = this; }
        public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = ++next; Sinks.Add(pdwCookie, pUnkSink); }
        /// <summary>
        /// Asserts that the cookie is still registered, so an unknown or repeated Unadvise fails
        /// the test.
        /// </summary>
        public void Unadvise(int dwCookie) { Assert.True(Sinks.Remove(dwCookie)); }
        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
        public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
        public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
        public void EnumConnections(out UCOMIEnumConnections ppEnum) { throw new NotSupportedException(); }
    }

    /// <summary>
    /// The provider type is internal, so it is built through reflection with non-public binding,
    /// and the fake is passed as its one constructor argument.
    /// </summary>
    static DInetEvents_Event Provider(ConnectionPoint point) =>
        (DInetEvents_Event)Activator.CreateInstance(typeof(DInetEvents_Event).Assembly.GetType("InetCtlsObjects.DInetEvents_EventProvider"),
            BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { point }, null);

    [Fact]
    public void EachHandlerHasItsOwnSinkAndRemovingOneUnadvisesOnlyIt()
    {
        var point = new ConnectionPoint();
        var provider = Provider(point);
        var states = new List<short>();
        InetCtlsObjects.DInetEvents_StateChangedEventHandler first = s => states.Add(s), second = s => states.Add((short)-s);
        provider.StateChanged += first;
        provider.StateChanged += second;
        Assert.Equal(typeof(DInetEvents).GUID, point.Found);
        Assert.Equal(2, point.Sinks.Count);
        foreach (DInetEvents sink in point.Sinks.Values) sink.StateChanged(3);
        Assert.Equal(new short[] { 3, -3 }, states);

        // A new lambda equals neither registered delegate, so no sink should be unadvised.
        provider.StateChanged -= s => { };
        Assert.Equal(2, point.Sinks.Count);
        provider.StateChanged -= first;
        Assert.Single(point.Sinks);
        // Only the second handler's sink is left, so 4 is recorded as -4.
        foreach (DInetEvents sink in point.Sinks.Values) sink.StateChanged(4);
        Assert.Equal(new short[] { 3, -3, -4 }, states);
    }
}
