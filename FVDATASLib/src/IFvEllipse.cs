/*
 * Declares a dual COM interface, identified by its Guid, exposing one method that returns an
 * integer.
 */
namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("9504A34D-7545-11D5-8E38-00024404787B")]
    public interface IFvEllipse
    {
        /// <summary>
        /// The COM object writes the out value, so the caller passes nothing in through lpIF.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(100)]
        void GetDataIF(out int lpIF);
    }
}
