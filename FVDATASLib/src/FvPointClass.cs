namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM coclass wrapper for a single point; members are native.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("CCA27C2C-703A-48CC-A66E-1BFE21918854"), ComSourceInterfaces("FVDATASLib._IFvPointEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class FvPointClass : IFvPoint, FvPoint, _IFvPointEvents_Event
    {
        /// <summary>
        /// DispId 100 returns the native data handle as a 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(100)]
        public virtual extern void GetDataIF(out int lpIF);
    }
}
