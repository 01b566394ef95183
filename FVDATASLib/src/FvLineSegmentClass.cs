/*
 * Wraps the creatable FvLineSegment COM coclass, and the runtime forwards every call to the native
 * object.
 */
namespace FVDATASLib
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("8F119C35-9078-40B7-8A5C-4D3E09B9BC96"), TypeLibType(TypeLibTypeFlags.FCanCreate), ComSourceInterfaces("FVDATASLib._IFvLineSegmentEvents\0\0")]
    public class FvLineSegmentClass : IFvLineSegment, FvLineSegment, _IFvLineSegmentEvents_Event
    {
        /// <summary>
        /// Returns an int via its out parameter, and late-bound callers find it under DispId 100.
        /// </summary>
        [DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetDataIF(out int lpIF);
    }
}
