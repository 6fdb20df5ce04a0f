/*
 * Connection-point plumbing for the factory's events. The provider casts its source to
 * IConnectionPointContainer, and Init looks up the connection point by the event interface's GUID
 * and starts an empty sink list. Finalize unadvises each listed sink by its cookie, and Dispose
 * runs Finalize and then suppresses the finalizer.
 */
namespace ObneMex
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// The control's event interface; no caller handles an event, so it declares no members.
    /// </summary>
    [ComImport, Guid("87D28510-6B43-101C-92CE-10005AF5DF4D"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _CSAPTableFactoryEvents
    {
    }

    /// <summary>
    /// ComEventInterface binds this interface to the provider class, which the runtime creates to
    /// handle event hookups on the COM object.
    /// </summary>
    [ComVisible(false), ComEventInterface(typeof(_CSAPTableFactoryEvents), typeof(_CSAPTableFactoryEvents_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _CSAPTableFactoryEvents_Event
    {
    }

    [TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    public sealed class _CSAPTableFactoryEvents_SinkHelper : _CSAPTableFactoryEvents
    {
        /// <summary>
        /// The cookie that Finalize passes to IConnectionPoint.Unadvise for this sink.
        /// </summary>
        public int m_dwCookie;

        internal _CSAPTableFactoryEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }

    internal sealed class _CSAPTableFactoryEvents_EventProvider : _CSAPTableFactoryEvents_Event, IDisposable
    {
        private IConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            IConnectionPoint point;
            Guid guid = typeof(_CSAPTableFactoryEvents).GUID;
            // The GUID is copied into a local because FindConnectionPoint takes it by ref.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out point);
            this.m_ConnectionPoint = point;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public _CSAPTableFactoryEvents_EventProvider(object objSource)
        {
            // The cast throws InvalidCastException if the source does not implement
            // IConnectionPointContainer.
            this.m_ConnectionPointContainer = (IConnectionPointContainer) objSource;
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Unadvises every sink from the connection point; nothing is held before Init has run.
        /// </summary>
        public void Finalize()
        {
            if (this.m_ConnectionPoint == null)
            {
                return;
            }
            // Init creates the sink list in the same call that sets the connection point, so the
            // list is non-null whenever this loop runs.
            foreach (_CSAPTableFactoryEvents_SinkHelper sink in this.m_aEventSinkHelpers)
            {
                this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            }
        }
    }
}
