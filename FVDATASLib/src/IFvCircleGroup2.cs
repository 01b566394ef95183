/*
 * Declares the second version of the circle group, which adds a typed lookup returning FvCircle
 * instead of an object. A holder of this interface gets both lookups: Item for a VARIANT index and
 * Item2 for a plain int. The inherited slots keep their order and DispIds.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Extends IFvCircleGroup and redeclares the base members so vtable slots stay in order. Item2
    /// is added as the default member.
    /// </summary>
    [ComImport, Guid("86B088C5-D60D-40E2-8D00-BC32C30E0DB3"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("Item2")]
    public interface IFvCircleGroup2 : IFvCircleGroup
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] FvCircle pCircle, [In] int Index = -1);
        [DispId(3)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        void Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        void SetDataIF([In] int lDataIF);
        /// <summary>
        /// This method returns nothing, so whatever it produces reaches the caller only through the
        /// FvCircle passed in, not through a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvCircle pIFvCircle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 is DISPID_VALUE, so late-bound callers that index the group without naming a
        /// member land here. It stays last so that its new slot follows every inherited one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvCircle Item2([In] int Index);
    }
}
