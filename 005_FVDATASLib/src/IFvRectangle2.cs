namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Extends IFvRectangle; GetDataIF is redeclared with the same DispId so the vtable order stays
    /// as the type library defines it.
    /// </summary>
    [ComImport, Guid("D764A15B-518E-47E9-B1A7-4F83D6ED8827"), TypeLibType(0x1040)]
    public interface IFvRectangle2 : IFvRectangle
    {
        [DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void GetDataIF(out int lpIF);
        /// <summary>
        /// The four points are passed in and filled by the native side, not returned.
        /// </summary>
        [DispId(200), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Get4Points([In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt1, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt2, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt3, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt4);
        [DispId(201), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Set4Points([In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt1, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt2, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt3, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pPt4);
    }
}
