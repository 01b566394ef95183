/*
 * Declares the second COM dual interface over a native collection of search results. Item
 * exchanges VARIANTs, while Add, _GetData and Item2 pass the FvSearchResult coclass as an
 * interface pointer. Runtime interop forwards every call to the native object, and enumeration
 * comes back as an IEnumVARIANT wrapped into an IEnumerator.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Redeclares the base members to keep vtable order, then adds Item2 as the default member.
    /// </summary>
    [ComImport, Guid("431FE93A-A2FD-4138-A650-C5D086699076"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("Item2")]
    public interface IFvSearchResultGroup2 : IFvSearchResultGroup, IEnumerable
    {
        /// <summary>
        /// Index and result are both VARIANTs, so the caller must cast the result, whereas Item2
        /// takes an int and returns an FvSearchResult directly.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        new object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// From C#, leaving out Index makes the compiler pass -1 at the call site; what -1 selects
        /// is up to the native library.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        new void Add([In, MarshalAs(UnmanagedType.Interface)] FvSearchResult pSearchResult, [In, Optional, DefaultParameterValue(-1)] int Index);
        [DispId(3)]
        new int Count { [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        new void Clear([In, Optional, DefaultParameterValue(-1)] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        new void SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        new void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvSearchResult pIFvSearchResult);
        /// <summary>
        /// Marked restricted so it stays hidden from scripting callers; C# reaches it through
        /// foreach on the inherited IEnumerable.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie="", MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 plus DefaultMember makes this typed accessor the indexer for late-bound
        /// callers.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvSearchResult Item2([In] int Index);
    }
}
