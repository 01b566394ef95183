/*
 * Wraps a creatable COM coclass holding an ordered collection of FvEllipse objects, with each
 * member an extern call forwarded to the native object. Elements are added, cleared, fetched by
 * position and enumerated. The public members serve the class and any interface not implemented
 * explicitly, while the explicit IFvEllipseGroup members serve calls made through that interface.
 * Count is read only after casting to one of the group interfaces.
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
    /// The Guid is the CLSID used when the class is constructed with new. DefaultMember points
    /// late-bound indexing at Item2, and ClassInterfaceType.None means no class interface is
    /// generated.
    /// </summary>
    [ComImport, Guid("B186A717-F332-47AD-99A6-D0C6F981BE1B"), TypeLibType(TypeLibTypeFlags.FCanCreate), DefaultMember("Item2"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("FVDATASLib._IFvEllipseGroupEvents\0\0")]
    public class FvEllipseGroupClass : IFvEllipseGroup2, FvEllipseGroup, _IFvEllipseGroupEvents_Event, IFvEllipseGroup
    {
        /// <summary>
        /// Both the index and the result travel as VARIANT, so the caller passes any boxed value
        /// and casts the returned object.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// The -1 default is baked into callers that leave Index out and is passed through as is.
        /// Its meaning lies with the native object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] FvEllipse pEllipse, [In] int Index = -1);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear([In] int Index = -1);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetDataIF([In] int lDataIF);
        /// <summary>
        /// The FvEllipse argument is an existing object passed in by interface pointer, and the
        /// method returns nothing to managed code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        public virtual extern void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvEllipse pIFvEllipse);
        /// <summary>
        /// DispId -4 is the COM new-enum id. The custom marshaller adapts the native enumerator to
        /// IEnumerator for foreach, and FRestricted hides the member from scripting.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 makes this the default member for dispatch callers. It takes an int and returns
        /// a typed FvEllipse rather than a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FvEllipse Item2([In] int Index);
        /// <summary>
        /// These explicit members duplicate the public ones and are bound only when the object is
        /// called as IFvEllipseGroup.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        extern object IFvEllipseGroup.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvEllipseGroup.Add([In, MarshalAs(UnmanagedType.Interface)] FvEllipse pEllipse, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvEllipseGroup.Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvEllipseGroup.SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvEllipseGroup._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvEllipse pIFvEllipse);
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator IFvEllipseGroup.GetEnumerator();
        /// <summary>
        /// Count is exposed only through IFvEllipseGroup and IFvEllipseGroup2.
        /// </summary>
        extern int IFvEllipseGroup.Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// A second getter is needed because each explicit implementation serves only its own
        /// interface.
        /// </summary>
        extern int IFvEllipseGroup2.Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
    }
}
