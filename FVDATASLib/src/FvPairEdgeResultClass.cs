namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM coclass wrapper for a paired edge result; it exposes no event source.
    /// </summary>
    [ComImport, Guid("CD423B7C-F028-4B55-94BD-04A7795F93A4"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class FvPairEdgeResultClass : IFvPairEdgeResult, FvPairEdgeResult
    {
        /// <summary>
        /// Unlike the point and movement wrappers, the handle is passed by ref, so the caller's
        /// value goes in as well as coming out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
        public virtual extern void GetDataIF(ref int lpIF);
    }
}
