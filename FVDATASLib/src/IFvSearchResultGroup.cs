/*
 * Declares a COM collection of FvSearchResult objects with the same member set, order and DispIds
 * as IFvRectangleGroup, differing only in element type. Results are added with Add, read back
 * through the VARIANT-indexed Item or enumeration, counted with Count and removed with Clear. The
 * runtime forwards every call to the COM object.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("25DC9061-F51D-4BC0-88AB-E2990592E9F1")]
    public interface IFvSearchResultGroup : IEnumerable
    {
        /// <summary>
        /// Item takes and returns VARIANTs, so a caller gets an object it must cast. This interface
        /// has no typed indexer.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] FvSearchResult pSearchResult, [In, Optional, DefaultParameterValue(-1)] int Index);
        [DispId(3)]
        int Count { [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clear([In, Optional, DefaultParameterValue(-1)] int Index);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetDataIF([In] int lDataIF);
        /// <summary>
        /// _GetData takes an index and a search result object marked In only. What it does to that
        /// object is up to the COM side.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvSearchResult pIFvSearchResult);
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie="", MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }
}
