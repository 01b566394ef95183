/*
 * Wraps the creatable FvLine COM coclass, and the runtime forwards each call to the native object.
 */
namespace FVDATASLib
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    [ComImport, ComSourceInterfaces("FVDATASLib._IFvLineEvents\0\0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("907C5209-8645-492F-9064-B61183562D72")]
    public class FvLineClass : IFvLine, FvLine, _IFvLineEvents_Event
    {
        /// <summary>
        /// Delivers an int through out, and late-bound callers reach it by DispId 100.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
        public virtual extern void GetDataIF(out int lpIF);
    }
}
