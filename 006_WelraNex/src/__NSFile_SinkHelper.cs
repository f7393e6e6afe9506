/*
 * Receives Progress callbacks from the COM event source and hands each one to the stored delegate,
 * passing the percentage by reference.
 */
namespace WelraNex
{
    using System.Runtime.InteropServices;
    
    
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
    public sealed class __NSFile_SinkHelper : __NSFile
    {
        public __NSFile_ProgressEventHandler m_ProgressDelegate;
        
        public int m_dwCookie;
        
        public void Progress(ref int Percentage)
        {
            // With no delegate attached, the callback is silently dropped.
            if ((this.m_ProgressDelegate != null))
            {
                this.m_ProgressDelegate(ref Percentage);
            }
        }
        
        internal __NSFile_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ProgressDelegate = null;
        }
    }
}
