using System.Runtime.InteropServices;

namespace WelraNex
{
    /// <summary>
    /// The coclass interface: "new NSFile()" makes an NSFileClass. Same IID as _NSFile, plus the
    /// engine's events.
    /// </summary>
    [ComImport]
    [Guid("6E2FB752-45AC-4B16-BAAB-DE57CD8E1140")]
    [CoClass(typeof(NSFileClass))]
    public interface NSFile : _NSFile, __NSFile_Event
    {
    }

    /// <summary>
    /// The managed event interface over the source interface __NSFile; __NSFile_EventProvider
    /// connects its handlers to the component's connection point.
    /// </summary>
    [ComEventInterface(typeof(__NSFile), typeof(__NSFile_EventProvider))]
    [ComVisible(false)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __NSFile_Event
    {
        event __NSFile_ProgressEventHandler Progress;
    }

    internal sealed partial class __NSFile_EventProvider
    {
        event __NSFile_ProgressEventHandler __NSFile_Event.Progress
        {
            add { add_Progress(value); }
            remove { remove_Progress(value); }
        }

        /// <summary>
        /// Disconnects every handler still advised and releases the connection point; Dispose
        /// calls it.
        /// </summary>
        private void Finalize()
        {
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint != null)
                {
                    foreach (__NSFile_SinkHelper eventSinkHelper in this.m_aEventSinkHelpers)
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                if (lockTaken)
                    System.Threading.Monitor.Exit(this);
            }
        }
    }
}
