/*
 * Declares a dual COM interface, identified to COM by its Guid, whose one method returns an
 * integer through an out parameter.
 */
namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("BFDD2691-C5C8-455A-95F1-AB1D8AB7EF94"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvCircle
    {
        /// <summary>
        /// Late-bound callers reach this method through IDispatch by dispatch ID 100.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(100)]
        void GetDataIF(out int lpIF);
    }
}
