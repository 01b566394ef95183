/*
 * Wraps a creatable COM coclass holding an ordered collection of FvHoughResult objects. Every
 * member is declared extern and forwarded by the runtime to the native object. Callers add, clear,
 * read by position and enumerate elements. The public members and the explicit IFvHoughResultGroup
 * members route to the same native methods by different interfaces, and Count is reachable only
 * through an interface cast.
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
    /// ComImport with this Guid makes new FvHoughResultGroupClass() create the native object by
    /// CLSID. With ClassInterfaceType.None callers work through the listed interfaces, and
    /// DefaultMember sends late-bound indexing to Item2.
    /// </summary>
    [ComImport, Guid("3F254EEE-6CFF-4CFE-A36F-07B94D8E585C"), DefaultMember("Item2"), TypeLibType(TypeLibTypeFlags.FCanCreate), ComSourceInterfaces("FVDATASLib._IFvHoughResultGroupEvents\0\0"), ClassInterface(ClassInterfaceType.None)]
    public class FvHoughResultGroupClass : IFvHoughResultGroup2, FvHoughResultGroup, _IFvHoughResultGroupEvents_Event, IFvHoughResultGroup
    {
        /// <summary>
        /// VARIANT in and VARIANT out. A boxed index such as the int 3 is converted by the
        /// marshaller, and the caller casts the returned object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Omitting Index compiles -1 into the call site, and that value goes to the native object
        /// untouched. What it selects is decided there.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] FvHoughResult pHoughResult, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        public virtual extern void Clear([In] int Index = -1);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetDataIF([In] int lDataIF);
        /// <summary>
        /// Receives a position and an existing FvHoughResult by interface pointer and returns
        /// nothing, so any result stays inside the native objects.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        public virtual extern void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvHoughResult pIFvHoughResult);
        /// <summary>
        /// DispId -4 identifies the COM new-enum member. The custom marshaller wraps the native
        /// IEnumVARIANT as an IEnumerator for foreach, and FRestricted hides it from scripting
        /// callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 marks the dispatch default member. It takes an int and returns a typed
        /// FvHoughResult instead of a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FvHoughResult Item2([In] int Index);
        /// <summary>
        /// The explicit members below repeat the public signatures and are bound only for calls
        /// made through IFvHoughResultGroup.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        extern object IFvHoughResultGroup.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvHoughResultGroup.Add([In, MarshalAs(UnmanagedType.Interface)] FvHoughResult pHoughResult, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvHoughResultGroup.Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvHoughResultGroup.SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IFvHoughResultGroup._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvHoughResult pIFvHoughResult);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator IFvHoughResultGroup.GetEnumerator();
        /// <summary>
        /// Count is available only through IFvHoughResultGroup and IFvHoughResultGroup2.
        /// </summary>
        extern int IFvHoughResultGroup.Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// This getter is separate from the one above because an explicit implementation answers
        /// for one interface only.
        /// </summary>
        extern int IFvHoughResultGroup2.Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
    }
}
