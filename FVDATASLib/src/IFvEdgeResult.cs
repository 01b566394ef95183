/*
 * Declares a dual COM interface, identified by its Guid, so callers can use vtable calls or
 * IDispatch.
 */
namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("69EE07A1-A051-11D5-8E38-00024404787B"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvEdgeResult
    {
        /// <summary>
        /// InternalCall leaves the body to the runtime, which forwards the call to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        void GetDataIF(out int lpIF);
    }
}
