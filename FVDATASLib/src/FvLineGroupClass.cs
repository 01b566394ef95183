/*
 * Wraps a creatable COM coclass holding an ordered collection of FvLine objects, with every member
 * forwarded by the runtime to the native object. Elements are added, cleared, fetched by position
 * and enumerated. The public members serve the class, while the explicit IFvLineGroup members
 * serve calls through that interface. Count is read only after casting to a group interface.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    /// <summary>
    /// Constructing with new creates the native object under this Guid as CLSID. DefaultMember
    /// directs late-bound indexing to Item2, and ClassInterfaceType.None means no class interface
    /// is generated.
    /// </summary>
    [ComImport, Guid("7E945677-554C-482F-A75A-D5781A7E22B1"), TypeLibType(TypeLibTypeFlags.FCanCreate), DefaultMember("Item2"), ComSourceInterfaces("FVDATASLib._IFvLineGroupEvents\0\0"), ClassInterface(ClassInterfaceType.None)]
    public class FvLineGroupClass : IFvLineGroup2, FvLineGroup, _IFvLineGroupEvents_Event, IFvLineGroup
    {
        /// <summary>
        /// The index and the result are both VARIANTs, so callers pass a boxed value and cast what
        /// comes back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// An omitted Index becomes -1 at the call site and is passed on unchanged. The native
        /// object decides what -1 means.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] FvLine pLine, [In] int Index = -1);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear([In] int Index = -1);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetDataIF([In] int lDataIF);
        /// <summary>
        /// Passes a position and an existing FvLine by interface pointer. No result comes back to
        /// managed code.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvLine pIFvLine);
        /// <summary>
        /// DispId -4 is the COM new-enum id. The custom marshaller turns the native enumerator into
        /// an IEnumerator for foreach, and FRestricted hides it from scripting.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 makes this the dispatch default member. It takes an int and returns a typed
        /// FvLine.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FvLine Item2([In] int Index);
        /// <summary>
        /// These explicit members mirror the public ones and are used only when the object is
        /// called as IFvLineGroup.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        extern object IFvLineGroup.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvLineGroup.Add([In, MarshalAs(UnmanagedType.Interface)] FvLine pLine, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvLineGroup.Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvLineGroup.SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvLineGroup._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvLine pIFvLine);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator IFvLineGroup.GetEnumerator();
        /// <summary>
        /// Count is exposed only through IFvLineGroup and IFvLineGroup2.
        /// </summary>
        extern int IFvLineGroup.Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// A separate getter, since each explicit implementation serves only its own interface.
        /// </summary>
        extern int IFvLineGroup2.Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
    }
}
