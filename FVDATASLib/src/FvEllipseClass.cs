/*
 * Wraps the creatable FvEllipse COM coclass, and the runtime forwards its calls to the native
 * object.
 */
namespace FVDATASLib
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    [ComImport, Guid("9504A34E-7545-11D5-8E38-00024404787B"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("FVDATASLib._IFvEllipseEvents\0\0")]
    public class FvEllipseClass : IFvEllipse, FvEllipse, _IFvEllipseEvents_Event
    {
        /// <summary>
        /// Hands back an int through out, and late-bound callers reach it by DispId 100.
        /// </summary>
        [DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetDataIF(out int lpIF);
    }
}
