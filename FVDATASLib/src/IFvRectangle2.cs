/*
 * Describes the second COM dual interface for a rectangle held by the native library. It gives
 * managed code the corner coordinates, rotation centre and angle, the native data interface, and a
 * four-point form of the same shape. No member has a managed body, so runtime COM interop forwards
 * each call to the native object. Early-bound calls reach a member through vtable slots taken in
 * declaration order, and late-bound calls reach it through the DispIds.
 */
namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Extends IFvRectangle; its properties and GetDataIF are redeclared with the same DispIds so
    /// the vtable order stays as the type library defines it.
    /// </summary>
    [ComImport, Guid("D764A15B-518E-47E9-B1A7-4F83D6ED8827"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvRectangle2 : IFvRectangle
    {
        /// <summary>
        /// Each property's getter comes before its setter in declaration, which fixes the order of
        /// their slots. Both accessors share one DispId, and dispatch tells them apart by the get
        /// or put flag.
        /// </summary>
        [DispId(1)]
        new double xs { [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
        [DispId(2)]
        new double ys { [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
        [DispId(3)]
        new double xe { [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
        [DispId(4)]
        new double ye { [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
        [DispId(5)]
        new double rotation_cent_x { [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
        [DispId(6)]
        new double rotation_cent_y { [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
        [DispId(7)]
        new double angle { [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
        /// <summary>
        /// DispIds need not be contiguous: 100 here, and 200 and 201 below, leave gaps. Only the
        /// vtable order, not these numbers, decides which member an early-bound call reaches.
        /// </summary>
        [DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void GetDataIF(out int lpIF);
        /// <summary>
        /// The four points are passed in and filled by the native side, not returned.
        /// </summary>
        [DispId(200), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Get4Points([In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt1, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt2, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt3, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt4);
        /// <summary>
        /// Takes four FvPoint objects in the same order that Get4Points uses, so points read by one
        /// can be passed back to the other in that order.
        /// </summary>
        [DispId(201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Set4Points([In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt1, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt2, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt3, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt4);
    }
}
