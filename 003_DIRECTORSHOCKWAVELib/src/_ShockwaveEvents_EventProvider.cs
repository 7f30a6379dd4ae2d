namespace DIRECTORSHOCKWAVELib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Threading;

    internal sealed partial class _ShockwaveEvents_EventProvider
    {
        /// <summary>
        /// The cleanup that Dispose calls: every sink still advised is detached with its cookie,
        /// the connection point is released and both fields are cleared, so a later add starts
        /// again with Init. A plain method, because C# lets no code call a destructor; cleanup
        /// therefore runs on Dispose only. A failing Unadvise or release (a control already gone,
        /// or a connection point that is no COM object) ends the cleanup without an exception.
        /// </summary>
#pragma warning disable 0465
        public void Finalize()
#pragma warning restore 0465
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    IConnectionPoint point = this.m_ConnectionPoint;
                    foreach (_ShockwaveEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        point.Unadvise(helper.m_dwCookie);
                    }
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                    Marshal.ReleaseComObject(point);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
