namespace InetCtlsObjects
{
    internal sealed partial class DInetEvents_EventProvider
    {
        /// <summary>
        /// Called by Dispose: unadvises every sink still registered and releases the connection
        /// point, so that nothing stays subscribed to the control.
        /// </summary>
        public void Finalize()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    return;
                }
                foreach (InetCtlsObjects.DInetEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                {
                    this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                }
                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
            }
        }
    }
}
