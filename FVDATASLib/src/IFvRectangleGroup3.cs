/*
 * Adds a third rectangle collection version that works with FvRectangle objects directly. Add2
 * inserts one, and Item3 returns one by int index. The earlier Item, Item2 and Add stay available
 * for VARIANT and IFvRectangle callers. Calls made through the default member now reach Item3. The
 * member order below sets the vtable, so new members may only go at the end.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Third version; DefaultMember moves the late-bound indexer to Item3. Each base member, Count
    /// included, is redeclared so that the later ones keep their vtable slots.
    /// </summary>
    [ComImport, Guid("F7C1F4FC-D4CF-4E55-BD2F-06B570BD3D11"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("Item3")]
    public interface IFvRectangleGroup3 : IFvRectangleGroup2, IEnumerable
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        new object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void Add([In, MarshalAs(UnmanagedType.Interface)] IFvRectangle pRectangle, [In, Optional, DefaultParameterValue(-1)] int Index);
        /// <summary>
        /// Count is read-only and has only a getter slot.
        /// </summary>
        [DispId(3)]
        new int Count { [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void Clear([In, Optional, DefaultParameterValue(-1)] int Index);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void SetDataIF([In] int lDataIF);
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] IFvRectangle pIFvRectangle);
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie="", MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Attribute order differs from the base, but Item2 keeps DispId 8 and its slot between
        /// GetEnumerator and Add2, matching IFvRectangleGroup2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        new IFvRectangle Item2([In] int Index);
        /// <summary>
        /// Add2 differs from Add only in taking an FvRectangle. Index again defaults to -1 when
        /// omitted.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add2([In, MarshalAs(UnmanagedType.Interface)] FvRectangle pRectangle, [In, Optional, DefaultParameterValue(-1)] int Index);
        /// <summary>
        /// DispId 0 is the COM default value member and matches the DefaultMember above. A
        /// late-bound group(i) in a scripting client therefore calls Item3 rather than Item.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvRectangle Item3([In] int Index);
    }
}
