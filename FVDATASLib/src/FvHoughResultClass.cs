/*
 * Wraps the creatable FvHoughResult COM coclass, and the runtime forwards each call to the native
 * object.
 */
namespace FVDATASLib
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    [ComImport, Guid("D2FF3242-1A64-11D6-8E38-00024404787B"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("FVDATASLib._IFvHoughResultEvents\0\0")]
    public class FvHoughResultClass : IFvHoughResult, FvHoughResult, _IFvHoughResultEvents_Event
    {
        /// <summary>
        /// Returns an int through its out parameter, and late-bound callers find it under DispId 9.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetDataIF(out int lpIF);
    }
}
