/*
 * Bridges a COM connection point to .NET Progress handlers. The constructor keeps the object as a
 * connection point container, and the first add_Progress looks up the connection point. Each added
 * handler gets its own sink helper, registered with Advise. remove_Progress unadvises the first
 * helper holding an equal delegate and releases the connection point once none remain, so the next
 * add looks it up again. Both methods lock on this instance to guard the shared list and
 * connection point.
 */
namespace WelraNex
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;
    using System.Collections;

    internal sealed partial class __NSFile_EventProvider : __NSFile_Event, IDisposable
    {
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer
            m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint
            m_ConnectionPoint;

        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmp = null;
            // Interface identifier of the event sink whose connection point is requested.
            Guid iid_sink = new Guid(new byte[] { 0x54, 0xf8, 0x8c,
				0x87, 0xd4, 0x69, 0xbc, 0x45, 0xae, 0xe6, 0xba, 0x2e,
				0xc6, 0x25, 0x68, 0x7d });
            this.m_ConnectionPointContainer.FindConnectionPoint(
                    ref iid_sink, out tmp);
            this.m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint
                    )tmp;
            // A fresh list is created here because remove_Progress sets it to null when the last
            // handler leaves.
            this.m_aEventSinkHelpers = new ArrayList();

        }


        public void add_Progress(__NSFile_ProgressEventHandler
            value)
        {
            __NSFile_SinkHelper eventSinkHelper;
            int tmp;
            bool lockTaken = false;

            try
            {
                // Monitor.Enter sets lockTaken only once the lock is held, so the finally block
                // releases only a lock it owns.
                Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                    Init();
                eventSinkHelper = new __NSFile_SinkHelper();
                this.m_ConnectionPoint.Advise(eventSinkHelper, out tmp);
                // The cookie returned by Advise is stored so remove_Progress can Unadvise this
                // exact sink.
                eventSinkHelper.m_dwCookie = tmp;
                eventSinkHelper.m_ProgressDelegate = value;
                this.m_aEventSinkHelpers.Add(eventSinkHelper);
            }
            finally
            {
                if (lockTaken)
                    Monitor.Exit(this);
            }
        }

        public void remove_Progress(__NSFile_ProgressEventHandler
            value)
        {
            int count;
            int i;
            __NSFile_SinkHelper eventSinkHelper;
            bool lockTaken = false;

            try
            {
                Monitor.Enter(this, ref lockTaken);
                // Null means no handler was added yet or the last one was removed, and removing
                // then does nothing.
                if (this.m_aEventSinkHelpers != null)
                {
                    count = this.m_aEventSinkHelpers.Count;
                    for (i = 0; i < count; i++)
                    {
                        eventSinkHelper = (__NSFile_SinkHelper
                            )this.m_aEventSinkHelpers[i];
                        if ((eventSinkHelper.m_ProgressDelegate != null)
                            && eventSinkHelper.m_ProgressDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(
                                eventSinkHelper.m_dwCookie);
                            // count was read before RemoveAt, so 1 means the list is now empty.
                            if (count == 1)
                            {
                                Marshal.ReleaseComObject(
                                    this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Only the first matching helper is removed, so a delegate added twice
                            // needs two removals.
                            break;
                        }
                    }
                }
            }
            finally
            {
                if (lockTaken)
                    Monitor.Exit(this);
            }
        }

        public __NSFile_EventProvider(object connectionPointContainer
            )
        {
            this.m_ConnectionPointContainer =
                (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)connectionPointContainer;
        }

        public void Dispose()
        {
            this.Finalize();
            // GC.SuppressFinalize keeps the finalizer from running again after the explicit call
            // above.
            GC.SuppressFinalize(this);
        }
    }
}
