/*
 * Declares a dual COM interface, identified by its Guid, whose single method hands back one
 * integer through lpIF.
 */
namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("4270B163-A22E-46F6-880E-32646F5B9332"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvCount
    {
        /// <summary>
        /// Dispatch ID 2 differs from the 100 used by the circle and ellipse interfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        void GetDataIF(out int lpIF);
    }
}
