/*
 * Wraps a creatable COM coclass that holds an ordered collection of FvEdgeResult objects. Every
 * member is extern, so the runtime forwards each call to the native object. Callers add, clear,
 * index and enumerate elements. The public members and the explicit IFvEdgeResultGroup members
 * reach the same native methods through different interfaces. Count exists only on the interfaces,
 * so code holding the class type must cast to read it.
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
    /// With ComImport and this Guid, new FvEdgeResultGroupClass() creates the native object by
    /// CLSID. ClassInterfaceType.None leaves callers to use the listed interfaces, and
    /// DefaultMember lets late-bound callers index through Item2.
    /// </summary>
    [ComImport]
    [DefaultMember("Item2"), ComSourceInterfaces("FVDATASLib._IFvEdgeResultGroupEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("73FBDF66-4570-4666-ABCA-674C695B5B38"), ClassInterface(ClassInterfaceType.None)]
    public class FvEdgeResultGroupClass : IFvEdgeResultGroup2, FvEdgeResultGroup, _IFvEdgeResultGroupEvents_Event, IFvEdgeResultGroup
    {
        /// <summary>
        /// Index and result are both VARIANTs. A boxed int such as 0 is converted by the
        /// marshaller, and the returned object must be cast by the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// A call that omits Index has -1 compiled in at the call site, and the native object
        /// receives it unchanged. What -1 selects is decided there.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] FvEdgeResult pEdgeResult, [In] int Index = -1);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear([In] int Index = -1);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetDataIF([In] int lDataIF);
        /// <summary>
        /// Takes a position plus an existing FvEdgeResult passed in as an interface pointer.
        /// Nothing comes back to managed code, so any effect stays in the native objects.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        public virtual extern void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvEdgeResult pIFvEdgeResult);
        /// <summary>
        /// DispId -4 marks the COM new-enum member. The custom marshaller turns the native
        /// IEnumVARIANT into an IEnumerator so foreach works, and FRestricted hides the member from
        /// scripting callers.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 makes this the dispatch default member. Unlike Item, it takes a plain int and
        /// returns a typed FvEdgeResult.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FvEdgeResult Item2([In] int Index);
        /// <summary>
        /// From here down, the explicit members mirror the public ones and are used only when the
        /// object is called through IFvEdgeResultGroup.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator IFvEdgeResultGroup.GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        extern object IFvEdgeResultGroup.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvEdgeResultGroup.Add([In, MarshalAs(UnmanagedType.Interface)] FvEdgeResult pEdgeResult, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvEdgeResultGroup.Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvEdgeResultGroup.SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvEdgeResultGroup._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvEdgeResult pIFvEdgeResult);
        /// <summary>
        /// Count is reachable only through IFvEdgeResultGroup and IFvEdgeResultGroup2, not on the
        /// class.
        /// </summary>
        extern int IFvEdgeResultGroup.Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// This getter is separate because an explicit implementation serves a single interface.
        /// </summary>
        extern int IFvEdgeResultGroup2.Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
    }
}
