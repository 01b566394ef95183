/*
 * Declares a blob-result collection as a chain of three interfaces. IFvBlobResultGroup gives
 * VARIANT-indexed access, insert, count, clear, a data-interface setter, a fill-in getter and an
 * enumerator. IFvBlobResultGroup2 redeclares all of these with new and adds Item2, and
 * IFvBlobResultGroup3 redeclares them again and adds Add2 and Item3, which use IFvBlobResult2.
 * Every redeclared member keeps the DispId it has in the base interface. IFvBlobResult and
 * IFvBlobResult2 declare no members, so these declarations pass items around only as references.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Blob result interfaces named by FvBlobResultGroupClass and IFvBlobResultGroup4. Their IIDs
    /// are not in this source, so they are declared without ComImport; only the members that the
    /// group class implements explicitly are listed.
    /// </summary>
    public interface IFvBlobResult
    {
    }

    /// <summary>
    /// Because IFvBlobResult2 derives from IFvBlobResult, an IFvBlobResult2 can also be given to
    /// Add, which takes the base type.
    /// </summary>
    public interface IFvBlobResult2 : IFvBlobResult
    {
    }

    /// <summary>
    /// GetEnumerator below hides IEnumerable.GetEnumerator, so foreach over a variable of this type
    /// binds to the COM enumerator declared here.
    /// </summary>
    public interface IFvBlobResultGroup : IEnumerable
    {
        /// <summary>
        /// Index travels as a VARIANT, so this declaration does not fix its type, and the result
        /// comes back as object and has to be cast by the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// The default of -1 is compiled into each caller's call site, so changing it here has no
        /// effect on callers that were already built.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pBlobResult, [In] int Index = -1);
        /// <summary>
        /// Read-only: there is no setter, and both the property and its getter carry DispId 3.
        /// </summary>
        [DispId(3)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
        /// <summary>
        /// As with Add, the -1 default is fixed at each call site when the caller is compiled.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        void Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        void SetDataIF([In] int lDataIF);
        /// <summary>
        /// Returns void, so data can reach the caller only through the object it passes in, which
        /// the caller must create first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pIFvBlobResult);
        /// <summary>
        /// DispId -4 marks the enumerator; the custom marshaler turns the native IEnumVARIANT into
        /// an IEnumerator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }

    /// <summary>
    /// A hiding member is a separate interface member. One public method with a matching signature
    /// satisfies both the base and the derived declaration, but explicit implementations need one
    /// for each interface.
    /// </summary>
    public interface IFvBlobResultGroup2 : IFvBlobResultGroup
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        new object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        new void Add([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pBlobResult, [In] int Index = -1);
        [DispId(3)]
        new int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        new void Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        new void SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        new void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pIFvBlobResult);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Takes an int index and returns a typed IFvBlobResult, so no cast is needed. Its DispId
        /// is 8 because 7 belongs to Add2 in IFvBlobResultGroup3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IFvBlobResult Item2([In] int Index);
    }

    public interface IFvBlobResultGroup3 : IFvBlobResultGroup2
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        new object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        new void Add([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pBlobResult, [In] int Index = -1);
        [DispId(3)]
        new int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        new void Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        new void SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        new void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pIFvBlobResult);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new IFvBlobResult Item2([In] int Index);
        /// <summary>
        /// DispId 7 fills the gap left between _GetData and Item2, so this is the only member that
        /// adds a new DispId below 8.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
        void Add2([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult2 pBlobResult, [In] int Index = -1);
        /// <summary>
        /// This is the IFvBlobResult2 counterpart of Item2: it takes an int index and returns the
        /// derived type, with DispId 9.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IFvBlobResult2 Item3([In] int Index);
    }
}
