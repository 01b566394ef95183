namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Edge result group has no SetDataIF, so it cannot be linked to a native data handle here, and
    /// it implements IEnumerable directly.
    /// </summary>
    [ComImport, DefaultMember("Item2"), Guid("0B93B276-0EDE-4CF9-8AB0-51313019A47B"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class FvPairEdgeResultGroupClass : IFvPairEdgeResultGroup, FvPairEdgeResultGroup, IEnumerable
    {
        /// <summary>
        /// DispId 0 is the default member, so late-bound indexing reaches Item2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FvPairEdgeResult Item2([In] int Index);
        /// <summary>
        /// Index defaults to -1 when omitted, as in the other groups.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] FvPairEdgeResult pFvPairEdge, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        public virtual extern void Clear([In] int Index = -1);
        /// <summary>
        /// NewEnum slot; the custom marshaler adapts IEnumVARIANT to IEnumerator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }
}
