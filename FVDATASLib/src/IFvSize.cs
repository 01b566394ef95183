/*
 * Declares a COM size object whose only member, GetDataIF, returns an int through an out parameter
 * at DispId 100.
 */
namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("9504A351-7545-11D5-8E38-00024404787B")]
    public interface IFvSize
    {
        [DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetDataIF(out int lpIF);
    }
}
