/*
 * Declares an edge result collection held by a COM object, reached through a dual interface.
 * Callers insert and remove entries by optional position, read them back by VARIANT index, query
 * the size and enumerate them, and pass in an int through SetDataIF. Vtable slots follow source
 * order, so members must not be reordered.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM interface for an edge result group. Member order fixes the vtable slots and must match
    /// the native type library.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("702FDDB2-503B-4004-B137-3B8274D191BF")]
    public interface IFvEdgeResultGroup : IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] FvEdgeResult pEdgeResult, [In] int Index = -1);
        [DispId(3)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        void Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        void SetDataIF([In] int lDataIF);
        /// <summary>
        /// Nothing is returned here. The data for Index can reach the caller only through the
        /// FvEdgeResult passed in, so the caller supplies that object rather than receiving a new
        /// one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvEdgeResult pIFvEdgeResult);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
