/*
 * Declares the fourth version of the blob result group as a dual COM interface. Early-bound calls
 * go through vtable slots in declaration order, and late-bound callers reach the same members by
 * DispId. Three typed add and item pairs sit side by side, each taking or returning a different
 * blob result type. Count, Clear, SetDataIF, _GetData and the enumerator are shared by all three
 * pairs. No member has a managed body, so every call goes to the COM object behind the interface.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM interface for the blob result group. Its methods are redeclared here because COM vtable
    /// order must match the native type library, and inherited members do not add slots. Item4 is
    /// the default member, at DispId 0.
    /// </summary>
    [ComImport, Guid("A5912E79-6D6B-40D5-A6AE-64645FDF4DA3"), DefaultMember("Item4"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvBlobResultGroup4 : IFvBlobResultGroup3
    {
        /// <summary>
        /// Index crosses as a VARIANT, so a caller may pass any boxed value. The result also comes
        /// back as a boxed VARIANT, unlike Item2 to Item4, which take a plain int and return a
        /// typed interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pBlobResult, [In] int Index = -1);
        [DispId(3)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        void Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        void SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pIFvBlobResult);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
        /// <summary>
        /// Item2 is declared before Add2 although its DispId is higher. Vtable slots follow source
        /// order, not DispId order, so sorting these two by number would send early-bound calls to
        /// the wrong native method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IFvBlobResult Item2([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
        void Add2([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult2 pBlobResult, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IFvBlobResult2 Item3([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
        void Add3([In, MarshalAs(UnmanagedType.Interface)] FvBlobResult pBlobResult, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvBlobResult Item4([In] int Index);
    }
}
