namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Because Item2 is the default member, late-bound callers that index the object without naming
    /// a member end up in Item2. Handlers attached through _IFvPointGroupEvents_Event receive the
    /// events of the source interface named here.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("44757149-112D-48D1-A5FE-2C2D52AD4390"), DefaultMember("Item2"), ComSourceInterfaces("FVDATASLib._IFvPointGroupEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class FvPointGroupClass : IFvPointGroup2, FvPointGroup, _IFvPointGroupEvents_Event, IFvPointGroup
    {
        /// <summary>
        /// Both the index and the result are VARIANTs, so callers must cast the returned object
        /// themselves. For a plain integer index, Item2 gives the typed result directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// An omitted Index is sent to the COM server as -1. What that value means is decided there
        /// and not in managed code. Clear uses the same default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] FvPoint pPoint, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        public virtual extern void Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        public virtual extern void SetDataIF([In] int lDataIF);
        /// <summary>
        /// The caller provides the FvPoint instance. Since nothing is returned, any data from the
        /// call can reach the caller only through that object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        public virtual extern void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pIFvPoint);
        /// <summary>
        /// DispId -4 identifies the COM enumerator. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator so foreach can walk the points.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FvPoint Item2([In] int Index);
        /// <summary>
        /// Calls made through an IFvPointGroup reference arrive at these explicit implementations
        /// rather than the public members. Here Add and Clear carry no default Index, so it must
        /// always be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        extern object IFvPointGroup.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IFvPointGroup.Add([In, MarshalAs(UnmanagedType.Interface)] FvPoint pPoint, [In] int Index);
        /// <summary>
        /// Count is available only through the interfaces.
        /// </summary>
        extern int IFvPointGroup.Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// IFvPointGroup2 declares a Count of its own, so it needs a separate explicit getter,
        /// which is also extern.
        /// </summary>
        extern int IFvPointGroup2.Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IFvPointGroup.Clear([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IFvPointGroup.SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IFvPointGroup._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pIFvPoint);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator IFvPointGroup.GetEnumerator();
    }
}
