/*
 * Declares the second version of the edge result group, which adds a typed, default-member lookup
 * returning FvEdgeResult for an int index. The inherited members are repeated in their original
 * order so that each keeps its vtable slot and DispId and the new member takes the next slot.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Extends IFvEdgeResultGroup and redeclares the base members so vtable slots stay in order.
    /// Item2 is added as the default member.
    /// </summary>
    [ComImport, Guid("6B4D4FCF-17B8-463C-A028-AF24F1E791B8"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("Item2")]
    public interface IFvEdgeResultGroup2 : IFvEdgeResultGroup
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] FvEdgeResult pEdgeResult, [In] int Index = -1);
        [DispId(3)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
        /// <summary>
        /// Index defaults to -1 when omitted, the same default that Add uses. Any interpretation of
        /// that value lies with the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        void Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        void SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvEdgeResult pIFvEdgeResult);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 marks this as the value member, so a late-bound call such as group(i) returns a
        /// typed FvEdgeResult rather than the VARIANT that Item gives. It must remain the last
        /// declaration.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvEdgeResult Item2([In] int Index);
    }
}
