using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
namespace CyneZa {
    /// <summary>
    /// The attributes map this class onto the registered COM control, so creating it requires the
    /// control's class and licence to be registered.
    /// </summary>
    [ComImport]
    [Guid("35FF7C48-D92C-40E7-A076-37BC9113A9CA")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("CyneZa._DMinetiaOcx2Events\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class MinetiaOcx2Class : _DMinetiaOcx2, MinetiaOcx2, _DMinetiaOcx2Events_Event 
    {
        /// <summary>
        /// Each DispId must equal the one on the matching member of _DMinetiaOcx2, because calls
        /// are routed by DispId rather than by name.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string InputAddress();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        public virtual extern bool OpenDataFile([MarshalAs(UnmanagedType.BStr)] string DataFilePath);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x13)]
        public virtual extern bool CheckRegist();
        /// <summary>
        /// DispId 20 is the decimal form of 0x14, which keeps the sequence 0x11 to 0x15 unbroken.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetZipCode();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        public virtual extern void CloseWindow();
    }
}
